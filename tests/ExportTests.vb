Imports System.IO
Imports System.Text.RegularExpressions
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects

''' <summary>
''' Exports of the ticked result columns (grid row 28) from the toolbar: Excel, Word and the PDF data
''' sheets. Two models are rated as a user does; the modal dialogs are answered by a timer that runs
''' inside their message loop, as a user would answer them.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' The folder name carries the process id, so runs in separate processes never share export
    ''' files.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "ExportTests" & Process.GetCurrentProcess.Id)

    Public Sub New()
        Avvio_Test.Prepara()
        ' Each test starts from an empty folder, which SenzaSpunta_NessunFile relies on when it
        ' asserts that no file was written there.
        If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
        Directory.CreateDirectory(cartella)
    End Sub

    ' Default window (manual, PST, water cooled, the preset given, first by default): the first two
    ' models are rated.
    Private Function DueQuotazioni(Optional ByVal condizioni As Integer = 0) As FormSelection
        Dim f As New FormSelection
        f.Show()
        f.cmbCondtions.SelectedIndex = condizioni
        ' The shared list is cleared so that MyListOfDryerTable(0) and (1) are exactly the two
        ' models rated below, in that order, as the tests index it.
        MyListOfDryerTable.Clear()
        For i = 0 To 1
            ' Back on the first tab before each rating, as a user presses Calcola from there; i
            ' picks the first model, then the second.
            f.SSTab1.SelectedIndex = 0
            f.cmbModel.SelectedIndex = i
            ' A clean rating shows no message, so any modal window that opens fails the test with
            ' its title.
            ComeUtente(AddressOf f.btnCompute.PerformClick, Sub(m) Assert.Fail("messaggio: " & m.Text))
        Next
        ' Two label columns plus one per rated model: 2 + 2 = 4.
        Assert.Equal(4, f.dataResult.ColumnCount)
        Return f
    End Function

    ' Runs azione; every 100 ms each open modal window (message, save dialog, FormStampa) goes to
    ' risponde, which answers it.
    Private Sub ComeUtente(ByVal azione As Action, ByVal risponde As Action(Of Form))
        ' An exception in the Tick handler would surface inside the dialog's message loop, not in
        ' the test, so it is kept here and rethrown after azione returns.
        Dim errore As Exception = Nothing
        ' A WinForms timer ticks on the UI thread, so it keeps firing while a ShowDialog started
        ' by azione pumps messages.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Forms that already have a DialogResult are closing and are
                                   ' skipped, so none is answered twice; ToList takes a snapshot
                                   ' because answering closes forms and changes OpenForms.
                                   For Each m In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso x.DialogResult = DialogResult.None).ToList
                                       Try
                                           risponde(m)
                                       Catch ex As Exception
                                           errore = ex
                                           ' Cancelling ends the failing form's modal loop, so
                                           ' azione can return and the error can reach the test.
                                           m.DialogResult = DialogResult.Cancel
                                       End Try
                                   Next
                               End Sub
            t.Start()
            azione()
        End Using
        If errore IsNot Nothing Then Throw errore
    End Sub

    ' The save dialog: its file name box (preset "export.*") takes the path, then Save.
    Private Sub SalvaCome(ByVal m As Form, ByVal percorso As String)
        ' First throws if no combo box holds the preset name; ComeUtente catches that, cancels the
        ' dialog and rethrows it.
        Dim nome = m.Controls.OfType(Of ComboBox).First(Function(c) c.Text.StartsWith("export."))
        nome.Text = percorso
        m.AcceptButton.PerformClick()
    End Sub

    <Fact>
    Public Sub Excel_DueColonneSpuntate_ScriveILoroValori()
        Using f = DueQuotazioni()
            f.dataResult.Rows(28).Cells(2).Value = True
            f.dataResult.Rows(28).Cells(3).Value = True
            Dim percorso = Path.Combine(cartella, "quotazioni.xls")
            ComeUtente(AddressOf f.tsbExcelExport.PerformClick, Sub(m) SalvaCome(m, percorso))

            Dim righe = File.ReadAllLines(percorso)
            ' The first two header fields are the label columns; the rest must be the headers of
            ' columns 2 and 3, tab-separated.
            Assert.Equal(f.dataResult.Columns(2).HeaderText & vbTab & f.dataResult.Columns(3).HeaderText, String.Join(vbTab, righe(0).Split(vbTab).Skip(2)))
            ' File line r is matched to grid row r even when rows before it are hidden, so hidden
            ' rows still take a line in the file; only visible rows have their contents compared.
            For r = 1 To 27
                If f.dataResult.Rows(r).Visible Then
                    Dim celle = righe(r).Split(vbTab)
                    Assert.Equal(f.dataResult.Rows(r).Cells(0).Value.ToString, celle(0))
                    ' Concatenating with "" turns a Nothing cell into an empty string, so an empty
                    ' cell must export as an empty field.
                    Assert.Equal("" & f.dataResult.Rows(r).Cells(2).Value, celle(2))
                    Assert.Equal("" & f.dataResult.Rows(r).Cells(3).Value, celle(3))
                End If
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Word_ScriveLeQuotazioniSpuntate()
        Using f = DueQuotazioni()
            ' Only the second model's column is ticked, so the document must begin with its name
            ' and never name the first model.
            f.dataResult.Rows(28).Cells(3).Value = True
            Dim percorso = Path.Combine(cartella, "quotazioni.doc")
            ComeUtente(AddressOf f.tsbWordExport.PerformClick, Sub(m) SalvaCome(m, percorso))

            Dim testo = File.ReadAllText(percorso)
            Assert.StartsWith(MyListOfDryerTable(1).Modello, testo)
            Assert.DoesNotContain(MyListOfDryerTable(0).Modello, testo)
            ' In the document, row 3 reads as its label, the second model's value and then column
            ' 1 of the grid, joined by tabs.
            Assert.Contains(f.dataResult.Rows(3).Cells(0).Value & vbTab & f.dataResult.Rows(3).Cells(3).Value & vbTab & f.dataResult.Rows(3).Cells(1).Value, testo)
        End Using
    End Sub

    ' Second language German; the filters are accepted for the first dryer and refused for the
    ' second, which must then have none. Under the N.A. Standard preset each sheet's condenser and
    ' condensate lines are the grid's rows 13 and 16, in Btu/min and oz/scf.
    <Fact>
    Public Sub Pdf_UnoPerEssiccatoreSpuntato_InSecondaLingua_FiltriSoloSeAccettati()
        Using f = DueQuotazioni(1)
            Dim nomi = MyListOfDryerTable.Select(Function(d) d.Modello & ".pdf").ToList
            ' The PDFs are written under the model names alone; old copies are deleted so the
            ' reads below see this run's files.
            nomi.ForEach(AddressOf File.Delete)
            f.dataResult.Rows(28).Cells(2).Value = True
            f.dataResult.Rows(28).Cells(3).Value = True
            Dim domandeFiltri As Integer = 0
            ComeUtente(AddressOf f.tsbnPDF.PerformClick,
                       Sub(m)
                           Dim stampa = TryCast(m, FormStampa)
                           If stampa Is Nothing Then
                               ' Each filter question is counted; the first is answered Yes and
                               ' the second No, while every other message gets Yes.
                               If m.Text = MsgError(47) Then domandeFiltri += 1
                               m.DialogResult = If(m.Text = MsgError(47) AndAlso domandeFiltri > 1, DialogResult.No, DialogResult.Yes)
                           ElseIf Not stampa.optSI.Checked Then
                               stampa.optSI.Checked = True
                               stampa.optD.Checked = True
                               ' Posting the click lets this Tick handler return first; printing
                               ' then raises its own modal questions, which later ticks answer.
                               stampa.BeginInvoke(New Action(AddressOf stampa.btnPrint.PerformClick))
                           ElseIf Not Application.OpenForms.Cast(Of Form).Any(Function(x) x IsNot stampa AndAlso x.Modal) Then
                               stampa.Close() ' creaPDF has ended without closing the form
                           End If
                       End Sub)

            ' One filter question per ticked dryer.
            Assert.Equal(2, domandeFiltri)
            Dim primo = TestoPdf(nomi(0)), secondo = TestoPdf(nomi(1))
            ' The language checks below only prove something if row 5's two labels differ.
            Assert.NotEqual(StampaRow(5), Stampa2Lang(5))
            For Each testo In {primo, secondo}
                Assert.Contains(Stampa2Lang(5), testo)
                Assert.DoesNotContain(StampaRow(5), testo)
            Next
            For c = 0 To 1
                Dim righe = {primo, secondo}(c).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim condensatore = Array.IndexOf(righe, Stampa2Lang(28))
                ' Each label line is followed by its value line and then its unit line, hence +1
                ' and +2.
                Assert.Equal(UMHeat, righe(condensatore + 2))
                ' A tolerance of 0.051 accepts one-decimal rounding: a grid value of 12.34 printed
                ' as 12.3 differs by 0.04.
                Assert.InRange(CDbl(righe(condensatore + 1)) - CDbl(f.dataResult.Rows(13).Cells(c + 2).Value), -0.051, 0.051)
                Dim condensa = Array.IndexOf(righe, Stampa2Lang(31))
                ' Grid columns 0 and 1 hold labels and units, so dryer c is column c + 2.
                Assert.Equal({f.dataResult.Rows(16).Cells(c + 2).Value.ToString, UMCond}, {righe(condensa + 1).Trim, righe(condensa + 2)})
            Next
            Assert.Contains("Recommended filter:", primo)
            Assert.DoesNotContain("Recommended filter:", secondo)
            nomi.ForEach(AddressOf File.Delete)
        End Using
    End Sub

    <Fact>
    Public Sub SenzaSpunta_NessunFile()
        Using f = DueQuotazioni()
            Dim nomi = MyListOfDryerTable.Select(Function(d) d.Modello & ".pdf").ToList
            nomi.ForEach(AddressOf File.Delete)
            Dim messaggi As New List(Of String)
            For Each pulsante In {f.tsbExcelExport, f.tsbWordExport, f.tsbnPDF}
                ComeUtente(AddressOf pulsante.PerformClick,
                           Sub(m)
                               ' With nothing ticked, each button must show only a message: no
                               ' print form and no save dialog with a file name box.
                               Assert.IsNotType(Of FormStampa)(m)
                               Assert.Empty(m.Controls.OfType(Of ComboBox))
                               messaggi.Add(m.Text)
                               m.DialogResult = DialogResult.OK
                           End Sub)
            Next
            ' One message per button.
            Assert.Equal(3, messaggi.Count)
            Assert.Empty(Directory.GetFiles(cartella))
            Assert.False(nomi.Any(AddressOf File.Exists))
        End Using
    End Sub

    ' The text of a PDF written by PDFsharp: the glyphs of each Tj, through the ToUnicode map of the
    ' font in use.
    Private Function TestoPdf(ByVal percorso As String) As String
        Dim testo As New Text.StringBuilder
        For Each pagina As PdfPage In PdfReader.Open(percorso, PdfDocumentOpenMode.Import).Pages
            Dim fonts = pagina.Resources.Elements.GetDictionary("/Font")
            Dim mappa As Dictionary(Of Integer, Char) = Nothing
            For Each op In ContentReader.ReadContent(pagina).OfType(Of COperator)()
                If op.OpCode.Name = "Tf" Then
                    ' Operand 0 of Tf names the font resource; its ToUnicode stream is read as
                    ' ASCII text.
                    Dim cmap = Text.Encoding.ASCII.GetString(fonts.Elements.GetDictionary(CType(op.Operands(0), CName).Name).Elements.GetDictionary("/ToUnicode").Stream.UnfilteredValue)
                    ' Each range entry such as <0003><0003><0041> maps its first code, 3, to the
                    ' character U+0041, 'A'.
                    mappa = Regex.Matches(cmap, "<(\w{4})><\w{4}><(\w{4})>").Cast(Of Match).ToDictionary(Function(m) Convert.ToInt32(m.Groups(1).Value, 16), Function(m) ChrW(Convert.ToInt32(m.Groups(2).Value, 16)))
                ElseIf op.OpCode.Name = "Tj" Then
                    Dim glifi = CType(op.Operands(0), CString).Value
                    For i = 0 To glifi.Length - 2 Step 2
                        ' The Tj string holds two bytes per glyph, high byte first: the bytes 0x01
                        ' and 0x02 give code 258.
                        testo.Append(mappa(AscW(glifi(i)) * 256 + AscW(glifi(i + 1))))
                    Next
                    ' One line per Tj, which is what the PDF test splits on.
                    testo.AppendLine()
                End If
            Next
        Next
        Return testo.ToString
    End Function

End Class
