' Loads the print form's captions from the local tbl_DryRating table, reading the column named by
' the current language, and assigns them to controls by row position. Choosing Italian sets the
' second-language code to "i" and reloads the print lines.
Imports System.Data.OleDb

Partial Public Class FormStampa
    Inherits System.Windows.Forms.Form

    Private Sub optITA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optITA.CheckedChanged
        language_2_option = "i"
        RecuperaRigheDiStampaLangChoice(Variabili_Pubbliche.language_2_option)
    End Sub

    Private Sub TraduciForm()
        ' Any failure, including fewer than six returned rows, is swallowed and leaves the
        ' existing captions unchanged.
        Try

            Dim connLOCALE As New OleDbConnection
            connLOCALE.ConnectionString = My.Settings.DryRatingConnectionString1
            connLOCALE.Open()

            Dim sSQL As String
            Dim tbl As New DataTable

            sSQL = "SELECT NomeControllo ," + language + " FROM tbl_DryRating where form='FormStampa'"
            Dim da As New OleDbDataAdapter(sSQL, connLOCALE)
            Try
                da.Fill(tbl)
            Finally
                ' The Finally closes the connection even when Fill throws.
                connLOCALE.Close()
            End Try

            Label1.Text = tbl.Rows(0).Item(1).ToString
            Label2.Text = tbl.Rows(1).Item(1).ToString
            btnPrint.Text = tbl.Rows(2).Item(1).ToString
            btnAnnulla.Text = tbl.Rows(3).Item(1).ToString
            msgSovr = tbl.Rows(4).Item(1).ToString
            contPrint = tbl.Rows(5).Item(1).ToString
            ' The title reuses row 2, the print button's caption, after the program name.
            Me.Text = programma & " - " & tbl.Rows(2).Item(1).ToString
        Catch ex As Exception

        End Try
    End Sub

End Class
