' Provides temperature conversion, loading and saving of three settings in an XML file, loaders
' that fill the shared text arrays from tbl_DryRating, and small helpers for printing and PDF
' output. ReadConfiguration sets language, and RecuperaRigheDiStampa, RecuperaElementiGenerici and
' RecuperaMessaggiDiErrore use that value as the name of the column to read, so the configuration
' should be read before those loaders to take effect. Each loader checks the column name with
' ColonnaLinguaValida, opens its own OleDb connection, fills a DataTable and copies the rows in
' order into a fixed-size array, closing the connection in Finally. The configuration and database
' routines show errors in a message box rather than raising them.
Imports System.Xml
Imports System.Data.OleDb

Module Varie

    'Funzione per la conversione di un valore di temperatura espresso in Celsius, in gradi Fahrenheit
    Public Function Conv_C_F(ByVal Temperatura As Double) As Double


        Dim Temp As Double

        'Algoritmo di conversione
        Temp = Temperatura * 1.8 + 32

        Return Temp

    End Function


    'Funzione per la conversione di un valore di temperatura espresso in Fahrenheit, in gradi Celsius
    Public Function Conv_F_C(ByVal Temperatura As Double) As Double


        Dim Temp As Double

        'Algoritmo di conversione
        Temp = (Temperatura - 32) / 1.8

        Return Temp

    End Function

    'Verifica che il nome della colonna lingua contenga solo lettere, cifre o underscore
    Private Function ColonnaLinguaValida(ByVal nome As String) As Boolean
        ' The name is joined into the SQL text as a column name, so only letters, digits and
        ' underscores are allowed; a null or empty name gives False, and the loaders then exit
        ' without touching their arrays.
        Return Not String.IsNullOrEmpty(nome) AndAlso System.Text.RegularExpressions.Regex.IsMatch(nome, "^[A-Za-z0-9_]+$")
    End Function

    Public Sub ReadConfiguration()
        Try
            ' When the file is missing, language, RIFERIMENTO and CLIENTE keep their current
            ' values.
            If System.IO.File.Exists("DryRatingConfig.xml") Then

                Dim xml As XmlDocument = New XmlDocument
                xml.Load("DryRatingConfig.xml")
                ' An empty language element falls back to "I", the same default the variable
                ' starts with; a missing element makes SelectSingleNode return Nothing, and the
                ' resulting exception goes to the message box.
                language = IIf(xml.DocumentElement.SelectSingleNode("/DryRatingConfig/language").InnerText = "", "I",
                                xml.DocumentElement.SelectSingleNode("/DryRatingConfig/language").InnerText)
                RIFERIMENTO = xml.DocumentElement.SelectSingleNode("/DryRatingConfig/Riferimento").InnerText
                CLIENTE = xml.DocumentElement.SelectSingleNode("/DryRatingConfig/Cliente").InnerText
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub WriteConfiguration()
        Try
            Dim xml As XmlDocument = New XmlDocument
            ' The existing file is loaded and only its three nodes are overwritten, so the file
            ' and its elements must already exist or nothing is saved.
            xml.Load("DryRatingConfig.xml")
            xml.DocumentElement.SelectSingleNode("/DryRatingConfig/language").InnerText = language
            xml.DocumentElement.SelectSingleNode("/DryRatingConfig/Riferimento").InnerText = RIFERIMENTO
            xml.DocumentElement.SelectSingleNode("/DryRatingConfig/Cliente").InnerText = CLIENTE
            xml.Save("DryRatingConfig.xml")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub RecuperaRigheDiStampa()

        Dim sql As String
        Dim conS2 As OleDb.OleDbConnection
        Dim dbAdapS2 As OleDb.OleDbDataAdapter
        Dim dTable2 As DataTable

        Dim i As Integer

        Try
            If Not ColonnaLinguaValida(language) Then Exit Sub

            dTable2 = New DataTable
            conS2 = New OleDb.OleDbConnection
            conS2.ConnectionString = My.Settings.DryRatingConnectionString1
            conS2.Open()

            ' Column 0 holds the text in the chosen language and column 1 holds the UK text, which
            ' go into StampaRow and Stampa2Row at the same index.
            sql = "SELECT " + language + ", UK FROM tbl_DryRating where form='Print' and NomeControllo like 'printrow%' "
            dbAdapS2 = New OleDb.OleDbDataAdapter(sql, conS2)
            dbAdapS2.Fill(dTable2)

            ' StampaRow and Stampa2Row have slots 0 to 100; a 102nd row raises an index error that
            ' lands in Catch, with earlier rows already copied.
            For i = 0 To dTable2.Rows.Count - 1
                StampaRow(i) = dTable2.Rows(i)(0).ToString
                Stampa2Row(i) = dTable2.Rows(i)(1).ToString
            Next i


        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The check is needed because an invalid language exits before conS2 is assigned, and
            ' Finally still runs.
            If conS2 IsNot Nothing Then conS2.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Works like RecuperaRigheDiStampa but takes the column as a parameter and fills only
    ''' Stampa2Lang, so a second language can be loaded without changing the global language.
    ''' </summary>
    Public Sub RecuperaRigheDiStampaLangChoice(langChoice As String)

        Dim sql As String
        Dim conS2 As OleDb.OleDbConnection
        Dim dbAdapS2 As OleDb.OleDbDataAdapter
        Dim dTable2 As DataTable

        Dim i As Integer

        Try
            If Not ColonnaLinguaValida(langChoice) Then Exit Sub

            dTable2 = New DataTable
            conS2 = New OleDb.OleDbConnection
            conS2.ConnectionString = My.Settings.DryRatingConnectionString1
            conS2.Open()

            sql = "SELECT " + langChoice + " FROM tbl_DryRating where form='Print' and NomeControllo like 'printrow%' "
            dbAdapS2 = New OleDb.OleDbDataAdapter(sql, conS2)
            dbAdapS2.Fill(dTable2)

            For i = 0 To dTable2.Rows.Count - 1
                Stampa2Lang(i) = dTable2.Rows(i)(0).ToString
            Next i


        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If conS2 IsNot Nothing Then conS2.Close()
        End Try


    End Sub

    Public Sub RecuperaElementiGenerici()

        Dim sql As String
        Dim conS2 As OleDb.OleDbConnection
        Dim dbAdapS2 As OleDb.OleDbDataAdapter
        Dim dTable2 As DataTable

        Dim i As Integer

        Try
            If Not ColonnaLinguaValida(language) Then Exit Sub

            dTable2 = New DataTable
            conS2 = New OleDb.OleDbConnection
            conS2.ConnectionString = My.Settings.DryRatingConnectionString1
            conS2.Open()

            sql = "SELECT " + language + " FROM tbl_DryRating where form='General' and NomeControllo like 'strgen%' "
            dbAdapS2 = New OleDb.OleDbDataAdapter(sql, conS2)
            dbAdapS2.Fill(dTable2)

            For i = 0 To dTable2.Rows.Count - 1
                ' ElemGen has slots 0 to 2, so a fourth matching row ends in the message box.
                ElemGen(i) = dTable2.Rows(i)(0).ToString
            Next i

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If conS2 IsNot Nothing Then conS2.Close()
        End Try


    End Sub

    Public Sub RecuperaMessaggiDiErrore()


        Dim sql As String
        Dim conS2 As OleDb.OleDbConnection
        Dim dbAdapS2 As OleDb.OleDbDataAdapter
        Dim dTable2 As DataTable
        Dim i As Integer

        Try
            If Not ColonnaLinguaValida(language) Then Exit Sub

            dTable2 = New DataTable
            conS2 = New OleDb.OleDbConnection
            conS2.ConnectionString = My.Settings.DryRatingConnectionString1
            conS2.Open()

            ' ORDER BY id ties each MsgError index to the table order, so callers can pick a
            ' message by position.
            sql = "SELECT " + language + " FROM tbl_DryRating where form='MsgError' and NomeControllo like 'error%' ORDER BY id "
            dbAdapS2 = New OleDb.OleDbDataAdapter(sql, conS2)
            dbAdapS2.Fill(dTable2)


            For i = 0 To dTable2.Rows.Count - 1
                MsgError(i) = dTable2.Rows(i)(0).ToString
            Next i


        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If conS2 IsNot Nothing Then conS2.Close()
        End Try

    End Sub


    ' Apre il PDF con il visualizzatore del desktop. Mono (6.8) non passa i documenti a xdg-open:
    ' Process.Start lancia "Access denied", per cui xdg-open si chiama per nome.
    Public Sub ApriPdf(ByVal nomefile As String)
        Try
            Process.Start(nomefile)
        Catch ex As System.ComponentModel.Win32Exception
            ' The quotes keep a path with spaces as a single argument to xdg-open.
            Process.Start("xdg-open", """" & nomefile & """")
        End Try
    End Sub

    ' Per la pagina stampata: Mono scrive il testo in punti (1/72"), non in centesimi di pollice come
    ' Windows; in punti con la scala 0,72 testo, linee e immagini tornano dove li mette Windows.
    Public Sub ScalaStampa(ByVal g As Graphics)
        ' Only a runtime where the Mono.Runtime type exists is changed; one inch is 100
        ' hundredths, and 100 × 0.72 = 72 points, which is again one inch.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then g.PageUnit = GraphicsUnit.Point : g.ScaleTransform(0.72F, 0.72F)
    End Sub

    ' Il logo passa a PDFsharp come stream PNG
    Public Function PngStream(ByVal img As Image) As System.IO.MemoryStream
        PngStream = New System.IO.MemoryStream
        img.Save(PngStream, System.Drawing.Imaging.ImageFormat.Png)
        ' Rewinding to 0 lets the reader start at the PNG header rather than at the end where Save
        ' left it; the caller owns and disposes the stream.
        PngStream.Position = 0
    End Function

End Module
