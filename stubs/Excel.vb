' Stand-in for Microsoft.Office.Interop.Excel (COM, not to be had here).
' Only the members the program calls (FormSelection.Toolbar.vb, tsbExcelExport_Click). The sheet keeps the
' cells that were set; Workbook.SaveAs writes them to the path, one sheet row a line, tab between
' cells. The formatting members only keep their values.
Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlVAlign
        xlVAlignCenter = -4108
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
        xlThick = 4
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property UserControl As Boolean
        Public Property DisplayAlerts As Boolean
        ' Nothing runs behind the stand-in, so there is nothing to end.
        Public Sub Quit()
        End Sub
        Public ReadOnly Property Workbooks As New Workbooks
        Public ReadOnly Property Columns As New Range
        Public ReadOnly Property Rows As New Range
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets

        ' Scrive le celle impostate del primo foglio: una riga per riga del foglio, tab tra le celle.
        Public Sub SaveAs(ByVal Filename As Object)
            Dim celle = Worksheets(1).Celle
            Dim righe As New List(Of String)
            If celle.Count > 0 Then
                Dim maxRiga = celle.Keys.Max(Function(k) k.Item1)
                Dim maxCol = celle.Keys.Max(Function(k) k.Item2)
                For r = 1 To maxRiga
                    Dim valori As New List(Of String)
                    For c = 1 To maxCol
                        Dim v As Object = Nothing
                        celle.TryGetValue(Tuple.Create(r, c), v)
                        valori.Add(If(v Is Nothing, "", v.ToString))
                    Next
                    righe.Add(String.Join(vbTab, valori).TrimEnd(ControlChars.Tab))
                Next
            End If
            System.IO.File.WriteAllLines(Filename.ToString, righe)
        End Sub
    End Class

    Public Class Sheets
        Private fogli As New List(Of Worksheet)
        ' Indice da 1, come in Excel; i fogli mancanti vengono creati.
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                While fogli.Count < CInt(Index)
                    fogli.Add(New Worksheet)
                End While
                Return fogli(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Celle As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        ' Cells(r, c) = valore scrive la cella; Cells(r, c) letta dà la cella come Range.
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Public ReadOnly Property Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Get
                Return New Range(Me, CType(Cell1, Range).Riga, CType(Cell1, Range).Colonna)
            End Get
        End Property
    End Class

    Public Class Range
        Private foglio As Worksheet
        Friend Riga, Colonna As Integer

        Public Sub New()
        End Sub

        Friend Sub New(ByVal foglio As Worksheet, ByVal riga As Integer, ByVal colonna As Integer)
            Me.foglio = foglio
            Me.Riga = riga
            Me.Colonna = colonna
        End Sub

        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(foglio, CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(ByVal value As Object)
                foglio.Celle(Tuple.Create(CInt(RowIndex), CInt(ColumnIndex))) = value
            End Set
        End Property

        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Borders As New Borders
        Public Property VerticalAlignment As Object
        Public Property HorizontalAlignment As Object
        Public Property NumberFormat As Object
        Public Property RowHeight As Object

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class

    Public Class Borders
        Public Property Weight As Object
    End Class

End Namespace
