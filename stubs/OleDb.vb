' Stand-in for System.Data.OleDb (the Jet/ACE OLE DB provider can't be had here, and Mono's OleDb does
' not work). Only what the program calls: OleDbConnection (ConnectionString, Open, Close) and
' OleDbDataAdapter(sql, connection) with SelectCommand.Parameters.AddWithValue and Fill(DataTable).
' The connection's "Data Source" names a SQL text file (schema and rows); Open loads it into an
' in-memory SQLite database (Mono.Data.Sqlite) and Fill runs the program's SQL there as it is, with
' the "?" placeholders bound by position as OLE DB does.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        ' Testo SQL già letto, per file
        Private Shared ReadOnly scriptCaricati As New Dictionary(Of String, String)

        Friend sqlite As SqliteConnection

        Public Property ConnectionString As String

        Public Sub Open()
            Dim script As String = LeggiScript(PercorsoDati(ConnectionString))
            sqlite = New SqliteConnection("Data Source=:memory:")
            sqlite.Open()
            Using cmd As New SqliteCommand(script, sqlite)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If sqlite IsNot Nothing Then sqlite.Dispose()
            sqlite = Nothing
        End Sub

        ' "Data Source=|DataDirectory|\Data\X.sql" -> percorso del file nella cartella del programma
        Private Shared Function PercorsoDati(ByVal connString As String) As String
            Dim percorso As String = Nothing
            For Each parte As String In connString.Split(";"c)
                Dim uguale As Integer = parte.IndexOf("="c)
                If uguale > 0 AndAlso parte.Substring(0, uguale).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    percorso = parte.Substring(uguale + 1).Trim
                End If
            Next
            percorso = percorso.Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\")
            Return percorso.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Shared Function LeggiScript(ByVal percorso As String) As String
            SyncLock scriptCaricati
                If Not scriptCaricati.ContainsKey(percorso) Then scriptCaricati(percorso) = File.ReadAllText(percorso)
                Return scriptCaricati(percorso)
            End SyncLock
        End Function
    End Class

    Public Class OleDbParameterCollection
        ' Valori nell'ordine di inserimento: i "?" sono posizionali, il nome non conta
        Friend ReadOnly valori As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            valori.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand With {.CommandText = selectCommandText, .Connection = selectConnection}
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using cmd As New SqliteCommand(SelectCommand.CommandText, SelectCommand.Connection.sqlite)
                For Each valore As Object In SelectCommand.Parameters.valori
                    cmd.Parameters.Add(New SqliteParameter With {.Value = valore})
                Next
                Using da As New SqliteDataAdapter(cmd)
                    Return da.Fill(dataTable)
                End Using
            End Using
        End Function
    End Class

End Namespace
