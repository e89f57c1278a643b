' Shows a disclaimer text file chosen by the first word of DITTA and by the shared language value,
' after translating the exit button caption from tbl_DryRating the same way as the help form. The
' file is read from the disclaimer folder under the application directory and copied line by line
' into RichTextBox1.
Imports System.IO
Imports System.Data.OleDb

Public Class FormEULA

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FormEULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TraduciForm()

        Dim Nazione As String
        ' Nazione is the text of DITTA before its first space: for example, "AB CD" gives "AB" and
        ' the file disclaimer_AB_ITA.txt. If DITTA has no space, InStr returns 0 and Mid gets
        ' length -1, which throws.
        Nazione = Mid(DITTA, 1, InStr(DITTA, " ") - 1)

        RichTextBox1.Clear()

        Select Case language
            Case "I"
                ' When the file for the chosen language does not exist, the box stays empty, since
                ' it was cleared above and nothing else fills it.
                If File.Exists(My.Application.Info.DirectoryPath & "\disclaimer\" & "disclaimer_" & Nazione & "_ITA.txt") = True Then
                    ' The Italian file is decoded as ASCII, so any byte above 127 appears as a
                    ' question mark, while the English file uses the reader's default encoding.
                    Dim mioStreamReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\disclaimer\" & "disclaimer_" & Nazione & "_ITA.txt", System.Text.Encoding.ASCII)
                    Dim s2 As String
                    ' Peek returns -1 at end of stream. Each line is appended followed by CR LF,
                    ' so the shown text ends with a line break whatever line endings the file
                    ' used.
                    Do While mioStreamReader.Peek() >= 0
                        s2 = mioStreamReader.ReadLine()
                        Me.RichTextBox1.AppendText(s2)
                        Me.RichTextBox1.AppendText(Chr(13) & Chr(10))
                    Loop
                    mioStreamReader.Close()
                End If
            Case Else
                If File.Exists(My.Application.Info.DirectoryPath & "\disclaimer\" & "disclaimer_" & Nazione & "_ENG.txt") = True Then
                    Dim mioStreamReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\disclaimer\" & "disclaimer_" & Nazione & "_ENG.txt")
                    Do While mioStreamReader.Peek() >= 0
                        Me.RichTextBox1.AppendText(mioStreamReader.ReadLine)
                        Me.RichTextBox1.AppendText(Chr(13) & Chr(10))
                    Loop
                    mioStreamReader.Close()
                End If
        End Select

    End Sub
    Private Sub TraduciForm()
        Try
            If language Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(language, "^[A-Za-z0-9_]+$") Then Exit Sub

            Dim connectionA As New OleDbConnection
            Dim dataAdapterA As OleDbDataAdapter
            Dim sqlA As String


            Dim dataTableA As New DataTable

            connectionA.ConnectionString = My.Settings.DryRatingConnectionString1
            connectionA.Open()
            ' Here Open runs before this Try, so the Finally covers only building the query and
            ' the Fill.
            Try

                sqlA = "SELECT NomeControllo ," & language & " FROM tbl_DryRating where form='FormEULA' order by ID"

                dataAdapterA = New OleDbDataAdapter(sqlA, connectionA)
                dataAdapterA.Fill(dataTableA)
            Finally
                connectionA.Close()
            End Try


            btnExit.Text = dataTableA.Rows(0).Item(1).ToString

        Catch ex As Exception
        End Try
    End Sub


End Class
