' Builds a results grid in which each dryer selection adds one column, and handles clicks,
' painting and option changes on that grid. GeneraOutput appends a column for
' ESSICCATORE_SELEZIONATO and writes fixed rows 0 to 29 into it. Columns 0 and 1 are skipped by
' every handler, and dryer column n is read back from MyListOfDryerTable(n - 2). The list must
' therefore stay in the same order as the appended columns. A click on row 0 or row 29 passes to
' DataGridView1_ButtonClick, which copies that dryer into ESModel and opens a dialog.
Imports System.Data.OleDb

Imports System.Math
Imports pdfDoc = PdfSharp.Pdf.PdfDocument
Imports pdfPage = PdfSharp.Pdf.PdfPage
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

#Region "Griglia"

    ''' <summary>
    ''' Every write goes to Columns.Count - 1, the column just added, and row 29 is the highest
    ''' index used. The grid must already have at least 30 rows, and this must run once per dryer in
    ''' list order.
    ''' </summary>
    Sub GeneraOutput()

        '-------------------------
        dataResult.Columns.Add("Column" & dataResult.Columns.Count, ESSICCATORE_SELEZIONATO.Modello + IIf(ESSICCATORE_SELEZIONATO._energySavingVar, "-ES", ""))
        ' Any model name containing "W" sets TipoGriglia to 2, which later unhides the water rows
        ' 19 to 22.
        If ESSICCATORE_SELEZIONATO.Modello.Contains("W") Then
            TipoGriglia = 2
        Else
            TipoGriglia = 1
        End If
        dataResult.Columns(dataResult.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dataResult.Columns(dataResult.Columns.Count - 1).DefaultCellStyle.Font = New Font("Arial", 9)
        dataResult.Columns(dataResult.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        '-------------------------

        If (ESSICCATORE_SELEZIONATO.GammaDryer = "PST" And ESSICCATORE_SELEZIONATO.Indice >= 115) Or (ESSICCATORE_SELEZIONATO.GammaDryer = "SPL" And ESSICCATORE_SELEZIONATO._energySavingVar) Then
            ' Replacing the text cell with an image cell leaves its Value as Nothing instead of "
            ' - ". The click handler uses that difference to let row 0 open the energy-saving
            ' dialog, while CellPainting draws the icon.
            dataResult.Rows(0).Cells(dataResult.Columns.Count - 1) = New DataGridViewImageCell
        Else
            dataResult.Rows(0).Cells(dataResult.Columns.Count - 1).Value = " - "
        End If

        ' Both branches show the flow to two decimals, so 12.5 displays as "12.50".
        If flussoaria = 2 Then
            dataResult.Rows(1).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.FlowRichiesto * 100 / 100, "0.00")
        Else
            dataResult.Rows(1).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.FlowRichiesto * 10 / 10, "0.00")
        End If
        ' A zero requested flow overrides the formatted "0.00" with "-".
        If ESSICCATORE_SELEZIONATO.FlowRichiesto = 0 Then dataResult.Rows(1).Cells(dataResult.Columns.Count - 1).Value = "-"
        ' IIf evaluates both branches, and only a positive Dp_reale is shown, unformatted.
        dataResult.Rows(2).Cells(dataResult.Columns.Count - 1).Value = IIf(ESSICCATORE_SELEZIONATO.Dp_reale > 0, ESSICCATORE_SELEZIONATO.Dp_reale, "-")

        If flussoaria = 2 Then
            dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.FlowCalcolato * 100 / 100, "0.00")
        Else
            ' The test is true only for the exact set DWP 3, PRS 7, TING 35, cooling fluid 25 and
            ' range SPL.
            Dim nominale As Boolean = False
            With ESSICCATORE_SELEZIONATO
                nominale = .DWP = 3 And .PRS = 7 And .TING = 35 And .TempFluidRaffrCond = 25 And .GammaDryer = "SPL"
            End With
            If nominale Then
                ' Under those conditions the calculated flow is rounded to a whole number first,
                ' so 41.6 shows "42.00". Math.Round rounds halves to even, so 42.5 also shows
                ' "42.00".
                dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format(Math.Round(ESSICCATORE_SELEZIONATO.FlowCalcolato, 0) * 10 / 10, "0.00")
            Else
                dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.FlowCalcolato * 10 / 10, "0.00")
            End If
        End If
        dataResult.Rows(4).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.PRS, "0.00")
        dataResult.Rows(5).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.TING, "0.00")
        dataResult.Rows(6).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.T_Ingr_Evap_m, "0.00")
        dataResult.Rows(7).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.DWP, "0.00")
        dataResult.Rows(8).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.T_Uscita_Dryer_m, "0.00")
        dataResult.Rows(9).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.dp_m, "0.00")
        dataResult.Rows(10).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.TypeRaff
        dataResult.Rows(11).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.TempFluidRaffrCond, "0.00")
        dataResult.Rows(12).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.Pass, "0.00")
        ' Conv_Btu scales the required condenser capacity into the chosen unit before formatting.
        dataResult.Rows(13).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.ReqCondCapacity * Conv_Btu, "0.00")

        ' With Conv_Oz equal to 1 the three values get two decimals, otherwise three, so 0.1234
        ' shows "0.12" or "0.123".
        If Conv_Oz = 1 Then
            dataResult.Rows(14).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UASP * 10000 * Conv_Oz / 10000, "###0.00")
            dataResult.Rows(15).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UID * 10000 * Conv_Oz / 10000, "###0.00")
            dataResult.Rows(16).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UUE * 10000 * Conv_Oz / 10000, "###0.00")
        Else
            dataResult.Rows(14).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UASP * 10000 * Conv_Oz / 10000, "###0.000")
            dataResult.Rows(15).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UID * 10000 * Conv_Oz / 10000, "###0.000")
            dataResult.Rows(16).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.UUE * 10000 * Conv_Oz / 10000, "###0.000")
        End If
        dataResult.Rows(17).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.UmRelOut
        ' CLng rounds the scaled value to one decimal before formatting, halves going to even.
        ' With both factors 1 and TOTCOND 2.34, CLng(23.4) = 23, which shows "2.30".
        dataResult.Rows(18).Cells(dataResult.Columns.Count - 1).Value = Format((CLng(ESSICCATORE_SELEZIONATO.TOTCOND * 10 * Conv_Galhr * Conv_Lth) / 10), "###0.00")

        ' AIR = 0 fills the water flow, pressure drop, temperature and coefficient rows. Any other
        ' value marks the first three "NOT USED" and writes 0 to the coefficient.
        If AIR = 0 Then
            dataResult.Rows(19).Cells(dataResult.Columns.Count - 1).Value = Format(ESSICCATORE_SELEZIONATO.WaterFlow * Conv_Galmin, "###0.00")
            dataResult.Rows(20).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.WaterPressureDrop
            dataResult.Rows(21).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.TempCond
            dataResult.Rows(22).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.CoeffSporc
        Else
            dataResult.Rows(19).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
            dataResult.Rows(20).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
            dataResult.Rows(21).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
            dataResult.Rows(22).Cells(dataResult.Columns.Count - 1).Value = 0
        End If

        ' Nothing here hides these rows again, so once a "W" model is added they stay visible for
        ' later columns.
        If TipoGriglia = 2 Then
            dataResult.Rows(19).Visible = True          'Water Flow
            dataResult.Rows(20).Visible = True          'PressureDrop
            dataResult.Rows(21).Visible = True          'Temperature Fluid
            dataResult.Rows(22).Visible = True          'Coefficient Sporc
        End If
        ' A negative ScartoPortata is shown as "-".
        dataResult.Rows(23).Cells(dataResult.Columns.Count - 1).Value = IIf(ESSICCATORE_SELEZIONATO.ScartoPortata >= 0, ESSICCATORE_SELEZIONATO.ScartoPortata, "-")
        dataResult.Rows(24).Cells(dataResult.Columns.Count - 1).Value = ESSICCATORE_SELEZIONATO.Alimentazione
        ' A typed comma is swapped for a point before parsing with the invariant culture.
        ' Non-numeric text raises an exception here, outside any Try.
        dataResult.Rows(25).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtTempAsp.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")
        dataResult.Rows(26).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtPressAsp.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")
        dataResult.Rows(27).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtUMREL.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")

        ' check is never set before the test, so the new tick box always starts unticked.
        Dim check As Boolean = False
        dataResult.Rows(28).Cells(dataResult.Columns.Count - 1) = New DataGridViewCheckBoxCell
        If check Then
            ' Only the new column's tick is written, so the ticks of earlier columns are kept.
            dataResult.Rows(28).Cells(dataResult.Columns.Count - 1).Value = True
        Else
            dataResult.Rows(28).Cells(dataResult.Columns.Count - 1).Value = False
        End If

        ' The "€" button cell makes row 29 clickable, and the click handler routes it to the cost
        ' comparison.
        dataResult.Rows(29).Cells(dataResult.Columns.Count - 1) = New DataGridViewButtonCell
        dataResult.Rows(29).Cells(dataResult.Columns.Count - 1).Value = "€"





        '-------------------------

        Try
            ' Any exception from auto-sizing is swallowed, and the column keeps its current width.
            dataResult.Columns(dataResult.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Catch ex As Exception

        End Try

    End Sub



    ''' <summary>
    ''' Clicks on the first two columns and on the header row are ignored.
    ''' </summary>
    Private Sub dataResult_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataResult.CellContentClick
        If e.ColumnIndex < 2 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub

        If e.RowIndex = 0 Then
            Dim scelta As String = " - "
            Try
                ' This reads the current cell rather than e's cell. For an image cell,
                ' CStr(Nothing) gives "", which differs from " - ", so the click goes on.
                scelta = CStr(dataResult.CurrentCell.Value)
            Catch ex As Exception

            End Try

            If scelta = " - " Then Exit Sub

            DataGridView1_ButtonClick(sender, e)
            Exit Sub
        End If


        ' Mono non solleva CurrentCellDirtyStateChanged al clic su una casella: la spunta si registra qui
        If e.RowIndex = 28 Then dataResult.CommitEdit(DataGridViewDataErrorContexts.Commit)

        ' Row 29 holds the "€" button, and it reaches the same routine as row 0.
        If e.RowIndex = 29 Then DataGridView1_ButtonClick(sender, e)


    End Sub

    ''' <summary>
    ''' The And operators do not short-circuit, so MyListOfDryerTable(e.ColumnIndex - 2) is read for
    ''' every body row of a dryer column. The list needs an entry for each such column, not only for
    ''' row 0.
    ''' </summary>
    Private Sub dataResult_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dataResult.CellPainting
        If e.ColumnIndex <= 1 Or e.RowIndex = -1 Then Exit Sub
        If e.RowIndex = 0 And MyListOfDryerTable(e.ColumnIndex - 2).GammaDryer = "PST" And MyListOfDryerTable(e.ColumnIndex - 2).Indice >= 115 Then
            ' The normal cell is painted first, then the icon is centred on top. For a cell 100
            ' wide and an icon 20 wide, the icon starts 40 pixels in from the cell's X.
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            My.Resources.Guadagno.MakeTransparent()
            e.Graphics.DrawImage(My.Resources.Guadagno, CInt(e.CellBounds.Width / 2 - My.Resources.Guadagno.Width / 2) + e.CellBounds.X, CInt(e.CellBounds.Height / 2 - My.Resources.Guadagno.Height / 2) + e.CellBounds.Y)
            ' Handled stops the grid from painting the cell again over the icon.
            e.Handled = True
        End If
        ' The "-ES" suffix is added to the header by GeneraOutput when the energy-saving flag is
        ' set. It is recovered here from the header's last three characters.
        Dim gamma As String = Microsoft.VisualBasic.Right(dataResult.Columns(e.ColumnIndex).HeaderText, 3)
        If e.RowIndex = 0 And MyListOfDryerTable(e.ColumnIndex - 2).GammaDryer = "SPL" And gamma = "-ES" Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            My.Resources.Guadagno.MakeTransparent()
            e.Graphics.DrawImage(My.Resources.Guadagno, CInt(e.CellBounds.Width / 2 - My.Resources.Guadagno.Width / 2) + e.CellBounds.X, CInt(e.CellBounds.Height / 2 - My.Resources.Guadagno.Height / 2) + e.CellBounds.Y)
            e.Handled = True
        End If

    End Sub

    Private Sub dataResult_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataResult.CellValueChanged
    End Sub

    ''' <summary>
    ''' Each edit is committed as soon as the cell turns dirty, so a tick box's new value is stored
    ''' without leaving the cell.
    ''' </summary>
    Private Sub dataResult_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataResult.CurrentCellDirtyStateChanged
        dataResult.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' Handling DataError with an empty body suppresses the grid's default error dialog.
    ''' </summary>
    Private Sub dataResult_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dataResult.DataError
    End Sub


    Private Sub optManuale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optManuale.CheckedChanged
        ' The guard stops a repeat run when manual mode is already active. Switching clears the
        ' results, enables Panel5 and reloads the model families.
        If automatico = 0 Then Exit Sub
        btnClear_Click(sender, e)
        automatico = 0
        Panel5.Enabled = True
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optAutomatico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAutomatico.CheckedChanged
        ' This mirrors the manual handler, but disables Panel5.
        If automatico = 1 Then Exit Sub
        btnClear_Click(sender, e)
        automatico = 1
        Panel5.Enabled = False
        AggiornaFamigliaModelli()

    End Sub

    Private Sub optR134a_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optR134a.CheckedChanged
        If R134 = 1 Then Exit Sub
        R407 = 0
        R134 = 1
        ' Setting these options may raise their own CheckedChanged handlers before the families
        ' are reloaded.
        optAria.Checked = True
        optSPL.Checked = True

        AggiornaFamigliaModelli()
    End Sub

    Private Sub optR407C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optR407C.CheckedChanged
        If R407 = 1 Then Exit Sub
        R407 = 1
        R134 = 0
        ' Choosing R407C forces the PST range.
        optPST.Checked = True

        AggiornaFamigliaModelli()
    End Sub

    Private Sub tsbtnDesel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDesel.Click
        ' The loop starts at column 2 so the two label columns are skipped. RefreshEdit redraws
        ' the cell being edited with its new value.
        For col As Integer = 2 To dataResult.Columns.Count - 1
            dataResult.Rows(28).Cells(col).Value = False
            dataResult.RefreshEdit()
        Next
    End Sub

    Private Sub tsbtnSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSel.Click
        ' This is the same loop as the deselect button, setting every dryer's tick to True.
        For col As Integer = 2 To dataResult.Columns.Count - 1
            dataResult.Rows(28).Cells(col).Value = True
            dataResult.RefreshEdit()
        Next
    End Sub
    Private Sub DataGridView1_ButtonClick(ByVal sender As DataGridView, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If e.ColumnIndex < 2 Then Exit Sub


        ' Slots 0 to 8 and 11 of ESModel, plus IndiceModello, are filled from the clicked column's
        ' dryer before either dialog opens. Slots 9 and 10 are not touched here.
        ESModel(0) = (MyListOfDryerTable(e.ColumnIndex - 2).Modello)
        ESModel(1) = (MyListOfDryerTable(e.ColumnIndex - 2).dp_m)
        ESModel(2) = (MyListOfDryerTable(e.ColumnIndex - 2).Pass)
        ESModel(3) = (MyListOfDryerTable(e.ColumnIndex - 2).FlowCalcolato)           'Flow Mass corr to ES condition
        ESModel(4) = (MyListOfDryerTable(e.ColumnIndex - 2).PRS)
        ESModel(5) = (MyListOfDryerTable(e.ColumnIndex - 2).DWP)
        ESModel(6) = (MyListOfDryerTable(e.ColumnIndex - 2).TING)
        IndiceModello = MyListOfDryerTable(e.ColumnIndex - 2).Indice

        ' Substring raises an exception if the model name is shorter than three characters.
        Dim serie As String = ESModel(0).ToString.Substring(0, 3)
        If serie = "SPE" Then

            Dim FlowMassCorrConverted As Double = MyListOfDryerTable(e.ColumnIndex - 2).FlowCalcolato
            ' The factor here is later combined with the scaling below. For index 1 the two
            ' cancel, so the value is unchanged. Index 0 gives about ×1.0732, index 2 gives ×60,
            ' and index 4 gives ×0.0283168… × 60.
            Select Case cmbAirFlow.SelectedIndex
                Case 0
                    FlowMassCorrConverted = FlowMassCorrConverted
                Case 1
                    FlowMassCorrConverted = (FlowMassCorrConverted * 273.15 / 293.15)
                Case 2
                    FlowMassCorrConverted = (FlowMassCorrConverted * 60 * 273.15 / 293.15)

                Case 3
                    FlowMassCorrConverted = FlowMassCorrConverted * 1.610566

                Case 4
                    FlowMassCorrConverted = (FlowMassCorrConverted * 0.028316846592000004 * 60 * 273.15 / 293.15)

            End Select


            FlowMassCorrConverted = (FlowMassCorrConverted * 293.15 / 273.15)   ' m3n/min -> m3a/min

            ESModel(3) = FlowMassCorrConverted

        End If

        ESModel(7) = (MyListOfDryerTable(e.ColumnIndex - 2).FlowRichiesto)
        ESModel(8) = (MyListOfDryerTable(e.ColumnIndex - 2).Dp_reale)
        ESModel(11) = (MyListOfDryerTable(e.ColumnIndex - 2).Alimentazione)
        ' Row 29 opens the cost comparison, but only when the first conditions entry is selected.
        ' Row 0 opens the energy-saving dialog.
        If e.RowIndex = 29 Then
            If cmbCondtions.SelectedIndex <> 0 Then
                MessageBox.Show("Only with Nominal ISO conditions", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            End If

            Dim frmCC As New frmCostComp
            frmCC.ShowDialog()

        Else

            Dim obj As New EnergySaving
            obj.ShowDialog()

        End If

    End Sub
#End Region

End Class
