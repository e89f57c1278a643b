''' <summary>
''' The databases the program reads through OleDb (here the stand-in over SQLite): the captions of
''' tbl_DryRating in the configured language, and EnergySaving's cities and seasonal temperatures.
''' </summary>
Public Class DatabaseTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    ' Apre FormStampa (il Load chiama TraduciForm) con la lingua data e la richiude
    Private Shared Function ApriFormStampa(lingua As String) As String()
        Dim linguaPrecedente = language
        language = lingua
        Try
            Using f As New FormStampa
                f.Show()
                Return {f.Text, f.Label2.Text, f.btnPrint.Text, f.btnAnnulla.Text}
            End Using
        Finally
            language = linguaPrecedente
        End Try
    End Function

    <Fact>
    Public Sub IlFormSiTraduceNellaLinguaConfigurata()
        Assert.Equal({programma & " - Stampa", "Puoi scegliere tra:", "Stampa", "Annulla"}, ApriFormStampa("I"))
        Assert.Equal({programma & " - Print", "You can choose from:", "Print", "Cancel"}, ApriFormStampa("UK"))
    End Sub

    <Fact>
    Public Sub UnaColonnaDiLinguaInesistenteLasciaLeDidascalieDelDesigner()
        Assert.Equal({"FormStampa", "Puoi scegliere tra:", "Stampa", "Annulla"}, ApriFormStampa("XX"))
    End Sub

    <Fact>
    Public Sub EnergySavingElencaLeCittaEDaLeTemperatureDellaCittaScelta()
        Using f As New EnergySaving
            f.optWorld.Checked = True
            Assert.Equal(13, f.cmbCountry.Items.Count)
            Assert.Equal(" - nessuno - ", f.cmbCountry.Items(0))
            Assert.Contains("Milano", f.cmbCountry.Items.Cast(Of String))

            f.optUS.Checked = True
            Assert.Equal(13, f.cmbCountry.Items.Count)
            f.cmbCountry.SelectedItem = "Chicago IL"
            Assert.Equal({-1.3F, 15.3F, 21.5F, 5.2F},
                         {f.txtAverageAmbientTemperatureInvernale.Text, f.txtAverageAmbientTemperaturePrimavera.Text,
                          f.txtAverageAmbientTemperatureEstiva.Text, f.txtAverageAmbientTemperatureAutunnale.Text}.Select(Function(t) CSng(t)))
        End Using
    End Sub

End Class
