''' <summary>
''' PSH range (PSH.vb, CALCOLA_PSH) rated by hand through the main form: optPSH, model, Calcola.
''' </summary>
Public Class PSHTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    ' Titoli dei messaggi apparsi durante le valutazioni: chiusi come farebbe l'utente.
    Private messaggi As New List(Of String)

    ' La colonna aggiunta: righe portata calcolata, temperatura uscita dryer e portata acqua.
    Private Function Valuta(f As FormSelection, modello As String) As String()
        Return Avvio_Test.Valuta(f, modello, messaggi, 3, 8, 19)
    End Function

    Private Function ApriPSH(f As FormSelection) As FormSelection
        automatico = 0                          ' scelta manuale, come all'avvio del programma
        f.Show()
        f.cmbCondtions.SelectedIndex = 2        ' Nominal PSH: 7 bar, 35 °C, 3 °C, 25 °C, m³/min
        f.optAria.Checked = True
        f.optPSH.Checked = True
        Return f
    End Function

    <Fact>
    Public Sub UnaPSHPiuGrandePortaPiuAria()
        Using f = ApriPSH(New FormSelection)
            Dim piccola = Valuta(f, "PSH 030")
            Dim grande = Valuta(f, "PSH 1200")
            ' PSH 030 ~ 30 l/s alle condizioni nominali; l'aria esce riscaldata fra il punto di
            ' rugiada e l'ingresso
            Assert.InRange(CDbl(piccola(0)), 1.6, 2.0)
            Assert.InRange(CDbl(piccola(1)), 3.0, 35.0)
            Assert.True(CDbl(grande(0)) > 30 * CDbl(piccola(0)))
            Assert.Equal("NOT USED", piccola(2))
            ' raffreddata ad acqua: il modello prende la W e la portata d'acqua
            f.optAcqua.Checked = True
            Dim acqua = Valuta(f, "PSH 290")
            Assert.True(CDbl(acqua(0)) > 0 And CDbl(acqua(2)) > 0)
            Assert.Equal({"PSH 030", "PSH 1200", "PSH 290W"},
                         f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText))
        End Using
    End Sub

    <Fact>
    Public Sub OltreLaPressioneDelModelloLaPSHNonEValutata()
        Using f = ApriPSH(New FormSelection)
            ' 45 bar: nei limiti della gamma (50 bar), oltre i 40 bar dei modelli fino alla PSH 630
            f.txtAirWorkPressure.Text = "45"
            Dim p1000 = Valuta(f, "PSH 1000")
            Assert.True(DatiCoerenti And CDbl(p1000(0)) > 0)
            Assert.Empty(messaggi)
            ' la PSH 065 (40 bar): il messaggio della pressione massima, nessuna colonna
            Assert.Null(Valuta(f, "PSH 065"))
            Assert.Equal({MsgError(9)}, messaggi)
            Assert.False(DatiCoerenti)
            Assert.Equal({"PSH 1000"}, f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText))
        End Using
    End Sub

End Class
