''' <summary>
''' Runs the shared start once, then checks the configured language, brand and company name and that
''' the main selection form shows with models listed.
''' </summary>
Public Class AvvioTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    <Fact>
    Public Sub LaConfigurazioneELeImpostazioniSonoLetteEIlFormPrincipaleSiCarica()
        Assert.Equal("I", language)
        Assert.Equal("LANROTEC", BRAND)
        Assert.Contains(" ", DITTA)
        Using f As New FormSelection
            f.Show()
            Application.DoEvents()
            Assert.True(f.Visible)
            Assert.True(f.cmbModel.Items.Count > 0)
        End Using
    End Sub

End Class
