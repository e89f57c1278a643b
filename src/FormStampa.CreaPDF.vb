Imports System.IO
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports Point = PdfSharp.Drawing.XPoint
Partial Public Class FormStampa
    Inherits Form

    ''' <summary>
    ''' Builds one PDF data sheet per queued dryer and asks between dryers whether to go on. It
    ''' closes the form when the queue is empty or the user stops.
    ''' </summary>
    Private Sub creaPDF()
        ' One pass builds, saves and opens the PDF for the dryer at the head of PrintingFields.
        ' The loop repeats only through Continue Do and otherwise leaves by Exit Do.
        Do
            ' Set again for every dryer, so a "No" or a model without filters prints none.
            Dim filtri As Boolean = False
            ' The connection is rebuilt for each dryer from the newFiltriConnectionString
            ' application setting. Every later filter lookup in this method reads that same
            ' setting, so they all query the same Filtri table, and their results agree only while
            ' that table does not change during a pass.
            Dim connFiltri As New System.Data.OleDb.OleDbConnection
            connFiltri.ConnectionString = My.Settings.newFiltriConnectionString
            ' The connection is opened here and closed in whichever branch runs below. Because it
            ' is already open when Fill runs, Fill leaves it open, and those Close calls are what
            ' release it.
            connFiltri.Open()
            ' dtFiltri only decides whether the LANROTEC filter question is asked; the text
            ' printed on the sheet comes from a second table filled further down. A lookup that
            ' finds nothing leaves Rows.Count at 0, so the question is skipped and filtri stays
            ' False for this dryer.
            Dim dtFiltri = New DataTable
            ' PrintingFields holds values offset by 2 from positions in MyListOfDryerTable; a head
            ' value of 5 selects MyListOfDryerTable(3). Every access in one pass uses the same
            ' head entry, which is removed only at the end of the pass.
            If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                ' When the model contains an upper-case "W", every W is turned into a space and
                ' then all spaces are removed before the lookup, e.g. "AB 12W" is looked up as
                ' "AB12". Contains is case-sensitive, so a lower-case "w" takes the other branch
                ' and stays in the key.
                Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                ' Only the placeholder value changes from one dryer to the next; the table and
                ' column names are fixed text. SELECT * returns every column of Filtri, which
                ' matters because the filter line later picks columns by ordinal position 2 to 5
                ' rather than by name.
                Dim queryFiltri As String = "SELECT * FROM Filtri where Modello= ?"
                ' The adapter is handed the connection that is already open. Its SelectCommand is
                ' the command that receives the parameter on the next line, so the parameter has
                ' to be added before Fill runs.
                Dim dataAdapterFiltri As New System.Data.OleDb.OleDbDataAdapter(queryFiltri, connFiltri)
                ' OLE DB binds "?" placeholders by position, not by name, so "@Modello" is only a
                ' label; the single value added here fills the single "?".
                dataAdapterFiltri.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                ' Fill appends the matching rows to dtFiltri. A model with no entry is not an
                ' error: the table simply stays empty, which later turns the filter offer off.
                dataAdapterFiltri.Fill(dtFiltri)
                ' Closing here, before any drawing starts, means the connection is not held open
                ' while the PDF is built, saved and shown.
                connFiltri.Close()
            Else
                ' The query text is identical to the one in the W branch; the two branches differ
                ' only in how the parameter value is derived from Modello.
                Dim queryFiltri As String = "SELECT * FROM Filtri where Modello= ?"
                ' Each branch creates its own adapter and reuses nothing from the other, so both
                ' must bind the same connFiltri object for the Close calls to release it.
                Dim dataAdapterFiltri As New System.Data.OleDb.OleDbDataAdapter(queryFiltri, connFiltri)
                ' Without a "W", only the spaces are removed, e.g. "AB 12" is looked up as "AB12".
                dataAdapterFiltri.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                ' As in the W branch, an empty result leaves dtFiltri without rows, and the filter
                ' question is then skipped.
                dataAdapterFiltri.Fill(dtFiltri)
                connFiltri.Close()
            End If

            'PDF
            If BRAND = "LANROTEC" And dtFiltri.Rows.Count > 0 Then
                ' Only the LANROTEC brand is offered filters, and only when the lookup found rows
                ' for this model. VB "And" evaluates both operands, so dtFiltri is read for every
                ' brand; it has been filled by either branch above.
                Dim resultFiltri As DialogResult = MessageBox.Show(MsgError(48), MsgError(47), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                ' Answering No leaves filtri unchanged, which matters only when an earlier dryer
                ' in this call already set it.
                If resultFiltri = Windows.Forms.DialogResult.Yes Then filtri = True
            End If
            ' A fresh document is created per dryer, so each dryer gets its own file.
            Dim doc As New PdfDocument
            ' AddPage appends a page of the library's default size. Every coordinate below assumes
            ' a page about 842 pt high, and the footer rectangle is read from this page's
            ' MediaBox.
            Dim page As PdfPage = doc.AddPage
            ' gfx is assigned only after the fonts and the string format exist. It stays bound to
            ' page 1, which receives every row until a layout adds a second page.
            Dim gfx As XGraphics

            ' fontSmall and fontBig are both 14 pt and differ only in weight. Data rows use 9 pt,
            ' captions 7-pt italic, filter text 8.5-pt italic and the footer 7 pt.
            Dim fontSmall As New XFont("Arial", 14, XFontStyle.Regular)
            ' fontBig is used only for the model name at x 360. A long model name is drawn in full
            ' to the right of that point and is not clipped.
            Dim fontBig As New XFont("Arial", 14, XFontStyle.Bold)
            ' fontTitle is used only for the section title StampaRow(4), drawn 20 pt below posTop
            ' in each layout. It is the only underlined text on the sheet.
            Dim fontTitle As New XFont("Arial", 12, XFontStyle.Underline)
            ' fontTitle2 is the 9-pt face for every data label, padded value and unit, on page 1
            ' and on any second page.
            Dim fontTitle2 As New XFont("Arial", 9, XFontStyle.Regular)
            ' fontTitle3 serves only the six header texts between the two rules: the three
            ' StampaRow labels, the date, RIFERIMENTO and CLIENTE.
            Dim fontTitle3 As New XFont("Arial", 10, XFontStyle.Regular)
            ' fontAlign is used only for the Stampa2Row captions. The UK layout has no captions,
            ' so it never draws with this face.
            Dim fontAlign As New XFont("Arial", 7, XFontStyle.Italic)
            ' fontAlign2 is reserved for the two filter lines: the fixed heading and the
            ' pre-filter/post-filter text.
            Dim fontAlign2 As New XFont("Arial", 8.5, XFontStyle.Italic)

            ' fontString draws only the footer text programma, once on page 1 and once on each
            ' added page.
            Dim fontString As New XFont("Arial", 7, XFontStyle.Regular)

            ' The brackets are needed because REM starts a comment in VB. The same rectangle
            ' variable is reused for the footer of every page.
            Dim [rem] As XRect
            ' A single XStringFormat serves every footer. After these two settings it is only
            ' read, never changed, so editing them changes the footer on all pages at once.
            Dim stringFormat As New XStringFormat
            ' Center alignment centres the footer between the left and right edges of [rem]. That
            ' rectangle keeps the full page width, because the Inflate call below changes only its
            ' height.
            stringFormat.Alignment = XStringAlignment.Center
            ' Center alignment with Far line alignment places the footer text horizontally centred
            ' on the bottom edge of [rem].
            stringFormat.LineAlignment = XLineAlignment.Far
            ' XGraphics measures in points from the top-left of the page, with y growing downward;
            ' every position in this method uses that system.
            gfx = XGraphics.FromPdfPage(page)
            Dim img As XImage
            ' img is set only in these four cases, and DrawImage below uses it. BRAND must
            ' therefore hold one of these four strings.
            Select Case BRAND
                Case "LANROTEC"
                    ' Each brand branch differs only in the resource passed to PngStream.
                    ' XImage.FromStream reads the returned stream, and the image is drawn once, on
                    ' page 1 only, so a second page never carries a logo.
                    img = XImage.FromStream(PngStream(My.Resources.logo_seldelio))
                Case "PRISAVEL"
                    img = XImage.FromStream(PngStream(My.Resources.prisavel))
                Case "TALSANOR"
                    img = XImage.FromStream(PngStream(My.Resources.logo_talsanor))
                Case "SOLVOTIA_BRAMERIX"
                    img = XImage.FromStream(PngStream(My.Resources.solvotia))

            End Select


            ' MediaBox gives the full page rectangle. Shrinking it by 10 pt at top and bottom
            ' keeps the footer 10 pt above the bottom edge; on an 842-pt-high page the text bottom
            ' sits at y 832.
            [rem] = page.MediaBox.ToXRect()
            ' The width argument of 0 leaves the rectangle as wide as the page, so the centred
            ' footer sits at the horizontal middle of the sheet.
            [rem].Inflate(0, -10)
            ' programma is printed as the footer, and the same footer is repeated on every page
            ' added below.
            gfx.DrawString(String.Format("{0}", programma), fontString, XBrushes.Black, [rem], stringFormat)


            ' The logo is drawn at half its natural size with its top-left corner at (170, 20). A
            ' logo taller than 120 pt at full size would reach the rule at y 80.
            gfx.DrawImage(img, 170, 20, img.PointWidth / 2, img.PointHeight / 2)
            ' A single default black pen draws both rules. Both run from x 32, the same left
            ' margin posLeft uses for the data rows, to x 540.
            Dim myPen = New XPen(XColors.Black)
            ' Header rule. A second rule at y 140 closes the date, reference and customer block,
            ' whose rows are at 90, 105 and 120 with labels at x 32 and values at x 140.
            gfx.DrawLine(myPen, 32, 80, 540, 80)

            ' pos1 is reassigned for each of the six header texts. Its x alternates between 32 for
            ' labels and 140 for values, while y steps through 90, 105 and 120.
            Dim pos1 As New Point(32, 90)
            ' This method reads StampaRow at indices 0 to 35, and Stampa2Row and Stampa2Lang at 5
            ' to 35, so those arrays need at least 36 entries.
            gfx.DrawString(StampaRow(0).ToString, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)
            'VALORE
            pos1 = New Point(140, 90)
            ' Today is converted to text implicitly, so the printed date follows the current
            ' culture's short date format.
            gfx.DrawString(Today, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)
            ' The second header row sits 15 pt below the first, and its label comes from
            ' StampaRow(1).
            pos1 = New Point(32, 105)
            gfx.DrawString(StampaRow(1).ToString, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)
            'VALORE
            pos1 = New Point(140, 105)
            ' RIFERIMENTO is drawn in full from x 140. DrawString at a point neither wraps nor
            ' clips, so text wider than 400 pt passes the right end of the rules at x 540.
            gfx.DrawString(RIFERIMENTO, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)
            pos1 = New Point(32, 120)
            gfx.DrawString(StampaRow(2).ToString, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)
            'VALORE

            pos1 = New Point(140, 120)
            ' CLIENTE follows the same rule as RIFERIMENTO: one line with no wrapping, starting at
            ' x 140, with its top 20 pt above the second rule.
            gfx.DrawString(CLIENTE, fontTitle3, XBrushes.Black, pos1, XStringFormats.TopLeft)

            gfx.DrawLine(myPen, 32, 140, 540, 140)


            ' The input heading starts at x 110 and the model name at x 360, both at y 155. Each
            ' layout below then resets posLeft and posTop.
            Dim posLeft As Integer = 110
            Dim posTop As Integer = 155
            'Titolo INPUT
            Dim pos As New Point(posLeft, posTop)
            ' The input heading uses the regular 14-pt face and the model beside it the bold one,
            ' so the two are the same size and differ only in weight.
            gfx.DrawString(StampaRow(3).ToString, fontSmall, XBrushes.Black, pos, XStringFormats.TopLeft)
            'Modello
            pos = New Point(360, posTop)
            ' The model is printed exactly as stored, while the filter lookup uses the normalized
            ' form without spaces or W.
            gfx.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Modello.ToString, fontBig, XBrushes.Black, pos, XStringFormats.TopLeft)
            ' optNO selects the layouts with StampaRow labels. Otherwise every label comes from
            ' Stampa2Lang, with the Stampa2Row caption under it.
            If optNO.Checked = True Then
                ' "UK" gets a compact one-page layout with no captions. Any other language value
                ' gets captions under each label and a second page.
                Select Case language
                    ' In the UK layout every row is a single 9-pt line, so the row pitch is 15 pt
                    ' and no Stampa2Row entry is read.
                    Case "UK"
                        ' Rows start from posTop 165. The section title is drawn at 185, then
                        ' posTop becomes 180, so the first data row sits at 210 and each further
                        ' row is 15 pt lower.
                        posLeft = 32
                        posTop = 165
                        ' Every position in the row blocks is relative: titles at posTop + 20,
                        ' rows at posTop + 30, values at posLeft + 380 and units at posLeft + 420.
                        ' Changing posLeft or the starting posTop shifts the whole block together.
                        Dim pos4 As New Point(posLeft, posTop + 20)
                        gfx.DrawString(StampaRow(4).ToString, fontTitle, XBrushes.Black, pos4, XStringFormats.TopLeft)
                        posTop += 15
                        ' Each data row draws three strings: the label at posLeft, the padded
                        ' value at posLeft + 380 and the unit at posLeft + 420. With posLeft 32
                        ' these are x 32, 412 and 452.
                        Dim pos2 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(5).ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                        ' The padding spaces push short values toward the unit column, but Arial
                        ' is proportional and a space is narrower than a digit, so values of
                        ' different lengths line up only roughly.
                        pos2 = New Point(posLeft + 380, posTop + 30)
                        ' Values are left-padded with spaces to 10 characters, which pushes them
                        ' toward the unit column at posLeft + 420. For example "150" gets 7
                        ' spaces. Space needs a count of zero or more, so this relies on the text
                        ' being at most 10 characters long.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                        ' umpor is the unit for both FlowRichiesto here and FlowCalcolato two rows
                        ' down, so the two flows always share one unit label.
                        pos2 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos3 As New Point(posLeft, posTop + 30)
                        ' StampaRow(6) labels Dp_reale. Its unit field Udeltapi also follows dp_m
                        ' and WaterPressureDrop in every layout.
                        gfx.DrawString(StampaRow(6).ToString, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                        pos3 = New Point(posLeft + 380, posTop + 30)
                        ' This layout prints Dp_reale with two decimals, whereas the captioned
                        ' layouts print its raw ToString.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale, "0.00"), fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                        ' For example, a Dp_reale of 0.2 formats as "0.20", four characters, so
                        ' Space(6) is put in front of it.
                        pos3 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                        ' Each row ends by moving posTop 15 pt down. In this layout FlowCalcolato
                        ' is drawn at y 240 and PRS at y 255.
                        posTop += 15
                        Dim pos5 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(7).ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                        pos5 = New Point(posLeft + 380, posTop + 30)
                        ' FlowCalcolato uses its raw ToString, like FlowRichiesto, so both flows
                        ' print with whatever digits the stored values carry.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                        pos5 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos6 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(8).ToString, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                        pos6 = New Point(posLeft + 380, posTop + 30)
                        ' PRS is formatted with "0.00": at least one integer digit and exactly two
                        ' rounded decimals, using the current culture's decimal separator. For
                        ' example, 7.5 becomes "7.50" and gets six leading spaces.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                        pos6 = New Point(posLeft + 420, posTop + 30)
                        ' umpr is used only by the PRS row.
                        gfx.DrawString(umpr, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos7 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(9).ToString, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                        pos7 = New Point(posLeft + 380, posTop + 30)
                        ' TING uses "0.0": 35 becomes "35.0", four characters, so six spaces go in
                        ' front. The same unit field umting follows T_Ingr_Evap_m and
                        ' T_Uscita_Dryer_m.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                        pos7 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos8 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(10).ToString, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                        pos8 = New Point(posLeft + 380, posTop + 30)
                        ' T_Ingr_Evap_m also takes one decimal and is drawn at y 285 in this
                        ' layout.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                        pos8 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos9 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(11).ToString, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                        pos9 = New Point(posLeft + 380, posTop + 30)
                        ' DWP takes two decimals and the unit umdwp. A minus sign counts toward
                        ' the ten-character width: -3.5 gives "-3.50" and five spaces.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                        pos9 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umdwp, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos10 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(12).ToString, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                        pos10 = New Point(posLeft + 380, posTop + 30)
                        ' T_Uscita_Dryer_m is the third and last row labelled with umting, drawn
                        ' at y 315.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                        pos10 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos11 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(13).ToString, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                        pos11 = New Point(posLeft + 380, posTop + 30)
                        ' In this layout dp_m is formatted with one decimal while Dp_reale above
                        ' takes two, although both carry the Udeltapi unit.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                        pos11 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos12 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(14).ToString, fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                        pos12 = New Point(posLeft + 380, posTop + 30)
                        ' TypeRaff is printed as stored, but the branch test below compares its
                        ' upper-cased form. The sheet can therefore show lower-case letters for a
                        ' type that still matches ElemGen(1).
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString(), fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                        pos12 = New Point(posLeft + 420, posTop + 30)
                        ' Drawing an empty string leaves nothing visible; it keeps every row to
                        ' the same three-call pattern of label, value and unit.
                        gfx.DrawString("", fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                        ' After the TypeRaff row posTop is 330, so the first row of either
                        ' condenser branch below is drawn at y 360.
                        posTop += 15
                        ' Only TypeRaff is upper-cased, so ElemGen(1) must itself be stored in
                        ' upper case for a match. Matching types get six condenser rows; all
                        ' others get the single row labelled StampaRow(21).
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            Dim pos13 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(15).ToString, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                            pos13 = New Point(posLeft + 380, posTop + 30)
                            ' The pad length comes from TempFluidRaffrCond formatted as "0.0", but
                            ' the text drawn is its raw ToString. For 25 the pad is 10 - 4 = 6
                            ' spaces, placed before the two-character "25".
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                            pos13 = New Point(posLeft + 420, posTop + 30)
                            ' ucondtemp is the unit of the first two rows of this block,
                            ' TempFluidRaffrCond and TUSAC_m.
                            gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                            posTop += 15
                            Dim pos14 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(16).ToString, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                            pos14 = New Point(posLeft + 380, posTop + 30)
                            ' TUSAC_m uses "0.0" both for the pad length and for the printed text,
                            ' so its width is exactly ten characters whenever the formatted value
                            ' is ten characters or shorter.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                            pos14 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                            posTop += 15
                            Dim pos15 As New Point(posLeft, posTop + 30)
                            ' The printed order is 15, 16, 20, 17, 18, 19, so the StampaRow
                            ' indices in this block do not follow the order on the sheet.
                            gfx.DrawString(StampaRow(20).ToString, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                            pos15 = New Point(posLeft + 380, posTop + 30)
                            ' TempCond uses "0.0" and the unit umtc. Its label is StampaRow(20)
                            ' even though it is the third row on the sheet.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                            pos15 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(umtc, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                            posTop += 15
                            Dim pos16 As New Point(posLeft, posTop + 30)
                            ' StampaRow(17) labels the converted water flow, drawn at y 405 in
                            ' this layout.
                            gfx.DrawString(StampaRow(17).ToString, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                            pos16 = New Point(posLeft + 380, posTop + 30)
                            ' WaterFlow is multiplied by Conv_Galmin before formatting with three
                            ' decimals. The product is computed twice, once for the pad length and
                            ' once for the printed text, so both expressions must be kept the
                            ' same.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString(), fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                            pos16 = New Point(posLeft + 420, posTop + 30)
                            ' UMCondwater is the unit of the converted water flow. Conv_Galmin is
                            ' applied before formatting, so rounding to three decimals acts on the
                            ' converted number.
                            gfx.DrawString(UMCondwater, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                            posTop += 15
                            Dim pos17 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(18).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 380, posTop + 30)
                            ' WaterPressureDrop and CoeffSporc are printed with their raw
                            ' ToString, so their decimals depend on the stored value in every
                            ' layout.
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 420, posTop + 30)
                            ' WaterPressureDrop reuses Udeltapi, the same unit field as both
                            ' earlier pressure-drop rows.
                            gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            posTop += 15
                            Dim pos18 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(19).ToString, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                            pos18 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString(), fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                            pos18 = New Point(posLeft + 420, posTop + 30)
                            ' CoeffSporc with unit umff is the last of the six rows. After it,
                            ' posTop is 420, so the common rows below start at y 450.
                            gfx.DrawString(umff, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                            posTop += 15
                        Else
                            ' Types other than ElemGen(1) get only this row, which has no unit.
                            Dim pos17 As New Point(posLeft, posTop + 30)
                            ' In this branch StampaRow(21) labels TempFluidRaffrCond, the same
                            ' value that row 15 shows in the other branch, so only the label and
                            ' the missing unit differ.
                            gfx.DrawString(StampaRow(21).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 420, posTop + 30)
                            ' No unit is drawn here, unlike row 15, which shows ucondtemp next to
                            ' the same value.
                            gfx.DrawString("", fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            posTop += 15
                        End If
                        ' The rows from StampaRow(22) onward are common to both branches. They
                        ' start at y 450 after the six-row block or at y 375 after the single row.
                        Dim pos19 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(22).ToString, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                        pos19 = New Point(posLeft + 380, posTop + 30)
                        ' PASP uses its raw ToString and the unit umpras.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString(), fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                        pos19 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpras, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos20 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(23).ToString, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                        pos20 = New Point(posLeft + 380, posTop + 30)
                        ' T_Asp_Compr_Aria takes one decimal and the unit umtas, the only row that
                        ' uses that field.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                        pos20 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umtas, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos21 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(24).ToString, fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                        pos21 = New Point(posLeft + 380, posTop + 30)
                        ' The "%" unit here and on the UmRelOut row is a literal, so it does not
                        ' change with the unit fields or the language.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                        pos21 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("%", fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos22 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(25).ToString, fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                        pos22 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                        pos22 = New Point(posLeft + 420, posTop + 30)
                        ' "kW" is also a literal, so Pass is always labelled in kW, whatever the
                        ' unit fields hold.
                        gfx.DrawString("kW", fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos23 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(26).ToString, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                        pos23 = New Point(posLeft + 380, posTop + 30)
                        ' QAA, QEV and ReqCondCapacity are each multiplied by Conv_Btu and shown
                        ' with UMHeat. The multiplication comes before rounding to one decimal,
                        ' and the product is written twice, once for the pad and once for the
                        ' text, so both copies must change together.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                        pos23 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos24 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(27).ToString, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                        pos24 = New Point(posLeft + 380, posTop + 30)
                        ' QEV follows the same Conv_Btu pattern as QAA in the row above.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                        pos24 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos25 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(28).ToString, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                        pos25 = New Point(posLeft + 380, posTop + 30)
                        ' ReqCondCapacity completes the group of three Conv_Btu rows that all
                        ' share UMHeat.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                        pos25 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos26 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(29).ToString, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                        pos26 = New Point(posLeft + 380, posTop + 30)
                        ' UASP, UID and UUE are all scaled by Conv_Oz and shown with UMCond, but
                        ' with one, two and three decimals respectively.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"), fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                        pos26 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos27 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(30).ToString, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                        pos27 = New Point(posLeft + 380, posTop + 30)
                        ' UID uses "0.00": a product of 1.2 prints as "1.20" after six spaces.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"), fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                        pos27 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos28 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(31).ToString, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                        pos28 = New Point(posLeft + 380, posTop + 30)
                        ' UUE takes three decimals, the most of the Conv_Oz group; 0.25 prints as
                        ' "0.250".
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"), fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                        pos28 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos29 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(32).ToString, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                        pos29 = New Point(posLeft + 380, posTop + 30)
                        ' TOTCOND is scaled by both Conv_Galhr and Conv_Lth and printed with one
                        ' decimal. As with the water flow, the same product feeds both the pad
                        ' length and the text.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                        pos29 = New Point(posLeft + 420, posTop + 30)
                        ' UMTotal labels only the TOTCOND row. A product of 123456789 formats as
                        ' the 11-character "123456789.0", which makes the Space count negative.
                        gfx.DrawString(UMTotal, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                        ' The step of 28 instead of 15 leaves an extra 13 pt gap before the
                        ' UmRelOut, refrigerant and supply rows.
                        posTop += 28
                        Dim pos30 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(33).ToString, fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                        pos30 = New Point(posLeft + 380, posTop + 30)
                        ' UmRelOut takes one decimal and the literal "%", like UMREL.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                        pos30 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("%", fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos31 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(34).ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                        pos31 = New Point(posLeft + 380, posTop + 30)
                        ' Refrigerante and Alimentazione are not padded, so they start at the
                        ' value column, posLeft + 380, instead of being pushed toward the unit
                        ' column.
                        gfx.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                        ' The refrigerant row has no unit, so the unit column gets an empty
                        ' string.
                        pos31 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("", fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos32 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(35).ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                        pos32 = New Point(posLeft + 380, posTop + 30)
                        ' Alimentazione, like Refrigerante, is drawn with plain ToString, with no
                        ' format and no padding.
                        gfx.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                        pos32 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("", fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                        ' With the six ElemGen(1) rows, posTop is 643 after the supply row, so
                        ' this moves it to 743. The filter heading is then drawn at 773 and the
                        ' filter line at 788.
                        posTop += 100
                        ' The branch for types other than ElemGen(1) draws one row instead of six,
                        ' so posTop ends here 75 lower (5 rows × 15 pt). Adding 75 for ElemGen(0)
                        ' moves the filter heading back to the same height, y 773, in both cases.
                        ' A type that matches neither entry gets no correction, so its filter text
                        ' sits 75 pt higher.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then posTop += 75


                        'controllo della disponibilità dei filtri
                        If filtri = True Then
                            ' This repeats the lookup from the top of the loop with the same model
                            ' normalization. filtri becomes True only after that first lookup
                            ' returned at least one row, so both copies of the query and the
                            ' normalization must be changed together for dt.Rows(0) below to refer
                            ' to the same record.
                            Dim conn As New System.Data.OleDb.OleDbConnection
                            ' A new connection and DataTable are built here rather than reading
                            ' dtFiltri, which still holds the first lookup's rows at this point in
                            ' the pass.
                            conn.ConnectionString = My.Settings.newFiltriConnectionString
                            ' The connection is opened before the adapter is created, and the
                            ' Close in whichever branch below runs releases it.
                            conn.Open()
                            Dim dt = New DataTable
                            If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                                Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                                Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                                ' The second lookup fills dt, and the filter line below reads
                                ' dt.Rows(0), which needs at least one row.
                                dataAdapter.Fill(dt)
                                conn.Close()
                            Else
                                Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                ' The query has no ORDER BY, so when several rows match the model,
                                ' the provider decides which one comes back as Rows(0).
                                dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                                dataAdapter.Fill(dt)
                                conn.Close()
                            End If

                            ' In the ElemGen(1) layout posTop is 743 here, so this heading is at y
                            ' 773 and the filter line at 788, about 44 pt above the footer bottom
                            ' on an 842-pt-high page.
                            Dim pos788 As New Point(posLeft, posTop + 30)
                            ' The heading is a fixed English string, not taken from StampaRow or
                            ' Stampa2Lang, so it reads the same for every language value.
                            gfx.DrawString("Recommended filter:", fontAlign2, XBrushes.Black, pos788, XStringFormats.TopLeft)
                            ' A 15-pt step puts the filter line directly under the heading, and
                            ' both use the 8.5-pt italic face.
                            posTop += 15


                            'PDF
                            Dim pos789 As New Point(posLeft, posTop + 30)
                            ' Columns 2 to 5 are read by ordinal position from SELECT *, so this
                            ' line depends on the column order of the Filtri table: pre-filter,
                            ' its air connection, post-filter, its air connection. Only the first
                            ' matching row is printed; any further rows for the same model are not
                            ' shown.
                            gfx.DrawString("Pre-filter: " & dt.Rows(0).Item(2).ToString & " Air connec. : " & dt.Rows(0).Item(3).ToString & ", Post-filter: " & dt.Rows(0).Item(4).ToString & " Air connec. : " & dt.Rows(0).Item(5).ToString, fontAlign2, XBrushes.Black, pos789, XStringFormats.TopLeft)

                        End If
                    ' Any language other than "UK". Each row here is a 9-pt label at posTop + 30
                    ' with a 7-pt italic caption from Stampa2Row 12 pt below it.
                    Case Else
                        ' posLeft and posTop are reset here, so the 110 and 155 used by the
                        ' heading block do not carry into the data rows.
                        posLeft = 32
                        posTop = 165
                        Dim pos4 As New Point(posLeft, posTop + 20)
                        ' The title is the same underlined StampaRow(4) as in the UK layout, drawn
                        ' at y 185.
                        gfx.DrawString(StampaRow(4).ToString, fontTitle, XBrushes.Black, pos4, XStringFormats.TopLeft)
                        posTop += 15
                        Dim pos2 As New Point(posLeft, posTop + 30)
                        ' Labels in this layout still come from StampaRow; the only addition is
                        ' the Stampa2Row caption under each one.
                        gfx.DrawString(StampaRow(5).ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                        pos2 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                        pos2 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)

                        ' The caption sits 12 pt below its label in 7-pt italic. The 28-pt step
                        ' then starts the next label 16 pt below the caption.
                        Dim pos2a As New Point(posLeft, posTop + 30 + 12)
                        ' Stampa2Row(i) is the caption under StampaRow(i) for the same i, so the
                        ' two arrays must be indexed alike.
                        gfx.DrawString(Stampa2Row(5).ToString, fontAlign, XBrushes.Black, pos2a, XStringFormats.TopLeft)
                        ' The row pitch here is 28 pt instead of the UK layout's 15 pt, to make
                        ' room for the caption under each label.
                        posTop += 28
                        Dim pos3 As New Point(posLeft, posTop + 30)
                        ' With the 28-pt pitch, label rows sit at y 210, 238, 266, 294 and so on,
                        ' and each caption is 12 pt below its label.
                        gfx.DrawString(StampaRow(6).ToString, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                        pos3 = New Point(posLeft + 380, posTop + 30)
                        ' Raw ToString here, so the number of decimals depends on the stored
                        ' value; the UK layout formats it as "0.00".
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                        pos3 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)

                        ' The caption for Dp_reale is at y 250, between this row and the
                        ' FlowCalcolato row at 266.
                        Dim pos3a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(6).ToString, fontAlign, XBrushes.Black, pos3a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos5 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(7).ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                        pos5 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                        pos5 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)

                        Dim pos5a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(7).ToString, fontAlign, XBrushes.Black, pos5a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos6 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(8).ToString, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                        pos6 = New Point(posLeft + 380, posTop + 30)
                        ' PRS, the fourth row, is at y 294 in this layout, with its caption at
                        ' 306.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                        pos6 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpr, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)

                        Dim pos6a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(8).ToString, fontAlign, XBrushes.Black, pos6a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos7 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(9).ToString, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                        pos7 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                        pos7 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)

                        Dim pos7a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(9).ToString, fontAlign, XBrushes.Black, pos7a, XStringFormats.TopLeft)
                        posTop += 28
                        ' T_Ingr_Evap_m, the sixth row, is drawn at 210 + 5 × 28 = 350.
                        Dim pos8 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(10).ToString, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                        pos8 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                        pos8 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)

                        Dim pos8a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(10).ToString, fontAlign, XBrushes.Black, pos8a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos9 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(11).ToString, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                        pos9 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                        pos9 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umdwp, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)

                        Dim pos9a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(11).ToString, fontAlign, XBrushes.Black, pos9a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos10 As New Point(posLeft, posTop + 30)
                        ' T_Uscita_Dryer_m is at y 406, and its caption is at 418.
                        gfx.DrawString(StampaRow(12).ToString, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                        pos10 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                        pos10 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)

                        Dim pos10a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(12).ToString, fontAlign, XBrushes.Black, pos10a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos11 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(13).ToString, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                        pos11 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                        pos11 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)

                        Dim pos11a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(13).ToString, fontAlign, XBrushes.Black, pos11a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos12 As New Point(posLeft, posTop + 30)
                        ' The TypeRaff row is at y 462. After it posTop is 460, so the condenser
                        ' block below starts at y 490.
                        gfx.DrawString(StampaRow(14).ToString, fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                        pos12 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString(), fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                        pos12 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("", fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)

                        Dim pos12a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(14).ToString, fontAlign, XBrushes.Black, pos12a, XStringFormats.TopLeft)
                        posTop += 28
                        ' Same ElemGen(1) test as in the UK layout; here it also decides which
                        ' rows move to the second page.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            ' The six rows of this block, with indices 15, 16, 20, 17, 18 and 19,
                            ' are drawn at y 490, 518, 546, 574, 602 and 630.
                            Dim pos13 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(15).ToString, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                            pos13 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                            pos13 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)

                            Dim pos13a As New Point(posLeft, posTop + 30 + 12)
                            ' The caption index always matches the label index in this block,
                            ' including 20 for TempCond, so captions follow the label arrays, not
                            ' the printed order.
                            gfx.DrawString(Stampa2Row(15).ToString, fontAlign, XBrushes.Black, pos13a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos14 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(16).ToString, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                            pos14 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                            pos14 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)

                            Dim pos14a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(16).ToString, fontAlign, XBrushes.Black, pos14a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos15 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(20).ToString, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                            pos15 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                            pos15 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(umtc, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)

                            Dim pos15a As New Point(posLeft, posTop + 30 + 12)
                            ' The TempCond caption is Stampa2Row(20), matching the StampaRow(20)
                            ' label above rather than the row's third place on the sheet.
                            gfx.DrawString(Stampa2Row(20).ToString, fontAlign, XBrushes.Black, pos15a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos16 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(17).ToString, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                            pos16 = New Point(posLeft + 380, posTop + 30)
                            ' The converted water flow uses the same Conv_Galmin product and three
                            ' decimals as in the UK layout; only its position and caption differ.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString(), fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                            pos16 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMCondwater, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)

                            Dim pos16a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(17).ToString, fontAlign, XBrushes.Black, pos16a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos17 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(18).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)

                            Dim pos17a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(18).ToString, fontAlign, XBrushes.Black, pos17a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos18 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(19).ToString, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                            pos18 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString(), fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                            pos18 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(umff, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)

                            Dim pos18a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(19).ToString, fontAlign, XBrushes.Black, pos18a, XStringFormats.TopLeft)
                            posTop += 28
                        Else
                            ' The single row for other types is drawn at y 490. After it posTop is
                            ' 488, so rows 22 to 25 start at y 518.
                            Dim pos17 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(21).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                            pos17 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString("", fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)

                            Dim pos17a As New Point(posLeft, posTop + 30 + 12)
                            ' The caption index 21 matches StampaRow(21) above, so the Stampa2Row
                            ' array also needs an entry at 21, although the other branch never
                            ' reads it.
                            gfx.DrawString(Stampa2Row(21).ToString, fontAlign, XBrushes.Black, pos17a, XStringFormats.TopLeft)
                            posTop += 28
                        End If
                        ' Rows 22 to 25 follow at y 658, 686, 714 and 742 after the six-row block,
                        ' or at 518, 546, 574 and 602 after the single row.
                        Dim pos19 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(22).ToString, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                        pos19 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString(), fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                        pos19 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umpras, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)

                        Dim pos19a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(22).ToString, fontAlign, XBrushes.Black, pos19a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos20 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(23).ToString, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                        pos20 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                        pos20 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString(umtas, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)

                        Dim pos20a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(23).ToString, fontAlign, XBrushes.Black, pos20a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos21 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(24).ToString, fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                        pos21 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                        pos21 = New Point(posLeft + 420, posTop + 30)
                        gfx.DrawString("%", fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)

                        Dim pos21a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(24).ToString, fontAlign, XBrushes.Black, pos21a, XStringFormats.TopLeft)
                        posTop += 28
                        Dim pos22 As New Point(posLeft, posTop + 30)
                        gfx.DrawString(StampaRow(25).ToString, fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                        pos22 = New Point(posLeft + 380, posTop + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                        pos22 = New Point(posLeft + 420, posTop + 30)
                        ' Pass is the last row both branches put on page 1 before their paths
                        ' split.
                        gfx.DrawString("kW", fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)

                        Dim pos22a As New Point(posLeft, posTop + 30 + 12)
                        gfx.DrawString(Stampa2Row(25).ToString, fontAlign, XBrushes.Black, pos22a, XStringFormats.TopLeft)
                        posTop += 28

                        ' Where page 1 ends depends on the type. With the six ElemGen(1) rows,
                        ' page 1 ends with the Pass row at y 742 (caption at 754). Otherwise rows
                        ' 26 to 31 still fit on page 1 and the last caption lands at 782. In both
                        ' cases page 1 stays above the footer at the bottom.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            ' Each extra page needs its own XGraphics and its own footer; gfx
                            ' keeps drawing on page 1 only.
                            Dim page2 As PdfPage = doc.AddPage
                            ' FromPdfPage binds gfx2 to page2 only; anything still drawn through
                            ' gfx after this point lands on page 1.
                            Dim gfx2 As XGraphics = XGraphics.FromPdfPage(page2)
                            ' [rem] is overwritten with page 2's rectangle. Page 1's footer was
                            ' already drawn, so reusing the variable leaves it unchanged.
                            [rem] = page2.MediaBox.ToXRect()
                            [rem].Inflate(0, -10)
                            ' The footer uses the same text and string format as on page 1, so
                            ' both pages carry an identical footer.
                            gfx2.DrawString(String.Format("{0}", programma), fontString, XBrushes.Black, [rem], stringFormat)

                            ' posLeft is set to 32 again although it already holds 32, so this
                            ' page's block does not depend on the earlier one.
                            posLeft = 32
                            ' posTop 38 puts the first row of the new page at y 68, well below the
                            ' top edge, since page 2 has no logo or header.
                            posTop = 38
                            ' Rows 26 to 35 are drawn at y 68, 96, 124 and onward to 320, each
                            ' caption 12 pt lower.
                            Dim pos23 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(26).ToString, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                            pos23 = New Point(posLeft + 380, posTop + 30)
                            ' This is the same Conv_Btu scaling as in the UK layout; only the
                            ' position and the added caption differ.
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                            pos23 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)

                            Dim pos23a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(26).ToString, fontAlign, XBrushes.Black, pos23a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos24 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(27).ToString, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                            pos24 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                            pos24 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)

                            Dim pos24a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(27).ToString, fontAlign, XBrushes.Black, pos24a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos25 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(28).ToString, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                            pos25 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                            pos25 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)

                            Dim pos25a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(28).ToString, fontAlign, XBrushes.Black, pos25a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos26 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(29).ToString, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                            pos26 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"), fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                            pos26 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)

                            Dim pos26a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(29).ToString, fontAlign, XBrushes.Black, pos26a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos27 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(30).ToString, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                            pos27 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"), fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                            pos27 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)

                            Dim pos27a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(30).ToString, fontAlign, XBrushes.Black, pos27a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos28 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(31).ToString, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                            pos28 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"), fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                            pos28 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)

                            Dim pos28a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(31).ToString, fontAlign, XBrushes.Black, pos28a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos29 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(32).ToString, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                            pos29 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                            pos29 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMTotal, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)

                            Dim pos29a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(32).ToString, fontAlign, XBrushes.Black, pos29a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos30 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(33).ToString, fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                            pos30 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                            pos30 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("%", fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)

                            Dim pos30a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(33).ToString, fontAlign, XBrushes.Black, pos30a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos31 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(34).ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                            pos31 = New Point(posLeft + 380, posTop + 30)
                            ' Refrigerante is drawn on page 2 at y 292 without padding, so it
                            ' starts at x 412.
                            gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                            pos31 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("", fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)

                            Dim pos31a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(34).ToString, fontAlign, XBrushes.Black, pos31a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos32 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(35).ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                            pos32 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                            pos32 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("", fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)

                            Dim pos32a As New Point(posLeft, posTop + 30 + 12)
                            ' The supply caption at y 332 is the last data text on page 2 in this
                            ' branch.
                            gfx2.DrawString(Stampa2Row(35).ToString, fontAlign, XBrushes.Black, pos32a, XStringFormats.TopLeft)
                            ' After the ten rows on this page, posTop is 38 + 9 × 28 = 290. Adding
                            ' 440 moves it to 730, so the filter heading is drawn at 760 and the
                            ' filter line at 775.
                            posTop += 440
                            If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then posTop += 150


                            'controllo della disponibilità dei filtri
                            If filtri = True Then
                                ' Same lookup as at the top of the loop; the model normalization
                                ' must stay identical in every copy for the first row to match the
                                ' one that enabled filtri.
                                Dim conn As New System.Data.OleDb.OleDbConnection
                                ' This uses the same setting and query as the first lookup, so it
                                ' reads the table that decided filtri.
                                conn.ConnectionString = My.Settings.newFiltriConnectionString
                                conn.Open()
                                Dim dt = New DataTable
                                If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                                    Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                                    Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                    Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                    dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                                    dataAdapter.Fill(dt)
                                    conn.Close()
                                Else
                                    Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                    Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                    dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                                    dataAdapter.Fill(dt)
                                    conn.Close()
                                End If

                                Dim pos38 As New Point(posLeft, posTop + 30)
                                ' The heading is drawn through gfx2, so in this branch the filter
                                ' recommendation appears at the bottom of page 2, not on page 1.
                                gfx2.DrawString("Recommended filter:", fontAlign2, XBrushes.Black, pos38, XStringFormats.TopLeft)
                                posTop += 15


                                'PDF
                                Dim pos39 As New Point(posLeft, posTop + 30)
                                ' Columns 2 to 5 are read by ordinal position. ToString on a
                                ' DBNull value gives an empty string, so an empty column leaves a
                                ' blank after its label instead of failing.
                                gfx2.DrawString("Pre-filter: " & dt.Rows(0).Item(2).ToString & " Air connec. : " & dt.Rows(0).Item(3).ToString & ", Post-filter: " & dt.Rows(0).Item(4).ToString & " Air connec. : " & dt.Rows(0).Item(5).ToString, fontAlign2, XBrushes.Black, pos39, XStringFormats.TopLeft)

                            End If
                        Else
                            ' Types other than ElemGen(1) keep rows 26 to 31 on page 1. posTop is
                            ' 600 at this point, so the last of them, UUE, is drawn at 770 with
                            ' its caption at 782.
                            Dim pos23 As New Point(posLeft, posTop + 30)
                            ' Types other than ElemGen(1) put rows 26 to 31 on page 1, which then
                            ' carries twenty-one data rows: ten, the single row 21, four, and
                            ' these six.
                            gfx.DrawString(StampaRow(26).ToString, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                            pos23 = New Point(posLeft + 380, posTop + 30)
                            ' The QAA row on page 1 is at y 630 in this branch, with the same
                            ' Conv_Btu product as everywhere else.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                            pos23 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)

                            Dim pos23a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(26).ToString, fontAlign, XBrushes.Black, pos23a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos24 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(27).ToString, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                            pos24 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                            pos24 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)

                            Dim pos24a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(27).ToString, fontAlign, XBrushes.Black, pos24a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos25 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(28).ToString, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                            pos25 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                            pos25 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)

                            Dim pos25a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(28).ToString, fontAlign, XBrushes.Black, pos25a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos26 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(29).ToString, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                            pos26 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"), fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                            pos26 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)

                            Dim pos26a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(29).ToString, fontAlign, XBrushes.Black, pos26a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos27 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(30).ToString, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                            pos27 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"), fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                            pos27 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)

                            Dim pos27a As New Point(posLeft, posTop + 30 + 12)
                            gfx.DrawString(Stampa2Row(30).ToString, fontAlign, XBrushes.Black, pos27a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos28 As New Point(posLeft, posTop + 30)
                            gfx.DrawString(StampaRow(31).ToString, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                            pos28 = New Point(posLeft + 380, posTop + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"), fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                            pos28 = New Point(posLeft + 420, posTop + 30)
                            gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)

                            Dim pos28a As New Point(posLeft, posTop + 30 + 12)
                            ' The UUE caption at y 782 is the lowest text on page 1 apart from the
                            ' footer.
                            gfx.DrawString(Stampa2Row(31).ToString, fontAlign, XBrushes.Black, pos28a, XStringFormats.TopLeft)
                            ' There is no posTop step after UUE because the layout restarts on the
                            ' new page; rows 32 to 35 follow there.
                            Dim page2 As PdfPage = doc.AddPage
                            ' gfx2 draws rows 32 to 35 and the filter lines on this page; gfx is
                            ' not used again for this dryer.
                            Dim gfx2 As XGraphics = XGraphics.FromPdfPage(page2)
                            [rem] = page2.MediaBox.ToXRect()
                            [rem].Inflate(0, -10)
                            gfx2.DrawString(String.Format("{0}", programma), fontString, XBrushes.Black, [rem], stringFormat)

                            posLeft = 32
                            posTop = 38
                            ' Rows 32 to 35 are drawn at y 68, 96, 124 and 152.
                            Dim pos29 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(32).ToString, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                            pos29 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                            pos29 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString(UMTotal, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)

                            Dim pos29a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(32).ToString, fontAlign, XBrushes.Black, pos29a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos30 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(33).ToString, fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                            pos30 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                            pos30 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("%", fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)

                            Dim pos30a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(33).ToString, fontAlign, XBrushes.Black, pos30a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos31 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(34).ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                            pos31 = New Point(posLeft + 380, posTop + 30)
                            ' Refrigerante is at y 124 here, again with no padding.
                            gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                            pos31 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("", fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)

                            Dim pos31a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(34).ToString, fontAlign, XBrushes.Black, pos31a, XStringFormats.TopLeft)
                            posTop += 28
                            Dim pos32 As New Point(posLeft, posTop + 30)
                            gfx2.DrawString(StampaRow(35).ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                            pos32 = New Point(posLeft + 380, posTop + 30)
                            gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                            pos32 = New Point(posLeft + 420, posTop + 30)
                            gfx2.DrawString("", fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)

                            Dim pos32a As New Point(posLeft, posTop + 30 + 12)
                            gfx2.DrawString(Stampa2Row(35).ToString, fontAlign, XBrushes.Black, pos32a, XStringFormats.TopLeft)
                            ' With only four rows on page 2, posTop is 38 + 3 × 28 = 122 here.
                            ' This makes it 562, or 712 after the extra 150 for ElemGen(0), which
                            ' puts the filter heading at 742 and the filter line at 757.
                            posTop += 440
                            If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then posTop += 150


                            'controllo della disponibilità dei filtri
                            If filtri = True Then
                                ' Same lookup again; keep it in step with the copy at the top of
                                ' the loop.
                                Dim conn As New System.Data.OleDb.OleDbConnection
                                ' This is another copy of the same lookup, reading the setting
                                ' used at the top of the loop.
                                conn.ConnectionString = My.Settings.newFiltriConnectionString
                                conn.Open()
                                Dim dt = New DataTable
                                If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                                    Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                                    Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                    Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                    dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                                    dataAdapter.Fill(dt)
                                    conn.Close()
                                Else
                                    Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                                    Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                                    dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                                    dataAdapter.Fill(dt)
                                    conn.Close()
                                End If

                                ' In this branch the filter lines sit under the four page-2 rows:
                                ' the heading at y 592 and the filter line at 607, or 742 and 757
                                ' once the ElemGen(0) offset is added.
                                Dim pos38 As New Point(posLeft, posTop + 30)
                                gfx2.DrawString("Recommended filter:", fontAlign2, XBrushes.Black, pos38, XStringFormats.TopLeft)
                                posTop += 15


                                'PDF
                                Dim pos39 As New Point(posLeft, posTop + 30)
                                ' Like every other copy, this line reads columns 2 to 5 by
                                ' ordinal, so the column order of Filtri must match all of them.
                                gfx2.DrawString("Pre-filter: " & dt.Rows(0).Item(2).ToString & " Air connec. : " & dt.Rows(0).Item(3).ToString & ", Post-filter: " & dt.Rows(0).Item(4).ToString & " Air connec. : " & dt.Rows(0).Item(5).ToString, fontAlign2, XBrushes.Black, pos39, XStringFormats.TopLeft)

                            End If
                        End If
                End Select
            Else
                ' This layout has the same geometry as the captioned layout above, but each label
                ' comes from Stampa2Lang; language is not consulted on this path.
                posLeft = 32
                ' This branch also starts at posTop 165 and uses the 28-pt pitch, so every y
                ' position matches the captioned layout row for row.
                posTop = 165
                Dim pos4 As New Point(posLeft, posTop + 20)
                ' The title still comes from StampaRow(4), and the header above uses StampaRow(0)
                ' to (3), so StampaRow must be filled even when optNO is unchecked.
                gfx.DrawString(StampaRow(4).ToString, fontTitle, XBrushes.Black, pos4, XStringFormats.TopLeft)
                posTop += 15
                ' From index 5 onward the label text comes from Stampa2Lang, while values, units
                ' and captions are produced exactly as in the captioned layout.
                Dim pos2 As New Point(posLeft, posTop + 30)
                ' Stampa2Lang supplies the label and Stampa2Row the caption for the same index, so
                ' both arrays must stay aligned index by index.
                gfx.DrawString(Stampa2Lang(5).ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                pos2 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)
                pos2 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos2, XStringFormats.TopLeft)

                Dim pos2a As New Point(posLeft, posTop + 30 + 12)
                ' The caption comes from Stampa2Row as before, so on this path both text lines of
                ' each row come from the Stampa2 arrays.
                gfx.DrawString(Stampa2Row(5).ToString, fontAlign, XBrushes.Black, pos2a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos3 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(6).ToString, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                pos3 = New Point(posLeft + 380, posTop + 30)
                ' Dp_reale is printed with its raw ToString on this path too, so its decimals
                ' depend on the stored value.
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)
                pos3 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos3, XStringFormats.TopLeft)

                Dim pos3a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(6).ToString, fontAlign, XBrushes.Black, pos3a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos5 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(7).ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                pos5 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)
                pos5 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umpor, fontTitle2, XBrushes.Black, pos5, XStringFormats.TopLeft)

                Dim pos5a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(7).ToString, fontAlign, XBrushes.Black, pos5a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos6 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(8).ToString, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                pos6 = New Point(posLeft + 380, posTop + 30)
                ' PRS keeps its two-decimal format and the umpr unit; only the label array changes
                ' on this path.
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)
                pos6 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umpr, fontTitle2, XBrushes.Black, pos6, XStringFormats.TopLeft)

                Dim pos6a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(8).ToString, fontAlign, XBrushes.Black, pos6a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos7 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(9).ToString, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                pos7 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)
                pos7 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos7, XStringFormats.TopLeft)

                Dim pos7a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(9).ToString, fontAlign, XBrushes.Black, pos7a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos8 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(10).ToString, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                pos8 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)
                pos8 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos8, XStringFormats.TopLeft)

                Dim pos8a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(10).ToString, fontAlign, XBrushes.Black, pos8a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos9 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(11).ToString, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                pos9 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)
                pos9 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umdwp, fontTitle2, XBrushes.Black, pos9, XStringFormats.TopLeft)

                Dim pos9a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(11).ToString, fontAlign, XBrushes.Black, pos9a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos10 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(12).ToString, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                pos10 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)
                pos10 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umting, fontTitle2, XBrushes.Black, pos10, XStringFormats.TopLeft)

                Dim pos10a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(12).ToString, fontAlign, XBrushes.Black, pos10a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos11 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(13).ToString, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                pos11 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)
                pos11 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos11, XStringFormats.TopLeft)

                Dim pos11a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(13).ToString, fontAlign, XBrushes.Black, pos11a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos12 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(14).ToString, fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                pos12 = New Point(posLeft + 380, posTop + 30)
                ' The TypeRaff value is printed as stored, while the test below upper-cases it
                ' before comparing with ElemGen(1).
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString(), fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)
                pos12 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString("", fontTitle2, XBrushes.Black, pos12, XStringFormats.TopLeft)

                Dim pos12a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(14).ToString, fontAlign, XBrushes.Black, pos12a, XStringFormats.TopLeft)
                posTop += 28
                ' The ElemGen(1) test chooses between the six-row block and the single row 21, and
                ' a later copy of the same test decides where the page break falls.
                If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                    Dim pos13 As New Point(posLeft, posTop + 30)
                    ' The Stampa2Lang indices follow the same order, 15, 16, 20, 17, 18, 19, as
                    ' the StampaRow labels in the other layouts.
                    gfx.DrawString(Stampa2Lang(15).ToString, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                    pos13 = New Point(posLeft + 380, posTop + 30)
                    ' As in the other layouts, the pad is measured on the one-decimal text while
                    ' the raw ToString is drawn; a stored 30.5 gives six spaces before "30.5".
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)
                    pos13 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos13, XStringFormats.TopLeft)

                    Dim pos13a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(15).ToString, fontAlign, XBrushes.Black, pos13a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos14 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(16).ToString, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                    pos14 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)
                    pos14 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(ucondtemp, fontTitle2, XBrushes.Black, pos14, XStringFormats.TopLeft)

                    Dim pos14a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(16).ToString, fontAlign, XBrushes.Black, pos14a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos15 As New Point(posLeft, posTop + 30)
                    ' Stampa2Lang(20) labels TempCond, which is printed third in the block.
                    gfx.DrawString(Stampa2Lang(20).ToString, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                    pos15 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)
                    pos15 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(umtc, fontTitle2, XBrushes.Black, pos15, XStringFormats.TopLeft)

                    Dim pos15a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(20).ToString, fontAlign, XBrushes.Black, pos15a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos16 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(17).ToString, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                    pos16 = New Point(posLeft + 380, posTop + 30)
                    ' The water flow is again the Conv_Galmin product with three decimals,
                    ' computed once for the pad length and once for the text.
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString(), fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)
                    pos16 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMCondwater, fontTitle2, XBrushes.Black, pos16, XStringFormats.TopLeft)

                    Dim pos16a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(17).ToString, fontAlign, XBrushes.Black, pos16a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos17 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(18).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                    pos17 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                    pos17 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(Udeltapi, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)

                    Dim pos17a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(18).ToString, fontAlign, XBrushes.Black, pos17a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos18 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(19).ToString, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                    pos18 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString(), fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)
                    pos18 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(umff, fontTitle2, XBrushes.Black, pos18, XStringFormats.TopLeft)

                    Dim pos18a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(19).ToString, fontAlign, XBrushes.Black, pos18a, XStringFormats.TopLeft)
                    posTop += 28
                Else
                    ' Single row with index 21 for types other than ElemGen(1), as in the other
                    ' layouts.
                    Dim pos17 As New Point(posLeft, posTop + 30)
                    ' Stampa2Lang(21) labels the single row, and as in the other layouts its unit
                    ' column stays empty.
                    gfx.DrawString(Stampa2Lang(21).ToString, fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                    pos17 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString(), fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)
                    pos17 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString("", fontTitle2, XBrushes.Black, pos17, XStringFormats.TopLeft)

                    Dim pos17a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(21).ToString, fontAlign, XBrushes.Black, pos17a, XStringFormats.TopLeft)
                    posTop += 28
                End If
                ' Rows 22 to 25 are shared by both branches and always stay on page 1.
                Dim pos19 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(22).ToString, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                pos19 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString())) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString(), fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)
                pos19 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umpras, fontTitle2, XBrushes.Black, pos19, XStringFormats.TopLeft)

                Dim pos19a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(22).ToString, fontAlign, XBrushes.Black, pos19a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos20 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(23).ToString, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                pos20 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)
                pos20 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString(umtas, fontTitle2, XBrushes.Black, pos20, XStringFormats.TopLeft)

                Dim pos20a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(23).ToString, fontAlign, XBrushes.Black, pos20a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos21 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(24).ToString, fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                pos21 = New Point(posLeft + 380, posTop + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)
                pos21 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString("%", fontTitle2, XBrushes.Black, pos21, XStringFormats.TopLeft)

                Dim pos21a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(24).ToString, fontAlign, XBrushes.Black, pos21a, XStringFormats.TopLeft)
                posTop += 28
                Dim pos22 As New Point(posLeft, posTop + 30)
                gfx.DrawString(Stampa2Lang(25).ToString, fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                pos22 = New Point(posLeft + 380, posTop + 30)
                ' Pass keeps its literal "kW" unit and two decimals and is the last row before the
                ' page split on this path.
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)
                pos22 = New Point(posLeft + 420, posTop + 30)
                gfx.DrawString("kW", fontTitle2, XBrushes.Black, pos22, XStringFormats.TopLeft)

                Dim pos22a As New Point(posLeft, posTop + 30 + 12)
                gfx.DrawString(Stampa2Row(25).ToString, fontAlign, XBrushes.Black, pos22a, XStringFormats.TopLeft)
                posTop += 28

                ' Same page split as the captioned layout: ElemGen(1) types move rows 26 to 35 to
                ' page 2, and other types move only rows 32 to 35.
                If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                    ' With ElemGen(1), all ten rows 26 to 35 move to a new page, because the
                    ' six-row block leaves no room for them below y 742 on page 1.
                    Dim page2 As PdfPage = doc.AddPage
                    Dim gfx2 As XGraphics = XGraphics.FromPdfPage(page2)
                    ' The footer rectangle is recomputed from page 2's own MediaBox and shrunk by
                    ' 10 pt at top and bottom, as for page 1.
                    [rem] = page2.MediaBox.ToXRect()
                    [rem].Inflate(0, -10)
                    gfx2.DrawString(String.Format("{0}", programma), fontString, XBrushes.Black, [rem], stringFormat)

                    posLeft = 32
                    ' posTop 38 puts the QAA row at y 68 and the supply row at y 320 on this page.
                    posTop = 38
                    Dim pos23 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(26).ToString, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                    pos23 = New Point(posLeft + 380, posTop + 30)
                    ' QAA is scaled by Conv_Btu with one decimal, exactly as in the other layouts.
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                    pos23 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)

                    Dim pos23a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(26).ToString, fontAlign, XBrushes.Black, pos23a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos24 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(27).ToString, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                    pos24 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                    pos24 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)

                    Dim pos24a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(27).ToString, fontAlign, XBrushes.Black, pos24a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos25 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(28).ToString, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                    pos25 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                    pos25 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)

                    Dim pos25a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(28).ToString, fontAlign, XBrushes.Black, pos25a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos26 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(29).ToString, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                    pos26 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"), fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                    pos26 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)

                    Dim pos26a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(29).ToString, fontAlign, XBrushes.Black, pos26a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos27 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(30).ToString, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                    pos27 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"), fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                    pos27 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)

                    Dim pos27a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(30).ToString, fontAlign, XBrushes.Black, pos27a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos28 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(31).ToString, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                    pos28 = New Point(posLeft + 380, posTop + 30)
                    ' UUE keeps three decimals after the Conv_Oz multiplication, as in every
                    ' layout.
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"), fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                    pos28 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMCond, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)

                    Dim pos28a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(31).ToString, fontAlign, XBrushes.Black, pos28a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos29 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(32).ToString, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                    pos29 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                    pos29 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMTotal, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)

                    Dim pos29a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(32).ToString, fontAlign, XBrushes.Black, pos29a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos30 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(33).ToString, fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                    pos30 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                    pos30 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("%", fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)

                    Dim pos30a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(33).ToString, fontAlign, XBrushes.Black, pos30a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos31 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(34).ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                    pos31 = New Point(posLeft + 380, posTop + 30)
                    ' Refrigerante is drawn unpadded from x 412 on page 2.
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                    pos31 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("", fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)

                    Dim pos31a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(34).ToString, fontAlign, XBrushes.Black, pos31a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos32 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(35).ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                    pos32 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                    pos32 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("", fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)

                    Dim pos32a As New Point(posLeft, posTop + 30 + 12)
                    ' The supply caption at y 332 is the lowest data text on this page.
                    gfx2.DrawString(Stampa2Row(35).ToString, fontAlign, XBrushes.Black, pos32a, XStringFormats.TopLeft)
                    ' As in the captioned layout, 290 + 440 = 730 before the filter heading.
                    posTop += 440

                    If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then posTop += 150


                    'controllo della disponibilità dei filtri
                    If filtri = True Then
                        ' Same lookup again; keep it in step with the copy at the top of the loop.
                        Dim conn As New System.Data.OleDb.OleDbConnection
                        ' This lookup reads the same setting as the first lookup of the pass, so
                        ' the first row it returns should match the one that enabled filtri.
                        conn.ConnectionString = My.Settings.newFiltriConnectionString
                        conn.Open()
                        Dim dt = New DataTable
                        If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                            Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                            Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                            dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                            dataAdapter.Fill(dt)
                            conn.Close()
                        Else
                            Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                            dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                            dataAdapter.Fill(dt)
                            conn.Close()
                        End If

                        Dim pos38 As New Point(posLeft, posTop + 30)
                        ' The heading is drawn through gfx2 at y 760, and the filter line follows
                        ' at 775.
                        gfx2.DrawString("Recommended filter:", fontAlign2, XBrushes.Black, pos38, XStringFormats.TopLeft)
                        posTop += 15


                        'PDF
                        Dim pos39 As New Point(posLeft, posTop + 30)
                        ' Columns 2 to 5 are read by ordinal, as in every copy, so the order of
                        ' Filtri's columns must stay fixed.
                        gfx2.DrawString("Pre-filter: " & dt.Rows(0).Item(2).ToString & " Air connec. : " & dt.Rows(0).Item(3).ToString & ", Post-filter: " & dt.Rows(0).Item(4).ToString & " Air connec. : " & dt.Rows(0).Item(5).ToString, fontAlign2, XBrushes.Black, pos39, XStringFormats.TopLeft)

                    End If
                Else
                    ' For types other than ElemGen(1), rows 26 to 31 stay on page 1 with
                    ' Stampa2Lang labels, at y 630 up to 770.
                    Dim pos23 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(26).ToString, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                    pos23 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)
                    pos23 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos23, XStringFormats.TopLeft)

                    Dim pos23a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(26).ToString, fontAlign, XBrushes.Black, pos23a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos24 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(27).ToString, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                    pos24 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)
                    pos24 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos24, XStringFormats.TopLeft)

                    Dim pos24a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(27).ToString, fontAlign, XBrushes.Black, pos24a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos25 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(28).ToString, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                    pos25 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity * Conv_Btu, "0.0"), fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)
                    pos25 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMHeat, fontTitle2, XBrushes.Black, pos25, XStringFormats.TopLeft)

                    Dim pos25a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(28).ToString, fontAlign, XBrushes.Black, pos25a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos26 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(29).ToString, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                    pos26 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP * Conv_Oz, "0.0"), fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)
                    pos26 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos26, XStringFormats.TopLeft)

                    Dim pos26a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(29).ToString, fontAlign, XBrushes.Black, pos26a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos27 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(30).ToString, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                    pos27 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID * Conv_Oz, "0.00"), fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)
                    pos27 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos27, XStringFormats.TopLeft)

                    Dim pos27a As New Point(posLeft, posTop + 30 + 12)
                    gfx.DrawString(Stampa2Row(30).ToString, fontAlign, XBrushes.Black, pos27a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos28 As New Point(posLeft, posTop + 30)
                    gfx.DrawString(Stampa2Lang(31).ToString, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                    pos28 = New Point(posLeft + 380, posTop + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE * Conv_Oz, "0.000"), fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)
                    pos28 = New Point(posLeft + 420, posTop + 30)
                    gfx.DrawString(UMCond, fontTitle2, XBrushes.Black, pos28, XStringFormats.TopLeft)

                    Dim pos28a As New Point(posLeft, posTop + 30 + 12)
                    ' The UUE caption at y 782 is the last text on page 1 before the break.
                    gfx.DrawString(Stampa2Row(31).ToString, fontAlign, XBrushes.Black, pos28a, XStringFormats.TopLeft)
                    ' Page break after UUE, again without a posTop step; rows 32 to 35 start at y
                    ' 68 on the new page.
                    Dim page2 As PdfPage = doc.AddPage
                    ' gfx2 is bound to the new page, which receives rows 32 to 35 and the filter
                    ' lines.
                    Dim gfx2 As XGraphics = XGraphics.FromPdfPage(page2)
                    [rem] = page2.MediaBox.ToXRect()
                    [rem].Inflate(0, -10)
                    ' The same footer is repeated on page 2.
                    gfx2.DrawString(String.Format("{0}", programma), fontString, XBrushes.Black, [rem], stringFormat)

                    posLeft = 32
                    ' The TOTCOND row lands at y 68, at the top of page 2.
                    posTop = 38
                    Dim pos29 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(32).ToString, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                    pos29 = New Point(posLeft + 380, posTop + 30)
                    ' TOTCOND is scaled by both Conv_Galhr and Conv_Lth and printed with one
                    ' decimal, as in the other layouts.
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)
                    pos29 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString(UMTotal, fontTitle2, XBrushes.Black, pos29, XStringFormats.TopLeft)

                    Dim pos29a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(32).ToString, fontAlign, XBrushes.Black, pos29a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos30 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(33).ToString, fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                    pos30 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)
                    pos30 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("%", fontTitle2, XBrushes.Black, pos30, XStringFormats.TopLeft)

                    Dim pos30a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(33).ToString, fontAlign, XBrushes.Black, pos30a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos31 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(34).ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                    pos31 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)
                    pos31 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("", fontTitle2, XBrushes.Black, pos31, XStringFormats.TopLeft)

                    Dim pos31a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(34).ToString, fontAlign, XBrushes.Black, pos31a, XStringFormats.TopLeft)
                    posTop += 28
                    Dim pos32 As New Point(posLeft, posTop + 30)
                    gfx2.DrawString(Stampa2Lang(35).ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                    pos32 = New Point(posLeft + 380, posTop + 30)
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)
                    pos32 = New Point(posLeft + 420, posTop + 30)
                    gfx2.DrawString("", fontTitle2, XBrushes.Black, pos32, XStringFormats.TopLeft)

                    Dim pos32a As New Point(posLeft, posTop + 30 + 12)
                    gfx2.DrawString(Stampa2Row(35).ToString, fontAlign, XBrushes.Black, pos32a, XStringFormats.TopLeft)
                    ' With four rows on this page posTop is 122 here, so adding 440 gives 562. The
                    ' filter heading then sits at y 592, or at 742 once the ElemGen(0) offset of
                    ' 150 is added.
                    posTop += 440
                    If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then posTop += 150


                    'controllo della disponibilità dei filtri
                    If filtri = True Then
                        ' Same lookup again; keep it in step with the copy at the top of the loop.
                        Dim conn As New System.Data.OleDb.OleDbConnection
                        ' This lookup uses the same connection setting as the first lookup of the
                        ' pass.
                        conn.ConnectionString = My.Settings.newFiltriConnectionString
                        conn.Open()
                        Dim dt = New DataTable
                        If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then 'filtri compresi solo se ci sono all'interno dei listini dei filtri
                            Dim modT = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")
                            Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                            dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", modT.Replace(" ", "").Trim())
                            dataAdapter.Fill(dt)
                            conn.Close()
                        Else
                            Dim query As String = "SELECT * FROM Filtri where Modello= ?"
                            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(query, conn)
                            dataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))
                            dataAdapter.Fill(dt)
                            conn.Close()
                        End If

                        Dim pos38 As New Point(posLeft, posTop + 30)
                        ' The filter heading is drawn on page 2 through gfx2, below the four
                        ' remaining rows.
                        gfx2.DrawString("Recommended filter:", fontAlign2, XBrushes.Black, pos38, XStringFormats.TopLeft)
                        posTop += 15


                        'PDF
                        Dim pos39 As New Point(posLeft, posTop + 30)
                        ' Only the first matching row is printed; its columns 2 to 5 are read by
                        ' ordinal position.
                        gfx2.DrawString("Pre-filter: " & dt.Rows(0).Item(2).ToString & " Air connec. : " & dt.Rows(0).Item(3).ToString & ", Post-filter: " & dt.Rows(0).Item(4).ToString & " Air connec. : " & dt.Rows(0).Item(5).ToString, fontAlign2, XBrushes.Black, pos39, XStringFormats.TopLeft)

                    End If
                End If

            End If


            ' The file name is the model exactly as stored plus ".pdf". It is a relative path, so
            ' the file goes to the process's current directory; e.g. model "AB 12W" gives "AB
            ' 12W.pdf". Two queued dryers with the same model produce the same name and hit the
            ' overwrite prompt.
            Dim nomefile As String = MyListOfDryerTable(PrintingFields(0) - 2).Modello.ToString & ".pdf"

            ' An existing file is replaced only after the user agrees. Answering No skips both
            ' saving and opening, but the loop still moves on to the next dryer.
            If System.IO.File.Exists(nomefile) Then
                ' msgSovr is shown with an empty caption, and only Yes replaces the existing file.
                Dim result As DialogResult = MessageBox.Show(msgSovr, "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' File.Delete throws an IOException when another program still has the file
                    ' open, such as a viewer showing the previous sheet, and that exception ends
                    ' creaPDF before the save.
                    System.IO.File.Delete(nomefile)
                    ' Save writes every page added for this dryer, one or two, into nomefile.
                    doc.Save(nomefile)
                    ' Process.Start on a .pdf path opens the file with whatever program the
                    ' Windows shell associates with .pdf.
                    ApriPdf(nomefile)
                End If
            Else
                ' When no file of that name exists yet, the sheet is saved and opened without any
                ' prompt.
                doc.Save(nomefile)
                ApriPdf(nomefile)
            End If

            ' The dryer just printed is removed from the head of the list before the question is
            ' asked, so Continue Do picks up the next entry. This happens even when the overwrite
            ' prompt was refused and nothing was saved.
            PrintingFields.RemoveAt(0)
            ' Count is read after RemoveAt, so the question appears only when another dryer is
            ' waiting; after the last one the form closes without asking.
            If PrintingFields.Count > 0 Then
                ' contPrint is the question text. Yes goes on to the next queued dryer; No closes
                ' the form and leaves the remaining entries in PrintingFields.
                Dim resultPrint As DialogResult = MessageBox.Show(contPrint, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resultPrint = Windows.Forms.DialogResult.Yes Then
                    ' Jumps back to the top of the Do block and skips the Exit Do below; this is
                    ' the only path that processes another dryer.
                    Continue Do
                Else
                    ' Close does not stop this method; control still falls through to Exit Do.
                    Me.Close()
                End If

            Else
                ' With the queue empty the form is closed, and the Exit Do that follows ends the
                ' loop.
                Me.Close()
            End If
            ' Reached after either Close call and ends the loop; a new pass starts only through
            ' Continue Do.
            Exit Do
        Loop

    End Sub
End Class
