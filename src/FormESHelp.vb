' Shows a fixed help text for the energy-saving screen in Italian or English. On load it first
' calls TraduciForm, which reads the exit button caption from tbl_DryRating using the column named
' by the shared language value. It then picks one of two built-in texts for txtHelp01. The
' language value must be set before the form loads; only the button caption comes from the
' database.
Imports System.Data.OleDb

Public Class FormESHelp

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' TraduciForm runs before the help text is set, but the two steps are independent: a failed
    ''' translation leaves the button caption unchanged and the help text is still shown.
    ''' </summary>
    Private Sub FormESHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TraduciForm()

        Dim Descrizione_ITA As String
        Dim Descrizione_ENG As String

        ' Each Chr(13) & Chr(10) pair is a carriage return plus line feed, so the text breaks
        ' where written in a multiline box; a doubled pair leaves a blank line between button
        ' descriptions.
        Descrizione_ITA = "[ % di Impiego ] : permette di determinare le percentuali di utilizzo della" & Chr(13) & Chr(10) _
                          & "macchina per diversi valori della portata, nell'arco della giornata" & Chr(13) & Chr(10) _
                          & "e durante le varie stagioni." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                          & "[Calcola Risparmio] : dà come risultato il risparmio annuo imputabile" & Chr(13) & Chr(10) _
                          & "al funzionamento con Energy Saving. In pratica è la differenza tra la SPLsa" & Chr(13) & Chr(10) _
                          & "energetica annua in regime di funzionamento continuo del compressore e" & Chr(13) & Chr(10) _
                          & "la SPLsa annua calcolata nell'ipotesi di funzionamento cycling." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                          & "[Settaggi di Default]: vengono caricate le impostazioni di fabbrica per " & Chr(13) & Chr(10) _
                          & "quanto riguarda le temperature medie stimate e le percentuali di utilizzo della macchina." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                          & "[Salva Dati Utente]: i settaggi impostati dall'utente sono salvati e" & Chr(13) & Chr(10) _
                          & "risulteranno disponibili nelle successive elaborazioni." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                          & "[Carica Dati Utente]: vengono caricati i settaggi precedentemente salvati dall'utente." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                          & "[Seleziona una Località]: consente di impostare automaticamente le " & Chr(13) & Chr(10) _
                          & "temperature medie corrispondenti ad una determinata città scelta nella" & Chr(13) & Chr(10) _
                          & "lista sottostante. Se l'utente non vuole fare riferimento ad una città " & Chr(13) & Chr(10) _
                          & "particolare o vuole inserire propri valori di temperatura deve fare ricorso" & Chr(13) & Chr(10) _
                          & "al FREE MODE selezionandolo nella  lista città. In questo modo potrà" & Chr(13) & Chr(10) _
                          & "impostare e salvare valori personalizzati di temperatura utilizzando" & Chr(13) & Chr(10) _
                          & "il pulsante [Salva Dati Utente] e riutilizzarli in seguito importandoli" & Chr(13) & Chr(10) _
                          & "col pulsante [Carica Dati Utente]." & Chr(13) & Chr(10) & Chr(13) & Chr(10)


        ' The English text has the same sections in the same order as the Italian one and uses the
        ' same line-break pairs.
        Descrizione_ENG = "[% of use] : this function determines the percentage of use of the unit" & Chr(13) & Chr(10) _
                     & "according to the different air flowrates, during the day and during the" & Chr(13) & Chr(10) _
                     & " four seasons." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                     & "[Saving calculation] : the result of this calculation is the assumed" & Chr(13) & Chr(10) _
                     & "yearly saving when using the Energy Saving function. This is the " & Chr(13) & Chr(10) _
                     & "difference between the yearly energy consumption at full compressor" & Chr(13) & Chr(10) _
                     & "operation and the yearly consumption if the cycling operation was" & Chr(13) & Chr(10) _
                     & "activated." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                     & "[Default settings] : the default settings are uploaded with regard to the" & Chr(13) & Chr(10) _
                     & "average temperatures and the percentages of use of the unit." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                     & "[Save User Data] : the user settings are saved and will be available in the future." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                     & "[Upload User Data] : the user settings are uploaded." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
                     & "[Select a Location] : this function allows to automatically set the average" & Chr(13) & Chr(10) _
                     & "temperatures of the city selected in the list below. If no SPLcific selection" & Chr(13) & Chr(10) _
                     & "is made or if SPLcific temperature values must be entered, the User must" & Chr(13) & Chr(10) _
                     & "select the FREE MODE in the city list. SPLcific temperature values can be" & Chr(13) & Chr(10) _
                     & "set and saved using the [Save User Data] button and uploaded anytime " & Chr(13) & Chr(10) _
                     & "using the [Upload User Data] button." & Chr(13) & Chr(10)

        ' Only the exact string "I" selects Italian; any other value, including Nothing, shows
        ' English.
        If language = "I" Then
            Me.txtHelp01.Text = Descrizione_ITA
        Else
            Me.txtHelp01.Text = Descrizione_ENG
        End If

    End Sub

    ''' <summary>
    ''' Loads this form's translated captions but uses only the first row, whose second column holds
    ''' the text for the current language.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            ' The language value is concatenated into the SQL as a column name, so it is accepted
            ' only if it is non-empty and contains only letters, digits and underscores; otherwise
            ' the method returns and the designer caption stays.
            If language Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(language, "^[A-Za-z0-9_]+$") Then Exit Sub

            Dim connectionA As New OleDbConnection
            Dim dataAdapterA As OleDbDataAdapter
            Dim sqlA As String


            Dim dataTableA As New DataTable

            connectionA.ConnectionString = My.Settings.DryRatingConnectionString1
            connectionA.Open()

            ' Example: with language "ENG" the query becomes SELECT NomeControllo ,ENG FROM
            ' tbl_DryRating where form='FormESHelp' order by ID, so column 1 of each row holds
            ' that column's text.
            sqlA = "SELECT NomeControllo ," & language & " FROM tbl_DryRating where form='FormESHelp' order by ID"

            dataAdapterA = New OleDbDataAdapter(sqlA, connectionA)
            Try
                ' The inner Finally closes the connection whether Fill succeeds or throws, before
                ' any exception reaches the outer Catch.
                dataAdapterA.Fill(dataTableA)
            Finally
                connectionA.Close()
            End Try

            ' Ordering by ID makes Rows(0) the row with the lowest ID. NomeControllo is fetched
            ' but never checked, so that row must belong to the exit button. With no matching
            ' rows, Rows(0) throws and the caption stays as designed.
            btnExit.Text = dataTableA.Rows(0).Item(1).ToString

        Catch ex As Exception
        End Try
    End Sub


End Class
