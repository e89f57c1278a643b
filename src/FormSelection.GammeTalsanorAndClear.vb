' Fills and resets the controls of a dryer selection form. Gamme_TALSANOR reads the shared AIR,
' R407, R134, HERTZ50 and GammaDryer fields to enable range options and refill cmbModel, and then
' overwrites entries 1 through 92 of the shared MDL array. Two helpers switch the same ten
' unit-of-measure combo boxes off or on together. The Clear button empties the air-flow text, the
' result grid and both dryer lists, re-enables the combos and calls tableOutputDryer, guarding
' each step on its own. Selecting ZENMEREX sets GammaDryer before AggiornaFamigliaModelli runs,
' and leaving the air-flow box rewrites its decimal separator.
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The enable rules run first and the model list second, so the option states are set even when
    ''' GammaDryer matches neither Case. For example, GammaDryer "PST" with HERTZ50 0 and AIR 1
    ''' labels optPST "F200HS-F6000HS" and loads 17 models, from F200HS to F6000HS.
    ''' </summary>
    Private Sub Gamme_TALSANOR()
        optSPH.Enabled = False
        optPSH.Enabled = False
        optZENMEREX.Enabled = False
        If HERTZ50 = 1 Then
        Else

        End If
        ' SPE and PST start enabled on every call, and these lines turn off the ones the fluid and
        ' refrigerant rule out.
        optSPL.Enabled = True : optPST.Enabled = True
        ' Either condition is enough to disable SPL. With AIR 1 and R407 1, the first line leaves
        ' it enabled and the second turns it off.
        If AIR = 0 Then optSPL.Enabled = False
        If R407 = 1 Then optSPL.Enabled = False

        ' PST depends only on R134 and ignores AIR and R407.
        If R134 = 1 Then optPST.Enabled = False

        ' Any other value, such as "ZENMEREX", matches no Case, so cmbModel keeps its earlier text
        ' and items.
        Select Case GammaDryer
            Case "SPL"
                cmbModel.Text = "(none)"
                ' The list is cleared before the adds, so calling this again replaces the models
                ' and does not append duplicates.
                cmbModel.Items.Clear()
                ' Only the value 1 picks the first list of ten. Any other value, not just 0, picks
                ' the second list of ten, F10HS to F175HS.
                If HERTZ50 = 1 Then
                    optSPL.Text = "F4HS-F59HS"
                    cmbModel.Items.Add("F4HS")
                    cmbModel.Items.Add("F6HS")
                    cmbModel.Items.Add("F9HS")
                    cmbModel.Items.Add("F12HS")
                    cmbModel.Items.Add("F18HS")
                    cmbModel.Items.Add("F24HS")
                    cmbModel.Items.Add("F30HS")
                    cmbModel.Items.Add("F39HS")
                    cmbModel.Items.Add("F49HS")
                    cmbModel.Items.Add("F59HS")

                Else
                    optSPL.Text = "F10HS-F175HS"
                    cmbModel.Items.Add("F10HS")
                    cmbModel.Items.Add("F15HS")
                    cmbModel.Items.Add("F25HS")
                    cmbModel.Items.Add("F35HS")
                    cmbModel.Items.Add("F50HS")
                    cmbModel.Items.Add("F75HS")
                    cmbModel.Items.Add("F100HS")
                    cmbModel.Items.Add("F125HS")
                    cmbModel.Items.Add("F150HS")
                    cmbModel.Items.Add("F175HS")
                End If

            Case "PST"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                If HERTZ50 = 1 Then
                    ' AIR = 1 loads 17 models ending in "HS". Any other value loads the 12-model
                    ' "HSW" list, which starts higher, at F220HSW.
                    If AIR = 1 Then 'AIR STANDARD
                        optPST.Text = "F76HS-F1800HS"
                        cmbModel.Items.Add("F76HS")
                        cmbModel.Items.Add("F95HS")
                        cmbModel.Items.Add("F120HS")
                        cmbModel.Items.Add("F140HS")
                        cmbModel.Items.Add("F180HS")
                        cmbModel.Items.Add("F220HS")
                        cmbModel.Items.Add("F260HS")
                        cmbModel.Items.Add("F300HS")
                        cmbModel.Items.Add("F350HS")
                        cmbModel.Items.Add("F460HS")
                        cmbModel.Items.Add("F520HS")
                        cmbModel.Items.Add("F630HS")
                        cmbModel.Items.Add("F750HS")
                        cmbModel.Items.Add("F900HS")
                        cmbModel.Items.Add("F1210HS")
                        cmbModel.Items.Add("F1500HS")
                        cmbModel.Items.Add("F1800HS")
                    Else
                        optPST.Text = "F220HSW-F1800HSW"
                        cmbModel.Items.Add("F220HSW")
                        cmbModel.Items.Add("F260HSW")
                        cmbModel.Items.Add("F300HSW")
                        cmbModel.Items.Add("F350HSW")
                        cmbModel.Items.Add("F460HSW")
                        cmbModel.Items.Add("F520HSW")
                        cmbModel.Items.Add("F630HSW")
                        cmbModel.Items.Add("F750HSW")
                        cmbModel.Items.Add("F900HSW")
                        cmbModel.Items.Add("F1210HSW")
                        cmbModel.Items.Add("F1500HSW")
                        cmbModel.Items.Add("F1800HSW")
                    End If
                Else
                    ' This has the same split as the branch above: 17 "HS" models for AIR = 1, or
                    ' otherwise 12 "HSW" models starting at F700HSW.
                    If AIR = 1 Then
                        optPST.Text = "F200HS-F6000HS"
                        cmbModel.Items.Add("F200HS")
                        cmbModel.Items.Add("F250HS")
                        cmbModel.Items.Add("F325HS")
                        cmbModel.Items.Add("F400HS")
                        cmbModel.Items.Add("F500HS")
                        cmbModel.Items.Add("F700HS")
                        cmbModel.Items.Add("F800HS")
                        cmbModel.Items.Add("F1000HS")
                        cmbModel.Items.Add("F1200HS")
                        cmbModel.Items.Add("F1400HS")
                        cmbModel.Items.Add("F1600HS")
                        cmbModel.Items.Add("F2000HS")
                        cmbModel.Items.Add("F2400HS")
                        cmbModel.Items.Add("F3000HS")
                        cmbModel.Items.Add("F3800HS")
                        cmbModel.Items.Add("F5000HS")
                        cmbModel.Items.Add("F6000HS")
                    Else
                        optPST.Text = "F700HSW-F6000HSW"
                        cmbModel.Items.Add("F700HSW")
                        cmbModel.Items.Add("F800HSW")
                        cmbModel.Items.Add("F1000HSW")
                        cmbModel.Items.Add("F1200HSW")
                        cmbModel.Items.Add("F1400HSW")
                        cmbModel.Items.Add("F1600HSW")
                        cmbModel.Items.Add("F2000HSW")
                        cmbModel.Items.Add("F2400HSW")
                        cmbModel.Items.Add("F3000HSW")
                        cmbModel.Items.Add("F3800HSW")
                        cmbModel.Items.Add("F5000HSW")
                        cmbModel.Items.Add("F6000HSW")
                    End If
                End If
        End Select

        ' These writes run on every call, whatever GammaDryer holds. MDL must accept indexes up to
        ' 92, and index 0 is never written. Entry 9, for instance, always ends up 40.
        MDL(1) = 0
        MDL(2) = 4
        MDL(3) = 6
        MDL(4) = 9
        MDL(5) = 12
        MDL(6) = 18
        MDL(7) = 24
        MDL(8) = 30
        MDL(9) = 40
        MDL(10) = 50
        MDL(11) = 60
        MDL(12) = 0     'AIR/R134/50HZ
        MDL(13) = 0     'AIR/R407/50HZ
        MDL(14) = 0     'AIR/R134/60HZ
        MDL(15) = 75
        MDL(16) = 95
        ' The next entry, 18, copies NumeroModelli, so its value depends on that field at call
        ' time, unlike the constants around it.
        MDL(17) = 0     'AIR/R407/60HZ
        '==="220"
        MDL(18) = NumeroModelli
        '==="SPHW"
        MDL(19) = 140
        MDL(20) = 180
        MDL(21) = 220
        MDL(22) = 260
        MDL(23) = 300
        MDL(24) = 350
        MDL(25) = 460
        MDL(26) = 520
        MDL(27) = 630
        MDL(28) = 750
        MDL(29) = 900
        MDL(30) = 1200
        MDL(31) = 1500
        MDL(32) = 1800
        '==="PSHW"
        MDL(33) = 0     'AIR/R134/50HZ
        MDL(34) = 0     'AIR/R407/50HZ
        MDL(35) = 0     'AIR/R134/60HZ
        MDL(36) = 0     '60
        MDL(37) = 0     '95
        MDL(38) = 0     'AIR/R407/60HZ
        '==="220"
        MDL(39) = 0
        '==="SPLW"
        MDL(40) = 0
        MDL(41) = 0
        MDL(42) = 0
        MDL(43) = 0
        MDL(44) = 0
        MDL(45) = 0
        MDL(46) = 0
        MDL(47) = 0
        MDL(48) = 0
        MDL(49) = 0
        MDL(50) = 0
        MDL(51) = 0
        MDL(52) = 0
        MDL(53) = 0
        MDL(54) = 0
        MDL(55) = 0
        MDL(56) = 0
        MDL(57) = 0
        '==="PSTW"
        MDL(58) = 0     'AIR/R134/50HZ
        MDL(59) = 0     'AIR/R407/50HZ
        MDL(60) = 0     'AIR/R134/60HZ
        MDL(61) = 0     '600
        MDL(62) = 0     'AIR/R407/60HZ
        '==="250"
        MDL(63) = 0
        MDL(64) = 0
        MDL(65) = 0
        MDL(66) = 0
        MDL(67) = 0
        '==="325"
        MDL(68) = 0
        MDL(69) = 0
        MDL(70) = 0
        MDL(71) = 0
        MDL(72) = 0
        '==="HS/HSW"
        MDL(73) = 0
        MDL(74) = 0
        MDL(75) = 0
        MDL(76) = 0
        MDL(77) = 0
        MDL(78) = 0
        MDL(79) = 0
        MDL(80) = 0
        MDL(81) = 0
        MDL(82) = 0
        MDL(83) = 0
        MDL(84) = 0
        MDL(85) = 0
        MDL(86) = 0
        MDL(87) = 0
        MDL(88) = 0
        MDL(89) = 0
        MDL(90) = 0
        MDL(91) = 0
        MDL(92) = 0


    End Sub


    ''' <summary>
    ''' This covers the same ten combos as AbilitàSceltaUnitàMisure. Adding a combo to one routine
    ''' without the other leaves it stuck enabled or disabled.
    ''' </summary>
    Private Sub DisabilitaSceltaUnitàMisure()
        cmbCondtions.Enabled = False
        cmbAirFlow.Enabled = False
        cmbAirWorkPressure.Enabled = False
        cmbTempAirIngEssic.Enabled = False
        cmbDewPoint.Enabled = False
        cmbPressAsp.Enabled = False
        cmbTempAsp.Enabled = False
        cmbTempAirAcqRaffCond.Enabled = False
        cmbTempCond.Enabled = False
        cmbCoeffSporCond.Enabled = False
    End Sub
    ''' <summary>
    ''' btnClear_Click calls this to unlock all ten combos at once.
    ''' </summary>
    Private Sub AbilitàSceltaUnitàMisure()
        cmbCondtions.Enabled = True
        cmbAirFlow.Enabled = True
        cmbAirWorkPressure.Enabled = True
        cmbTempAirIngEssic.Enabled = True
        cmbDewPoint.Enabled = True
        cmbPressAsp.Enabled = True
        cmbTempAsp.Enabled = True
        cmbTempAirAcqRaffCond.Enabled = True
        cmbTempCond.Enabled = True
        cmbCoeffSporCond.Enabled = True
    End Sub


    ''' <summary>
    ''' The text is cleared outside any Try, so it always happens. Each later step has its own Try
    ''' with an empty Catch, so an exception in one step skips only that step.
    ''' </summary>
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        txtAirFlow.Text = ""
        Try
            Panel1.Enabled = True
            AbilitàSceltaUnitàMisure()
        Catch ex As Exception

        End Try
        Try
            ' Rows are cleared before Columns, so the grid is fully empty before tableOutputDryer
            ' runs.
            dataResult.Rows.Clear()
        Catch ex As Exception

        End Try
        Try
            dataResult.Columns.Clear()
        Catch ex As Exception

        End Try
        Try
            ' This runs after both clears, so it works on a grid with no rows or columns.
            tableOutputDryer()
        Catch ex As Exception

        End Try
        Try
            ' The two lists are emptied last, after the grid has been rebuilt.
            MyListOfDryerGen.Clear()
        Catch ex As Exception

        End Try
        Try
            MyListOfDryerTable.Clear()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button is checked and when it is unchecked, and Checked
    ''' is not tested, so either change sets GammaDryer to ZENMEREX and reloads the model family.
    ''' </summary>
    Private Sub optZENMEREX_CheckedChanged(sender As Object, e As EventArgs) Handles optZENMEREX.CheckedChanged

        ' Only this one BRAND value swaps the image. For any other value, PictureBox2 keeps
        ' whatever image it already had.
        If BRAND = "LANROTEC" Then
            PictureBox2.Image = My.Resources.ZENMEREX
        End If
        GammaDryer = "ZENMEREX"
        ' GammaDryer is assigned before this call, so AggiornaFamigliaModelli sees the new value.
        AggiornaFamigliaModelli()
    End Sub

    ''' <summary>
    ''' This runs when focus leaves the box, not on each keystroke. Every dot becomes the culture's
    ''' decimal mark, so "12.5" turns into "12,5" in Italian.
    ''' </summary>
    Private Sub txtAirFlow_TextChanged(sender As Object, e As EventArgs) Handles txtAirFlow.Leave
        ' Commas are left as typed. Under a culture that uses "." as the separator, "1,5" stays
        ' "1,5" and dots are replaced by themselves.
        txtAirFlow.Text = txtAirFlow.Text.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Sub

End Class
