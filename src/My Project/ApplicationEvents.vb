Namespace My

    ' Eventi disponibili per MyApplication:
    ' Startup: generato all'avvio dell'applicazione, prima della creazione del form di avvio.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Avvio.Inizializza()
            ' Il disclaimer non è raggiunto da nessun altro form: si mostra prima del form principale.
            Dim eula As New FormEULA
            eula.ShowDialog()
        End Sub

    End Class

End Namespace
