''' <summary>
''' Percentuali di utilizzo: per ogni stagione (righe 0-3 di PercentualiUtilizzo, 1° - 4° trimestre)
''' le ore al giorno di funzionamento a ciascun passo del 10 % di portata (colonne 0-10, da 0 % a
''' 100 %). Parte dai valori correnti; OK li salva e segna SceltePercentualiUtilizzo, Annulla li lascia.
''' </summary>
Public Class FormPercentOfUsage

    Private Sub FormPercentOfUsage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = programma & " - " & "% di impiego"

        ' una colonna per ogni passo di portata, una riga per trimestre
        For passo = 0 To 10
            dgvPercentuali.Columns.Add("perc" & passo * 10, passo * 10 & " %")
            dgvPercentuali.Columns(passo).Width = 40
            dgvPercentuali.Columns(passo).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For stagione = 0 To 3
            dgvPercentuali.Rows.Add()
            dgvPercentuali.Rows(stagione).HeaderCell.Value = stagione + 1 & "° trim."
            For passo = 0 To 10
                dgvPercentuali.Rows(stagione).Cells(passo).Value = PercentualiUtilizzo(stagione, passo)
            Next
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' il testo non numerico vale 0
        For stagione = 0 To 3
            For passo = 0 To 10
                PercentualiUtilizzo(stagione, passo) = CInt(Val(dgvPercentuali.Rows(stagione).Cells(passo).Value & ""))
            Next
        Next
        SceltePercentualiUtilizzo = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

End Class
