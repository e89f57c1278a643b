Imports Microsoft.Office.Interop

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Esporta in Word le quotazioni selezionate (PrintingFields), salvando dove indica l'utente come
  ''' fa l'esportazione Excel.
  ''' </summary>
  Private Sub creaDoc()
    Dim _dlgsave As New System.Windows.Forms.SaveFileDialog()
    _dlgsave.Filter = "Word files (*.doc)|*.doc;*.docx|All files (*.*)|*.*"
    _dlgsave.InitialDirectory = "C:\\"
    _dlgsave.FileName = "export.doc"
    '==============If Dialog is Cancelled exit Office
    If _dlgsave.ShowDialog() <> DialogResult.OK Then
      Exit Sub
    End If
    creaDoc(_dlgsave.FileName)
  End Sub

  ' Per ogni quotazione il modello, poi le righe visibili della sua colonna con etichetta e unità
  ' della griglia; la riga 28 (selezione) e la 29 (€) restano fuori.
  Friend Sub creaDoc(ByVal _sFile As String)
    Dim _oword As New Word.Application
    Dim _odoc As Word.Document = _oword.Documents.Add

    For Each _j As Integer In PrintingFields
      _odoc.Content.InsertAfter(MyListOfDryerTable(_j - 2).Modello)
      _odoc.Content.InsertParagraphAfter()
      For _r As Integer = 1 To 27
        If Me.dataResult.Rows(_r).Visible = True Then
          _odoc.Content.InsertAfter(Me.dataResult.Rows(_r).Cells(0).Value & vbTab & Me.dataResult.Rows(_r).Cells(_j).Value & vbTab & Me.dataResult.Rows(_r).Cells(1).Value)
          _odoc.Content.InsertParagraphAfter()
        End If
      Next _r
      _odoc.Content.InsertParagraphAfter()
    Next _j

    _odoc.SaveAs(_sFile)
    _oword.Visible = True
  End Sub

End Class
