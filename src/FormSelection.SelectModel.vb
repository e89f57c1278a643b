' Turns the model picked in cmbModel into the form-level index indice and shows or hides the
' energy-saving label to match. The result depends on shared form state read at the moment of
' selection: BRAND, the HERTZ50, HERTZ60, AIR, R134 and R407 flags, and the optSPL, optSPH and
' optPST options. These need to be set before a model is picked, because the handler runs only
' when the selection changes. LANROTEC and PRISAVEL take a number from the model text and then
' adjust it, while SOLVOTIA_BRAMERIX and TALSANOR match exact model names. In many branches 60 Hz
' and AIR = 0 models are mapped onto the index numbers of the corresponding 50 Hz models, so
' different names can end on the same index.
Partial Public Class FormSelection

#Region "select model"
            ''' <summary>
            ''' This recomputes indice, the size index for the rating calculation, from the selected
            ''' model text and the current brand, frequency, cooling, refrigerant and series
            ''' settings. It expects an item to be selected, because the LANROTEC and PRISAVEL branches
            ''' read SelectedItem without checking it. A brand not listed in the Select Case leaves
            ''' indice as it was.
            ''' </summary>
            Private Sub cmbModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbModel.SelectedIndexChanged
                ' These are reset on every selection so that an earlier energy-saving model
                ' doesn't leave the label or the flag set. Only the LANROTEC branch can set them
                ' again, so every other brand ends with both cleared.
                lblEnergySaving.Visible = False
                EnergySavingVar = False
                ' Only the LANROTEC branch uses this, to hold the model text while it is trimmed.
                Dim ModelloVar As String

                ' BRAND is compared as a string against the four names below. Whatever a branch
                ' leaves in indice is the handler's whole result, because nothing runs after End
                ' Select.
                Select Case BRAND

                    Case "LANROTEC"

                        ' This drops the range name up to its space ("SPE ", "ZENMEREX ") and then
                        ' every "T" anywhere in the rest, not only at the end. For example, a
                        ' prefix followed by "52T-ES" leaves "52-ES".
                        ModelloVar = cmbModel.SelectedItem.ToString.Substring(cmbModel.SelectedItem.ToString.IndexOf(" ") + 1).Replace("T", "")
                        ' Only the last two characters are checked here, while the next line
                        ' removes "-ES" wherever it appears. For "52-ES" the two agree and leave
                        ' "52".
                        If Strings.Right(ModelloVar, 2) = "ES" Then

                            ModelloVar = ModelloVar.Replace("-ES", "")
                            lblEnergySaving.Visible = True
                            EnergySavingVar = True
                        End If
                        ' The trimmed text is assigned straight to indice, so the comparisons
                        ' below act on the number it converts to. For example, a range word, a
                        ' space and "26T" becomes "26", and with optSPL checked the table below
                        ' turns 26 into 24.
                        indice = ModelloVar

                        ' The SPL table lowers some sizes to a neighbouring index: 7 to 6, 14 to
                        ' 12, 26 to 24, 32 to 30, 52 to 50 and 62 to 60. No target is the source
                        ' of a later line, so each value changes at most once.
                        If optSPL.Checked Then
                            If indice = 7 Then indice = 6
                            If indice = 14 Then indice = 12
                            If indice = 26 Then indice = 24
                            If indice = 32 Then indice = 30
                            If indice = 52 Then indice = 50
                            If indice = 62 Then indice = 60
                            ' 80 and 100 are written back as themselves, so those sizes pass
                            ' through this table unchanged.
                            If indice = 80 Then indice = 80
                            If indice = 100 Then indice = 100
                        End If

                        ' The 60 Hz remap applies only with optPST checked. Inside it, AIR = 1
                        ' takes the full table and any other AIR value takes the shorter one in
                        ' the Else.
                        If HERTZ60 = 1 And optPST.Checked Then
                            If AIR = 1 Then
                                ' Each 60 Hz size is mapped to the index of the 50 Hz size beside
                                ' it, for example 250 becomes 220 and 1980 becomes 1800. The lines
                                ' run in order and no constant target matches a later source, so a
                                ' value is moved at most once.
                                If indice = 70 Then indice = 75
                                If indice = 90 Then indice = 95
                                ' Unlike the other entries, 130 takes the current value of
                                ' NumeroModelli rather than a constant, so its result follows that
                                ' field at the moment of selection.
                                If indice = 130 Then indice = NumeroModelli
                                If indice = 150 Then indice = 140
                                If indice = 175 Then indice = 180
                                If indice = 250 Then indice = 220
                                If indice = 280 Then indice = 260
                                If indice = 340 Then indice = 300
                                If indice = 390 Then indice = 350
                                If indice = 490 Then indice = 460
                                If indice = 560 Then indice = 520
                                If indice = 700 Then indice = 630
                                If indice = 840 Then indice = 750
                                If indice = 1020 Then indice = 900
                                If indice = 1320 Then indice = 1200
                                If indice = 1650 Then indice = 1500
                                If indice = 1980 Then indice = 1800


                            Else
                                ' With AIR not 1 the table starts at 250, so sizes from 70 to 175
                                ' keep their own value. From 250 up it matches the AIR = 1 table
                                ' line for line.
                                If indice = 250 Then indice = 220
                                If indice = 280 Then indice = 260
                                If indice = 340 Then indice = 300
                                If indice = 390 Then indice = 350
                                If indice = 490 Then indice = 460
                                If indice = 560 Then indice = 520
                                If indice = 700 Then indice = 630
                                If indice = 840 Then indice = 750
                                If indice = 1020 Then indice = 900
                                If indice = 1320 Then indice = 1200
                                If indice = 1650 Then indice = 1500
                                If indice = 1980 Then indice = 1800
                            End If

                        End If


                    Case "PRISAVEL"
                        ' The first two characters are skipped and every "W" is removed, so
                        ' "DS220W" gives "220" and "DH22" gives "22". Length is read on
                        ' SelectedItem at run time, and a name shorter than two characters makes
                        ' Substring throw.
                        indice = (cmbModel.SelectedItem.ToString.Substring(2, cmbModel.SelectedItem.Length - 2)).Replace("W", "")

                        ' Two single-name exceptions follow the derived number. With AIR = 1, R134
                        ' and SPL, "DS022" gets 24 instead of 22. With SPH, "DH22" gets 18 instead
                        ' of 22.
                        If AIR = 1 And R134 = 1 And optSPL.Checked Then
                            If cmbModel.SelectedItem.ToString = "DS022" Then indice = 24
                        End If
                        If AIR = 1 And R134 = 1 And optSPH.Checked Then
                            If cmbModel.SelectedItem.ToString = "DH22" Then indice = 18
                        End If
                        ' For these AIR = 0, 50 Hz names, each assignment repeats the number the
                        ' substring step already produced: "DS220W" already gave 220. The block
                        ' therefore leaves their result unchanged.
                        If AIR = 0 And HERTZ50 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "DS220W" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "DS260W" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "DS300W" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "DS350W" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "DS460W" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "DS520W" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "DS630W" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "DS750W" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "DS900W" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "DS1200W" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "DS1500W" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "DS1800W" Then indice = 1800
                        End If
                        ' This is the same numeric remap as the LANROTEC AIR = 1 table, but here it
                        ' also requires R407 = 1.
                        If AIR = 1 And HERTZ60 = 1 And R407 = 1 And optPST.Checked Then
                            If indice = 70 Then indice = 75
                            If indice = 90 Then indice = 95
                            If indice = 130 Then indice = NumeroModelli
                            If indice = 150 Then indice = 140
                            If indice = 175 Then indice = 180
                            If indice = 250 Then indice = 220
                            If indice = 280 Then indice = 260
                            If indice = 340 Then indice = 300
                            If indice = 390 Then indice = 350
                            If indice = 490 Then indice = 460
                            If indice = 560 Then indice = 520
                            If indice = 700 Then indice = 630
                            If indice = 840 Then indice = 750
                            If indice = 1020 Then indice = 900
                            If indice = 1320 Then indice = 1200
                            If indice = 1650 Then indice = 1500
                            If indice = 1980 Then indice = 1800
                        End If
                        ' Here the exact name overrides the derived number. "DS250W" first gives
                        ' 250 and is then set to 220, the same pairing the numeric table above
                        ' applies for AIR = 1. A name not in this list keeps the number taken from
                        ' its text.
                        If AIR = 0 And HERTZ60 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "DS250W" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "DS280W" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "DS340W" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "DS390W" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "DS490W" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "DS560W" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "DS700W" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "DS840W" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "DS1020W" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "DS1320W" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "DS1650W" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "DS1980W" Then indice = 1800
                        End If

                    Case "SOLVOTIA_BRAMERIX"
                        ' No number is taken from the text for this brand. Only an exact match on
                        ' the full name sets indice, and each block has its own AIR, frequency,
                        ' refrigerant and series test. In this 50 Hz SPL list most names carry
                        ' their index, but GDD39HS, GDD49HS and GDD59HS are set to 40, 50 and 60.
                        If AIR = 1 And HERTZ50 = 1 And R134 = 1 And optSPL.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD4HS" Then indice = 4
                            If cmbModel.SelectedItem.ToString = "GDD6HS" Then indice = 6
                            If cmbModel.SelectedItem.ToString = "GDD9HS" Then indice = 9
                            If cmbModel.SelectedItem.ToString = "GDD12HS" Then indice = 12
                            If cmbModel.SelectedItem.ToString = "GDD18HS" Then indice = 18
                            If cmbModel.SelectedItem.ToString = "GDD24HS" Then indice = 24
                            If cmbModel.SelectedItem.ToString = "GDD30HS" Then indice = 30
                            If cmbModel.SelectedItem.ToString = "GDD39HS" Then indice = 40
                            If cmbModel.SelectedItem.ToString = "GDD49HS" Then indice = 50
                            If cmbModel.SelectedItem.ToString = "GDD59HS" Then indice = 60
                        End If

                        ' In the 50 Hz PST list for AIR = 1, GDD76HS gives 75 and GDD1210HS gives
                        ' 1200. GDD120HS takes NumeroModelli rather than a constant.
                        If AIR = 1 And HERTZ50 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD76HS" Then indice = 75
                            If cmbModel.SelectedItem.ToString = "GDD95HS" Then indice = 95
                            If cmbModel.SelectedItem.ToString = "GDD120HS" Then indice = NumeroModelli
                            If cmbModel.SelectedItem.ToString = "GDD140HS" Then indice = 140
                            If cmbModel.SelectedItem.ToString = "GDD180HS" Then indice = 180
                            If cmbModel.SelectedItem.ToString = "GDD220HS" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "GDD260HS" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "GDD300HS" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "GDD350HS" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "GDD460HS" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "GDD520HS" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "GDD630HS" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "GDD750HS" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "GDD900HS" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "GDD1210HS" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "GDD1500HS" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "GDD1800HS" Then indice = 1800
                        End If
                        ' The AIR = 0 names end in "HSW", so a name without the W matches nothing
                        ' here and keeps the previous index.
                        If AIR = 0 And HERTZ50 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD220HSW" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "GDD260HSW" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "GDD300HSW" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "GDD350HSW" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "GDD460HSW" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "GDD520HSW" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "GDD630HSW" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "GDD750HSW" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "GDD900HSW" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "GDD1200HSW" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "GDD1500HSW" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "GDD1800HSW" Then indice = 1800

                        End If
                        ' The 60 Hz SPL names are mapped by position onto the 50 Hz SPL indexes.
                        ' GDD10HS gets 4, the same index as GDD4HS, and GDD175HS gets 60.
                        If AIR = 1 And HERTZ60 = 1 And R134 = 1 And optSPL.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD10HS" Then indice = 4
                            If cmbModel.SelectedItem.ToString = "GDD15HS" Then indice = 6
                            If cmbModel.SelectedItem.ToString = "GDD25HS" Then indice = 9
                            If cmbModel.SelectedItem.ToString = "GDD35HS" Then indice = 12
                            If cmbModel.SelectedItem.ToString = "GDD50HS" Then indice = 18
                            If cmbModel.SelectedItem.ToString = "GDD75HS" Then indice = 24
                            If cmbModel.SelectedItem.ToString = "GDD100HS" Then indice = 30
                            If cmbModel.SelectedItem.ToString = "GDD125HS" Then indice = 40
                            If cmbModel.SelectedItem.ToString = "GDD150HS" Then indice = 50
                            If cmbModel.SelectedItem.ToString = "GDD175HS" Then indice = 60

                        End If
                        ' The same position-by-position mapping is used for 60 Hz PST: GDD200HS
                        ' gets 75 and GDD6000HS gets 1800. GDD1200HS gives 350 here but matches
                        ' nothing in the 50 Hz blocks, where the list uses GDD1210HS.
                        If AIR = 1 And HERTZ60 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD200HS" Then indice = 75
                            If cmbModel.SelectedItem.ToString = "GDD250HS" Then indice = 95
                            If cmbModel.SelectedItem.ToString = "GDD325HS" Then indice = NumeroModelli
                            If cmbModel.SelectedItem.ToString = "GDD400HS" Then indice = 140
                            If cmbModel.SelectedItem.ToString = "GDD500HS" Then indice = 180
                            If cmbModel.SelectedItem.ToString = "GDD700HS" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "GDD800HS" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "GDD1000HS" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "GDD1200HS" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "GDD1400HS" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "GDD1600HS" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "GDD2000HS" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "GDD2400HS" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "GDD3000HS" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "GDD3800HS" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "GDD5000HS" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "GDD6000HS" Then indice = 1800
                        End If
                        ' Like the other AIR = 0 lists, this one begins at index 220, here for
                        ' GDD700HSW, and ends with GDD6000HSW at 1800.
                        If AIR = 0 And HERTZ60 = 1 And R407 = 1 And optPST.Checked Then
                            If cmbModel.SelectedItem.ToString = "GDD700HSW" Then indice = 220
                            If cmbModel.SelectedItem.ToString = "GDD800HSW" Then indice = 260
                            If cmbModel.SelectedItem.ToString = "GDD1000HSW" Then indice = 300
                            If cmbModel.SelectedItem.ToString = "GDD1200HSW" Then indice = 350
                            If cmbModel.SelectedItem.ToString = "GDD1400HSW" Then indice = 460
                            If cmbModel.SelectedItem.ToString = "GDD1600HSW" Then indice = 520
                            If cmbModel.SelectedItem.ToString = "GDD2000HSW" Then indice = 630
                            If cmbModel.SelectedItem.ToString = "GDD2400HSW" Then indice = 750
                            If cmbModel.SelectedItem.ToString = "GDD3000HSW" Then indice = 900
                            If cmbModel.SelectedItem.ToString = "GDD3800HSW" Then indice = 1200
                            If cmbModel.SelectedItem.ToString = "GDD5000HSW" Then indice = 1500
                            If cmbModel.SelectedItem.ToString = "GDD6000HSW" Then indice = 1800

                        End If

                    ' As with SOLVOTIA_BRAMERIX, only an exact name sets indice, and an unmatched
                    ' name keeps the previous value. The SPL lists check neither AIR nor the
                    ' refrigerant.
                    Case "TALSANOR"
                        ' TALSANOR tests the series first and then the frequency using HERTZ50
                        ' alone. The Else lists are therefore used whenever HERTZ50 is not 1,
                        ' without any check of HERTZ60. With neither optSPL nor optPST checked, no
                        ' block runs and indice keeps its previous value.
                        If optSPL.Checked Then
                            If HERTZ50 = 1 Then

                                ' Most 50 Hz SPL names carry their index, but F39HS, F49HS and
                                ' F59HS are set to 40, 50 and 60.
                                If cmbModel.SelectedItem.ToString = "F4HS" Then indice = 4
                                If cmbModel.SelectedItem.ToString = "F6HS" Then indice = 6
                                If cmbModel.SelectedItem.ToString = "F9HS" Then indice = 9
                                If cmbModel.SelectedItem.ToString = "F12HS" Then indice = 12
                                If cmbModel.SelectedItem.ToString = "F18HS" Then indice = 18
                                If cmbModel.SelectedItem.ToString = "F24HS" Then indice = 24
                                If cmbModel.SelectedItem.ToString = "F30HS" Then indice = 30
                                If cmbModel.SelectedItem.ToString = "F39HS" Then indice = 40
                                If cmbModel.SelectedItem.ToString = "F49HS" Then indice = 50
                                If cmbModel.SelectedItem.ToString = "F59HS" Then indice = 60
                            Else
                                ' The 60 Hz SPL names take the 50 Hz index at the same position,
                                ' so F10HS gets 4 and F175HS gets 60.
                                If cmbModel.SelectedItem.ToString = "F10HS" Then indice = 4
                                If cmbModel.SelectedItem.ToString = "F15HS" Then indice = 6
                                If cmbModel.SelectedItem.ToString = "F25HS" Then indice = 9
                                If cmbModel.SelectedItem.ToString = "F35HS" Then indice = 12
                                If cmbModel.SelectedItem.ToString = "F50HS" Then indice = 18
                                If cmbModel.SelectedItem.ToString = "F75HS" Then indice = 24
                                If cmbModel.SelectedItem.ToString = "F100HS" Then indice = 30
                                If cmbModel.SelectedItem.ToString = "F125HS" Then indice = 40
                                If cmbModel.SelectedItem.ToString = "F150HS" Then indice = 50
                                If cmbModel.SelectedItem.ToString = "F175HS" Then indice = 60
                            End If
                        End If

                        ' AIR is tested in each PST branch: AIR = 1 picks the HS names and any
                        ' other value picks the HSW names.
                        If optPST.Checked Then
                            If HERTZ50 = 1 Then
                                If AIR = 1 Then
                                    If cmbModel.SelectedItem.ToString = "F76HS" Then indice = 75
                                    If cmbModel.SelectedItem.ToString = "F95HS" Then indice = 95
                                    If cmbModel.SelectedItem.ToString = "F120HS" Then indice = NumeroModelli
                                    If cmbModel.SelectedItem.ToString = "F140HS" Then indice = 140
                                    If cmbModel.SelectedItem.ToString = "F180HS" Then indice = 180
                                    If cmbModel.SelectedItem.ToString = "F220HS" Then indice = 220
                                    If cmbModel.SelectedItem.ToString = "F260HS" Then indice = 260
                                    If cmbModel.SelectedItem.ToString = "F300HS" Then indice = 300
                                    If cmbModel.SelectedItem.ToString = "F350HS" Then indice = 350
                                    If cmbModel.SelectedItem.ToString = "F460HS" Then indice = 460
                                    If cmbModel.SelectedItem.ToString = "F520HS" Then indice = 520
                                    If cmbModel.SelectedItem.ToString = "F630HS" Then indice = 630
                                    If cmbModel.SelectedItem.ToString = "F750HS" Then indice = 750
                                    If cmbModel.SelectedItem.ToString = "F900HS" Then indice = 900
                                    ' At 50 Hz both F1210HS and F1210HSW give 1200, so a name
                                    ' spelled F1200HS or F1200HSW matches nothing at this
                                    ' frequency.
                                    If cmbModel.SelectedItem.ToString = "F1210HS" Then indice = 1200
                                    If cmbModel.SelectedItem.ToString = "F1500HS" Then indice = 1500
                                    If cmbModel.SelectedItem.ToString = "F1800HS" Then indice = 1800
                                Else
                                    ' Only HSW names from F220HSW up are listed. At 50 Hz with AIR
                                    ' not 1, a smaller name therefore has no entry and keeps the
                                    ' previous index.
                                    If cmbModel.SelectedItem.ToString = "F220HSW" Then indice = 220
                                    If cmbModel.SelectedItem.ToString = "F260HSW" Then indice = 260
                                    If cmbModel.SelectedItem.ToString = "F300HSW" Then indice = 300
                                    If cmbModel.SelectedItem.ToString = "F350HSW" Then indice = 350
                                    If cmbModel.SelectedItem.ToString = "F460HSW" Then indice = 460
                                    If cmbModel.SelectedItem.ToString = "F520HSW" Then indice = 520
                                    If cmbModel.SelectedItem.ToString = "F630HSW" Then indice = 630
                                    If cmbModel.SelectedItem.ToString = "F750HSW" Then indice = 750
                                    If cmbModel.SelectedItem.ToString = "F900HSW" Then indice = 900
                                    If cmbModel.SelectedItem.ToString = "F1210HSW" Then indice = 1200
                                    If cmbModel.SelectedItem.ToString = "F1500HSW" Then indice = 1500
                                    If cmbModel.SelectedItem.ToString = "F1800HSW" Then indice = 1800

                                End If

                            Else
                                If AIR = 1 Then
                                    ' The 60 Hz AIR = 1 names map by position onto the 50 Hz
                                    ' indexes. For example, F200HS gets 75, F325HS takes
                                    ' NumeroModelli and F6000HS gets 1800.
                                    If cmbModel.SelectedItem.ToString = "F200HS" Then indice = 75
                                    If cmbModel.SelectedItem.ToString = "F250HS" Then indice = 95
                                    If cmbModel.SelectedItem.ToString = "F325HS" Then indice = NumeroModelli
                                    If cmbModel.SelectedItem.ToString = "F400HS" Then indice = 140
                                    If cmbModel.SelectedItem.ToString = "F500HS" Then indice = 180
                                    If cmbModel.SelectedItem.ToString = "F700HS" Then indice = 220
                                    If cmbModel.SelectedItem.ToString = "F800HS" Then indice = 260
                                    If cmbModel.SelectedItem.ToString = "F1000HS" Then indice = 300
                                    If cmbModel.SelectedItem.ToString = "F1200HS" Then indice = 350
                                    If cmbModel.SelectedItem.ToString = "F1400HS" Then indice = 460
                                    If cmbModel.SelectedItem.ToString = "F1600HS" Then indice = 520
                                    If cmbModel.SelectedItem.ToString = "F2000HS" Then indice = 630
                                    If cmbModel.SelectedItem.ToString = "F2400HS" Then indice = 750
                                    If cmbModel.SelectedItem.ToString = "F3000HS" Then indice = 900
                                    If cmbModel.SelectedItem.ToString = "F3800HS" Then indice = 1200
                                    If cmbModel.SelectedItem.ToString = "F5000HS" Then indice = 1500
                                    If cmbModel.SelectedItem.ToString = "F6000HS" Then indice = 1800
                                Else
                                    ' F700HSW gets 220 and F6000HSW gets 1800, the same pairs the
                                    ' AIR = 1 list uses from F700HS onward.
                                    If cmbModel.SelectedItem.ToString = "F700HSW" Then indice = 220
                                    If cmbModel.SelectedItem.ToString = "F800HSW" Then indice = 260
                                    If cmbModel.SelectedItem.ToString = "F1000HSW" Then indice = 300
                                    If cmbModel.SelectedItem.ToString = "F1200HSW" Then indice = 350
                                    If cmbModel.SelectedItem.ToString = "F1400HSW" Then indice = 460
                                    If cmbModel.SelectedItem.ToString = "F1600HSW" Then indice = 520
                                    If cmbModel.SelectedItem.ToString = "F2000HSW" Then indice = 630
                                    If cmbModel.SelectedItem.ToString = "F2400HSW" Then indice = 750
                                    If cmbModel.SelectedItem.ToString = "F3000HSW" Then indice = 900
                                    If cmbModel.SelectedItem.ToString = "F3800HSW" Then indice = 1200
                                    If cmbModel.SelectedItem.ToString = "F5000HSW" Then indice = 1500
                                    If cmbModel.SelectedItem.ToString = "F6000HSW" Then indice = 1800

                                End If

                            End If
                        End If

                End Select
            End Sub
#End Region

End Class
