''' <summary>
''' What the program sets before its main form loads: the configuration file, the SETUP values of
''' Variabili_Pubbliche (from the application settings) and the fonts PDFsharp draws with.
''' </summary>
Public Module Avvio

    Public Sub Inizializza()
        ReadConfiguration()
        BRAND = My.Settings.BRAND
        DITTA = My.Settings.DITTA
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then
            PdfSharp.Fonts.GlobalFontSettings.FontResolver = New PdfFontResolver()
        End If
    End Sub

End Module
