' Toolbar, tab and option handlers for the selection form. A column from index 2 onward counts as
' chosen when its cell in grid row 28 is True, and the Excel export, the Word export and the
' delete button each rescan that row. The Excel export copies the first two columns plus the
' chosen columns of visible rows into a new workbook, formats and saves it, then leaves Excel
' open. Deleting removes chosen grid columns together with the MyListOfDryerTable entry two places
' lower, so the two must stay aligned.
Imports Microsoft.Office.Interop

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

  Private Sub tsbExcelExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcelExport.Click

    ' Declared outside the Try so the Catch block can quit an Excel instance that was started
    ' before the failure.
    Dim _oexcel As Excel.Application = Nothing

    Try

      Dim _sFile As String = ""
      Dim _listOfPrintingField As New List(Of Integer)()
      Dim i As Integer

      ' enumero le colonne da stampare
      Dim _hasSelectedQuotations As Boolean = False


      ' Columns 0 and 1 are fixed and are exported separately, so the scan starts at 2 and
      ' collects the indexes of the columns flagged True in row 28.
      For i = 2 To dataResult.ColumnCount - 1 Step 1

        If dataResult.Rows(28).Cells(i).Value = True Then
          _listOfPrintingField.Add(i)
          _hasSelectedQuotations = True
        End If

      Next i

      If Not _hasSelectedQuotations Then
        MessageBox.Show(MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If

      Dim _dlgsave As New System.Windows.Forms.SaveFileDialog()
      _dlgsave.Filter = "Excel files (*.xls)|*.xls;*.xlsx|All files (*.*)|*.*"
      _dlgsave.InitialDirectory = "C:\\"
      _dlgsave.FileName = "export.xls"
      ' Cancelling leaves before Excel is started, so no instance is left running.
      Dim _conseg As DialogResult = _dlgsave.ShowDialog()
      '==============If Dialog is Cancelled exit Office 
      If _conseg <> DialogResult.OK Then
        Exit Sub
      End If
      _sFile = _dlgsave.FileName

      ' With two rows or fewer there is no data row to copy, so nothing is written and no file is
      ' saved.
      If Me.dataResult.Rows.Count > 2 Then
        _oexcel = New Excel.Application
        Dim _obook As Excel.Workbook
        Dim _osheet As Excel.Worksheet

        _obook = _oexcel.Workbooks.Add
        _osheet = _obook.Worksheets(1)

        ' --- Inserimento dati di ricerca

        Dim _r As Integer = 0 ' riga
        Dim _c As Integer = 0 ' colonna

        If _hasSelectedQuotations Then

          For _c = 0 To 1
            _osheet.Cells(1, _c + 1) = Me.dataResult.Columns(_c).HeaderText
          Next _c

          ' Grid row r goes to sheet row r+1, below the header row, and the last grid row is
          ' skipped. With 30 grid rows, rows 1 to 28 land on sheet rows 2 to 29. A hidden row
          ' leaves its sheet row blank rather than moving later rows up.
          For _r = 1 To Me.dataResult.Rows.Count - 2
            For _c = 0 To 1
              If Not Me.dataResult.Rows(_r).Cells(_c).Value Is Nothing Then
                If Me.dataResult.Rows(_r).Visible = True Then
                  _osheet.Cells(_r + 1, _c + 1) = Me.dataResult.Rows(_r).Cells(_c).Value.ToString()
                End If
              End If
            Next
          Next _r

          For _i As Integer = 0 To _listOfPrintingField.Count - 1
            _osheet.Cells(1, _i + 3) = Me.dataResult.Columns(_listOfPrintingField(_i)).HeaderText
          Next

          ' Vado a scrivere solo le quotazione selezionate
          Dim _rowcount As Integer = 3
          Dim _cellValue As String
          For _i As Integer = 0 To _listOfPrintingField.Count - 1
            For _r = 1 To Me.dataResult.Rows.Count - 2
              If Not Me.dataResult.Rows(_r).Cells(_listOfPrintingField(_i)).Value Is Nothing Then
                _cellValue = Me.dataResult.Rows(_r).Cells(_listOfPrintingField(_i)).Value.ToString()
              Else
                ' An empty grid cell is written as an empty string, so ToString is never called on
                ' Nothing.
                _cellValue = ""
              End If

              If Me.dataResult.Rows(_r).Visible = True Then
                _osheet.Cells(_r + 1, _rowcount) = _cellValue
              End If
            Next _r

            _rowcount += 1
          Next _i

        End If

        ' The header range spans the two fixed columns plus one column for each chosen field.
        _osheet.Range(_osheet.Cells(1, 1), _osheet.Cells(1, 2 + _listOfPrintingField.Count)).Font.Bold = True
        _osheet.Range(_osheet.Cells(1, 1), _osheet.Cells(1, 2 + _listOfPrintingField.Count)).VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
        _osheet.Range(_osheet.Cells(1, 1), _osheet.Cells(1, 2 + _listOfPrintingField.Count)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

        _osheet.Range(_osheet.Cells(1, 1), _osheet.Cells(1, 2 + _listOfPrintingField.Count)).Borders.Weight = Excel.XlBorderWeight.xlThick

        ' The body range covers rows 2 through Rows.Count-1, the same sheet rows filled by the
        ' loops above. For 30 grid rows, that is rows 2 to 29.
        _osheet.Range(_osheet.Cells(2, 1), _osheet.Cells(Me.dataResult.Rows.Count - 1, _listOfPrintingField.Count + 2)).VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
        _osheet.Range(_osheet.Cells(2, 1), _osheet.Cells(Me.dataResult.Rows.Count - 1, _listOfPrintingField.Count + 2)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

        _osheet.Range(_osheet.Cells(2, 1), _osheet.Cells(Me.dataResult.Rows.Count - 1, _listOfPrintingField.Count + 2)).Borders.Weight = Excel.XlBorderWeight.xlThin

        _osheet.Range(_osheet.Cells(2, 1), _osheet.Cells(Me.dataResult.Rows.Count - 1, _listOfPrintingField.Count + 2)).NumberFormat = "#.##0,00"

        _oexcel.Columns.AutoFit()
        _oexcel.Rows.AutoFit()
        ' Setting a fixed height afterward overrides the row AutoFit on the line before.
        _oexcel.Rows.RowHeight = 15

        _obook.SaveAs(_sFile)

        ' The saved workbook is shown to the user instead of Excel being closed.
        _oexcel.Visible = True
        _oexcel.UserControl = True

        _oexcel = Nothing
        _obook = Nothing
        _osheet = Nothing
      End If

    Catch ex As Exception

      ' Alerts are turned off before Quit so that no save prompt stops the shutdown.
      If _oexcel IsNot Nothing Then
        _oexcel.DisplayAlerts = False
        _oexcel.Quit()
        _oexcel = Nothing
      End If
      MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Try

  End Sub

  Private Sub SSTab1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SSTab1.MouseClick
    ' Tab 0 hides the command panel and puts the selection mode in the title. Every other tab
    ' shows the panel and puts _results in the title.
    If SSTab1.SelectedIndex = 0 Then
      pnlComandi.Visible = False
      Me.Text = programma & " - " & lblSelectionMode.Text
    Else
      pnlComandi.Visible = True
      Me.Text = programma & " - " & _results
    End If

  End Sub

  Sub AggiornaFamigliaModelli()
    ' A BRAND that matches none of the cases leaves the model families unchanged.
    Select Case BRAND
      Case "PRISAVEL"
        Gamme_Prisavel()
      Case "LANROTEC"
        Gamme_Lanrotec()
      Case "SOLVOTIA_BRAMERIX"
        Gamme_SOLVOTIA_BRAMERIX()
      Case "TALSANOR"
        Gamme_TALSANOR()
    End Select
  End Sub

  Private Sub optPSH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPSH.CheckedChanged
    GammaDryer = "PSH"
    ' Only the LANROTEC brand swaps the picture. Every brand rebuilds its model families from the
    ' new GammaDryer.
    If BRAND = "LANROTEC" Then PictureBox2.Image = My.Resources.PSH
    AggiornaFamigliaModelli()

  End Sub

  Private Sub optSPH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSPH.CheckedChanged
    GammaDryer = "NGB"
    If BRAND = "LANROTEC" Then PictureBox2.Image = My.Resources.SPH
    AggiornaFamigliaModelli()
  End Sub

  Private Sub tsbtnCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCanc.Click
    Try
      Dim _j As Integer

      _j = 2
      ' A Do loop is used because ColumnCount shrinks as columns are removed. After a removal, _j
      ' is stepped back so that the column shifted into that index is checked too. If columns 3
      ' and 4 are chosen, column 3 is removed, the old column 4 becomes column 3 and is removed on
      ' the next pass.
      Do While _j <= Me.dataResult.ColumnCount - 1
        If dataResult.Rows(28).Cells(_j).Value = True Then
          Me.dataResult.Columns.RemoveAt(_j)
          MyListOfDryerTable.RemoveAt(_j - 2)
          _j -= 1
        End If
        _j += 1
      Loop

    Catch ex As Exception

      MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Try

  End Sub

  Private Sub tsbWordExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWordExport.Click

    Try

      ' PrintingFields is a shared field, rebuilt here so that it holds the chosen column indexes
      ' before creaDoc is called.
      PrintingFields = New List(Of Integer)()
      Dim _j As Integer

      ' enumero le colonne da stampare
      Dim _hasSelectedQuotations As Boolean = False

      For _j = 2 To Me.dataResult.ColumnCount - 1 Step 1
        If dataResult.Rows(28).Cells(_j).Value = True Then
          PrintingFields.Add(_j)
          _hasSelectedQuotations = True
        End If
      Next _j

      If Not _hasSelectedQuotations Then
        MessageBox.Show(MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If

      creaDoc()

    Catch ex As Exception

      MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Try

  End Sub

End Class
