' Stand-in for Microsoft.Office.Interop.Word (COM, not to be had here).
' Only the members the program names: WdUnits (aliased in FormStampa.vb) and what creaDoc calls
' (FormSelection.CreaDoc.vb). The document keeps its text; Document.SaveAs writes it to the path, one
' paragraph a line.
Namespace Global.Microsoft.Office.Interop.Word

    Public Enum WdUnits
        wdCharacter = 1
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents
    End Class

    Public Class Documents
        Public Function Add() As Document
            Return New Document
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Content As New Range

        Public Sub SaveAs(ByVal FileName As Object)
            System.IO.File.WriteAllText(FileName.ToString, Content.Text.Replace(vbCr, Environment.NewLine))
        End Sub
    End Class

    ' Il testo del documento: InsertAfter lo allunga, InsertParagraphAfter chiude il paragrafo.
    Public Class Range
        Public Property Text As String = ""

        Public Sub InsertAfter(ByVal Text As String)
            Me.Text &= Text
        End Sub

        Public Sub InsertParagraphAfter()
            Text &= vbCr
        End Sub
    End Class

End Namespace
