' Fills the results grid with one column per dryer in MyListOfDryerGen, sorted by ListPosition,
' writing formatted values into fixed rows 0 to 29 of rows that must already exist. For one exact
' set of conditions it also rounds the computed flow and recomputes the flow deviation on the
' dryer objects themselves, so the list keeps those changes. The PDF toolbar handler then reads
' the checkbox row those columns carry to build PrintingFields before opening FormStampa. The
' combo handlers keep each selected unit label in its own field.
Imports System.Windows.Forms
Imports System.Math
Imports System.Data
Imports System.Drawing

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    Public Sub GeneraOutputAutomatico()
        ' ToList makes a new list, so the Clear below empties only the list MyListOfDryerTable
        ' held before; after the assignment both names point to this sorted list and share every
        ' later change.
        MyListOfDryerGen = MyListOfDryerGen.OrderBy(Function(x) x.ListPosition).ToList
        MyListOfDryerTable.Clear()
        MyListOfDryerTable = MyListOfDryerGen

        ' Each pass adds one column at the right, so Columns.Count - 1 is always the column being
        ' filled for dryer i.
        For i = 0 To MyListOfDryerGen.Count - 1
            'Creazione colonna

            dataResult.Columns.Add("Column" & dataResult.Columns.Count, MyListOfDryerGen.Item(i).Modello)
            ' This tests the loop item, so TipoGriglia follows the dryer of this column.
            If MyListOfDryerGen.Item(i).Modello.Contains("W") = True Then


                ' TipoGriglia is a shared field, so after the loop it keeps the value set by the
                ' last dryer; inside the loop it decides whether rows 19 to 22 are made visible.
                TipoGriglia = 2

            Else
                TipoGriglia = 1
            End If


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'Format posizione valori colonna

            dataResult.Columns(dataResult.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dataResult.Columns(dataResult.Columns.Count - 1).DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9)
            dataResult.Columns(dataResult.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If MyListOfDryerGen.Item(i).GammaDryer = "PST" And MyListOfDryerGen.Item(i).Indice >= 115 Or _
                    MyListOfDryerGen.Item(i).GammaDryer = "SPL" And MyListOfDryerGen.Item(i)._energySavingVar = True Then
                ' And binds tighter than Or, so the image cell goes to PST dryers with Indice of
                ' 115 or more, or to SPL dryers with energy saving; e.g. PST with Indice 110 gets
                ' " - ".
                dataResult.Rows(0).Cells(dataResult.Columns.Count - 1) = New System.Windows.Forms.DataGridViewImageCell()
            Else
                dataResult.Rows(0).Cells(dataResult.Columns.Count - 1).Value = " - "
            End If
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'Inserimento dei dati
            If flussoaria = 2 Then
                ' Multiplying and dividing by 100 leaves the value unchanged; the "0.00" format
                ' does the rounding, e.g. 12.3 shows as "12.30". Zero or negative required flow
                ' shows "-".
                dataResult.Rows(1).Cells(dataResult.Columns.Count - 1).Value = IIf(MyListOfDryerGen.Item(i).FlowRichiesto > 0, _
                                                                                   Format((MyListOfDryerGen.Item(i).FlowRichiesto * 100) / 100, "0.00"), "-")

            Else
                dataResult.Rows(1).Cells(dataResult.Columns.Count - 1).Value = IIf(MyListOfDryerGen.Item(i).FlowRichiesto > 0, _
                                                                              Format((MyListOfDryerGen.Item(i).FlowRichiesto * 10) / 10, "0.00"), "-")
            End If

            ' A positive pressure drop is shown to two decimals, otherwise "-"; the value can
            ' still be replaced by "-" further down when the flow deviation is negative.
            dataResult.Rows(2).Cells(dataResult.Columns.Count - 1).Value = IIf(MyListOfDryerGen.Item(i).Dp_reale > 0, _
                         Format(Math.Round(MyListOfDryerGen.Item(i).Dp_reale, 2), "0.00"), "-")

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            If flussoaria = 2 Then
                ' Row 3 is written here and then written again by the branch below, so the later
                ' write is what stays in the cell.
                dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format((MyListOfDryerGen.Item(i).FlowCalcolato * 100) / 100, "0.00")
            Else
                dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format((MyListOfDryerGen.Item(i).FlowCalcolato * 10) / 10, "0.00")
            End If


            'Controllo limiti accettazione dryer calcolato
            Dim SPL As Boolean = False
            With MyListOfDryerGen.Item(i)
                ' And does not short-circuit, so every field is read; SPL is True only when all
                ' five values match exactly, e.g. TING of 35.5 makes it False.
                SPL = ((.DWP = 3) And (.PRS = 7) And (.TING = 35) And (.TempFluidRaffrCond = 25) And (.GammaDryer = "SPL"))

            End With

            If flussoaria = 2 Then
                With MyListOfDryerGen.Item(i)
                    dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format((.FlowCalcolato * 100) / 100, "0.00")
                    If SPL = True And .FlowRichiesto > 0 Then
                        ' The flow is rounded to one decimal on the object, then the deviation is
                        ' a percentage of the required flow: 105.26 becomes 105.3, and with 100
                        ' required the deviation is 5.3. The FlowRichiesto > 0 test keeps the
                        ' division from dividing by zero.
                        .FlowCalcolato = Math.Round(.FlowCalcolato, 1)
                        .ScartoPortata = ((.FlowCalcolato - .FlowRichiesto) * 100) / .FlowRichiesto
                        .ScartoPortata = Math.Round(.ScartoPortata, 1)
                    End If
                End With
            Else
                If SPL = True Then
                    With MyListOfDryerGen.Item(i)

                        ' In this branch the flow is rounded to a whole number before display and
                        ' stored back, e.g. 104.6 becomes 105 and shows as "105.00"; with 100
                        ' required the deviation becomes 5.0.
                        dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format(Math.Round(.FlowCalcolato, 0) * 10 / 10, "0.00")
                        MyListOfDryerGen.Item(i).FlowCalcolato = Math.Round(.FlowCalcolato, 0)
                        If SPL = True And .FlowRichiesto > 0 Then
                            .ScartoPortata = ((.FlowCalcolato - .FlowRichiesto) * 100) / .FlowRichiesto
                            .ScartoPortata = Math.Round(.ScartoPortata, 1)
                        End If
                    End With
                Else
                    ' Outside the SPL conditions neither FlowCalcolato nor ScartoPortata is
                    ' recalculated here; the deviation already on the object is used.
                    dataResult.Rows(3).Cells(dataResult.Columns.Count - 1).Value = Format((MyListOfDryerGen.Item(i).FlowCalcolato * 10) / 10, "0.00")

                End If

            End If

            ' A flow below the required one hides the pressure drop written earlier.
            If MyListOfDryerGen.Item(i).ScartoPortata < 0 Then
                dataResult.Rows(2).Cells(dataResult.Columns.Count - 1).Value = "-"

            End If

            ' Rows 4 to 12 show the stored values to two decimals with no unit conversion.
            dataResult.Rows(4).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).PRS, "0.00")
            dataResult.Rows(5).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).TING, "0.00")
            dataResult.Rows(6).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).T_Ingr_Evap_m, "0.00")
            dataResult.Rows(7).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).DWP, "0.00")
            dataResult.Rows(8).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).T_Uscita_Dryer_m, "0.00")
            dataResult.Rows(9).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).dp_m, "0.00")
            dataResult.Rows(10).Cells(dataResult.Columns.Count - 1).Value = MyListOfDryerGen.Item(i).TypeRaff
            dataResult.Rows(11).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).TempFluidRaffrCond, "0.00")
            dataResult.Rows(12).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).Pass, "0.00")
            ' Condenser capacity is multiplied by Conv_Btu for display only; the object keeps the
            ' unconverted value.
            dataResult.Rows(13).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).ReqCondCapacity * Conv_Btu, "0.00")
            ' When Conv_Oz is 1 the three values show two decimals, otherwise three; the 10000
            ' factors cancel, so only Conv_Oz and the format change the result.
            If Conv_Oz = 1 Then
                dataResult.Rows(14).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UASP * 10000 * Conv_Oz / 10000, "###0.00")

                dataResult.Rows(15).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UID * 10000 * Conv_Oz / 10000, "###0.00")

                dataResult.Rows(16).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UUE * 10000 * Conv_Oz / 10000, "###0.00")
            Else
                dataResult.Rows(14).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UASP * 10000 * Conv_Oz / 10000, "###0.000")

                dataResult.Rows(15).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UID * 10000 * Conv_Oz / 10000, "###0.000")

                dataResult.Rows(16).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).UUE * 10000 * Conv_Oz / 10000, "###0.000")
            End If

            dataResult.Rows(17).Cells(dataResult.Columns.Count - 1).Value = MyListOfDryerGen.Item(i).UmRelOut
            ' Multiplying and dividing by 10 cancel, so the shown value is TOTCOND scaled by
            ' Conv_Galhr and Conv_Lth.
            dataResult.Rows(18).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).TOTCOND * 10 * Conv_Galhr * Conv_Lth / 10, "###0.00")
            ' With AIR at 0 the water rows 19 to 22 are filled; otherwise rows 19 to 21 read "NOT
            ' USED" and row 22 is not written for this column.
            If AIR = 0 Then
                dataResult.Rows(19).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).WaterFlow * Conv_Galmin, "###0.00")
                dataResult.Rows(20).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).WaterPressureDrop, "###0.00")
                dataResult.Rows(21).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).TempCond, "###0.00")
                dataResult.Rows(22).Cells(dataResult.Columns.Count - 1).Value = Format(MyListOfDryerGen.Item(i).CoeffSporc, "###0.00")
            Else
                dataResult.Rows(19).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
                dataResult.Rows(20).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
                dataResult.Rows(21).Cells(dataResult.Columns.Count - 1).Value = "NOT USED"
            End If
            ' Rows are only ever made visible here, never hidden, so one column of grid type 2
            ' leaves rows 19 to 22 shown for all columns.
            If TipoGriglia = 2 Then
                dataResult.Rows(19).Visible = True
                dataResult.Rows(20).Visible = True
                dataResult.Rows(21).Visible = True
                dataResult.Rows(22).Visible = True
            End If

            'Scarto portata
            dataResult.Rows(23).Cells(dataResult.Columns.Count - 1).Value = MyListOfDryerGen.Item(i).ScartoPortata       'Scarto Portata
            ' A deviation of exactly 0 counts as acceptable and is coloured green; only negative
            ' deviations turn red with white text.
            If MyListOfDryerGen.Item(i).ScartoPortata >= 0 Then
                dataResult.Rows(23).Cells(dataResult.Columns.Count - 1).Style.BackColor = Color.LightGreen
            Else
                dataResult.Rows(23).Cells(dataResult.Columns.Count - 1).Style.BackColor = Color.Red
                dataResult.Rows(23).Cells(dataResult.Columns.Count - 1).Style.ForeColor = Color.White

            End If
            dataResult.Rows(24).Cells(dataResult.Columns.Count - 1).Value = MyListOfDryerGen.Item(i).Alimentazione      'alimentazione
            ' Commas are turned into dots before parsing with the invariant culture. Text
            ' that is not a number throws, and nothing in this method catches it.
            dataResult.Rows(25).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtTempAsp.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")
            ' Same parsing as the row above, for the suction pressure box.
            dataResult.Rows(26).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtPressAsp.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")
            dataResult.Rows(27).Cells(dataResult.Columns.Count - 1).Value = Format(Double.Parse(txtUMREL.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture), "0.00")

            ''CHECKBOX
            Dim click As Boolean = False

            ' The cell is replaced by a checkbox cell on every run; click is never set, so each
            ' new column starts unchecked.
            dataResult.Rows(28).Cells(dataResult.Columns.Count - 1) = New System.Windows.Forms.DataGridViewCheckBoxCell()


            If click = True Then
                dataResult.Rows(28).Cells(dataResult.Columns.Count - 1).Value = True
            Else
                dataResult.Rows(28).Cells(dataResult.Columns.Count - 1).Value = False
            End If


            ''FINE CHECKBOX

            dataResult.Columns(dataResult.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            ''PULSANTINO DELL'EURO
            dataResult.Rows(29).Cells(dataResult.Columns.Count - 1) = New System.Windows.Forms.DataGridViewButtonCell()
            ' The button cell shows the euro sign as its label.
            dataResult.Rows(29).Cells(dataResult.Columns.Count - 1).Value = "€"


            Try

                ' Any exception from autosizing is caught and ignored, so the loop moves on to the
                ' next dryer.
                dataResult.Columns(dataResult.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            Catch ex As Exception

            End Try
        Next

    End Sub

    Private Sub tsbnPDF_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) Handles tsbnPDF.Click

        Try

            ' A fresh list is made on each click, so columns checked on an earlier print are not
            ' kept.
            PrintingFields = New List(Of Integer)

            Dim checkFound As Boolean = False
            ' The loop starts at column 2, so the first two columns are never added for printing.
            For c As Integer = 2 To dataResult.ColumnCount - 1
                ' The second-to-last row is read as the selection row, so it has to be the
                ' checkbox row that GeneraOutputAutomatico fills.
                If dataResult.Rows(dataResult.Rows.Count - 2).Cells(c).Value = True Then
                    PrintingFields.Add(c)
                    checkFound = True
                End If
            Next

            ' With no column checked an error message is shown and the print form is not opened.
            If checkFound = False Then
                MessageBox.Show(MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            ' Using disposes the print form once its dialog closes.
            Using frmStampa As New FormStampa
                frmStampa.ShowDialog()
            End Using

        Catch ex As Exception
            ' Any exception while collecting columns or showing the print form ends up here as a
            ' message box instead of leaving the handler.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub cmbAirWorkPressure_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAirWorkPressure.SelectedIndexChanged
        ' The chosen pressure unit label is kept in umpr; the handlers below do the same for their
        ' own combo boxes and fields.
        umpr = cmbAirWorkPressure.SelectedItem.ToString
    End Sub
    Private Sub cmbTempAirIngEssic_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTempAirIngEssic.SelectedIndexChanged
        umting = cmbTempAirIngEssic.SelectedItem.ToString
    End Sub

    Private Sub cmbDewPoint_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDewPoint.SelectedIndexChanged
        umdwp = cmbDewPoint.SelectedItem.ToString
    End Sub
    Private Sub cmbPressAsp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPressAsp.SelectedIndexChanged
        umpras = cmbPressAsp.SelectedItem.ToString
    End Sub
    Private Sub cmbAirFlow_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAirFlow.SelectedIndexChanged
        umpor = cmbAirFlow.SelectedItem.ToString
    End Sub

    Private Sub cmbCoeffSporCond_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCoeffSporCond.SelectedIndexChanged
        umff = cmbCoeffSporCond.SelectedItem.ToString
    End Sub
    Private Sub cmbTempCond_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTempCond.SelectedIndexChanged
        umtc = cmbTempCond.SelectedItem.ToString
    End Sub

    Private Sub cmbTempAsp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTempAsp.SelectedIndexChanged
        umtas = cmbTempAsp.SelectedItem.ToString
    End Sub

End Class
