' Two routines set up the dryer selection screen, one per brand: they relabel, enable or show the
' range option buttons, refill cmbModel with the model names for the chosen range, and overwrite
' the MDL capacity table. Both read the form-level flags AIR, HERTZ50, HERTZ60, R134 and R407 and
' the range code GammaDryer, and act on a flag only when it equals 1. Neither returns a value, so
' each call's whole effect is on the controls and on MDL. Each call replaces much of what the
' other routine left behind: Gamme_Prisavel writes MDL slots 1–77 and 100–107, and
' Gamme_SOLVOTIA_BRAMERIX writes slots 1–80 and 103–107.
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both routines store this constant as the capacity 120 in MDL slots 18 and 37, between 95 and
    ''' 140 in one group and between 90 and 160 in the other.
    ''' </summary>
    Private Const NumeroModelli As Integer = 120

    ''' <summary>
    ''' Builds the screen for the first brand. Default labels and a blanket disable come first, so
    ''' the flag blocks below only switch on what a combination allows. The blocks are separate Ifs
    ''' rather than ElseIf, so when several match, the later one sets the final label and enabled
    ''' state.
    ''' </summary>
    Private Sub Gamme_Prisavel()
        optSPL.Text = " DS2-60 "
        optSPH.Text = " DH4-22 "
        optPST.Text = " DS75-1800 "
        optPSH.Text = " DH30-630 "
        ' Nothing later in this routine enables optZENMEREX. optSPL and optSPH stay off unless the
        ' SPL or NGB case below finds AIR=1 and R134=1.
        optSPL.Enabled = False
        optSPH.Enabled = False
        optPST.Enabled = False
        optPSH.Enabled = False
        optZENMEREX.Enabled = False
        ' Air-cooled 50 Hz R407 turns on both large-range buttons and keeps the default labels.
        If AIR = 1 And HERTZ50 = 1 And R407 = 1 Then
            optPSH.Enabled = True : optPST.Enabled = True
        End If
        ' Water-cooled 50 Hz R407 offers only the PST range, and the label narrows to start at 220
        ' to match the W models listed below.
        If AIR = 0 And HERTZ50 = 1 And R407 = 1 Then
            optPST.Text = " DS220-1800 " : optPST.Enabled = True
        End If
        If AIR = 1 And HERTZ60 = 1 And R134 = 1 Then
            optPST.Enabled = False : optPSH.Enabled = False
        End If
        ' Example: with AIR=1, HERTZ60=1 and R407=1, this block turns both buttons on and relabels
        ' PST to DS70-1980. The PST case below then lists 16 models, from DS70 to DS1980.
        If AIR = 1 And HERTZ60 = 1 And R407 = 1 Then
            optPST.Enabled = True : optPSH.Enabled = True : optPST.Text = " DS70-1980 "
        End If
        If AIR = 0 And HERTZ60 = 1 And R134 = 1 Then
            optPST.Enabled = False
        End If
        If AIR = 0 And HERTZ60 = 1 And R407 = 1 Then
            optPST.Enabled = True : optPST.Text = "DS250-1980"
        End If

        ' Each case first resets the cmbModel text to (none) and clears its items, so a flag
        ' combination with no matching branch leaves an empty list. A GammaDryer value other than
        ' the four cases leaves the combo box as it was.
        Select Case GammaDryer
            Case "SPL"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' The small range is offered only for air-cooled R134, with no frequency check. It
                ' lists 11 models, DS002 to DS060, and enables both small-range buttons.
                If AIR = 1 And R134 = 1 Then
                    cmbModel.Items.Add("DS002")
                    cmbModel.Items.Add("DS004")
                    cmbModel.Items.Add("DS006")
                    cmbModel.Items.Add("DS009")
                    cmbModel.Items.Add("DS012")
                    cmbModel.Items.Add("DS018")
                    cmbModel.Items.Add("DS022")
                    cmbModel.Items.Add("DS030")
                    cmbModel.Items.Add("DS040")
                    cmbModel.Items.Add("DS050")
                    cmbModel.Items.Add("DS060")
                    optSPH.Enabled = True
                    optSPL.Enabled = True
                End If
            Case "NGB"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' NGB shares the small-range buttons, so it enables optSPL and optSPH too, here
                ' with four DH models.
                If AIR = 1 And R134 = 1 Then
                    cmbModel.Items.Add("DH4")
                    cmbModel.Items.Add("DH6")
                    cmbModel.Items.Add("DH12")
                    cmbModel.Items.Add("DH22")
                    optSPH.Enabled = True
                    optSPL.Enabled = True
                End If
            Case "PST"

                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' In this ElseIf chain only the first matching combination fills the list.
                ' Air-cooled 50 Hz gets 17 models, DS075 to DS1800, and re-enables both
                ' large-range buttons.
                If AIR = 1 And HERTZ50 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("DS075")
                    cmbModel.Items.Add("DS095")
                    cmbModel.Items.Add("DS120")
                    cmbModel.Items.Add("DS140")
                    cmbModel.Items.Add("DS180")
                    cmbModel.Items.Add("DS220")
                    cmbModel.Items.Add("DS260")
                    cmbModel.Items.Add("DS300")
                    cmbModel.Items.Add("DS350")
                    cmbModel.Items.Add("DS460")
                    cmbModel.Items.Add("DS520")
                    cmbModel.Items.Add("DS630")
                    cmbModel.Items.Add("DS750")
                    cmbModel.Items.Add("DS900")
                    cmbModel.Items.Add("DS1200")
                    cmbModel.Items.Add("DS1500")
                    cmbModel.Items.Add("DS1800")
                    optPSH.Enabled = True
                    optPST.Enabled = True
                ElseIf AIR = 0 And HERTZ50 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("DS220W")
                    cmbModel.Items.Add("DS260W")
                    cmbModel.Items.Add("DS300W")
                    cmbModel.Items.Add("DS350W")
                    cmbModel.Items.Add("DS460W")
                    cmbModel.Items.Add("DS520W")
                    cmbModel.Items.Add("DS630W")
                    cmbModel.Items.Add("DS750W")
                    cmbModel.Items.Add("DS900W")
                    cmbModel.Items.Add("DS1200W")
                    cmbModel.Items.Add("DS1500W")
                    cmbModel.Items.Add("DS1800W")
                ElseIf AIR = 1 And HERTZ60 = 1 And R407 = 1 Then
                    ' The label is set again next to the list, so the label and the 16 names that
                    ' follow come from the same branch.
                    optPST.Text = " DS70-1980 "
                    cmbModel.Items.Add("DS70")
                    cmbModel.Items.Add("DS90")
                    cmbModel.Items.Add("DS130")
                    cmbModel.Items.Add("DS150")
                    cmbModel.Items.Add("DS175")
                    cmbModel.Items.Add("DS250")
                    cmbModel.Items.Add("DS280")
                    cmbModel.Items.Add("DS340")
                    cmbModel.Items.Add("DS390")
                    cmbModel.Items.Add("DS490")
                    cmbModel.Items.Add("DS700")
                    cmbModel.Items.Add("DS840")
                    cmbModel.Items.Add("DS1020")
                    cmbModel.Items.Add("DS1320")
                    cmbModel.Items.Add("DS1650")
                    cmbModel.Items.Add("DS1980")
                ElseIf AIR = 0 And HERTZ60 = 1 And R407 = 1 Then
                    optPST.Text = "DS250-1980"
                    cmbModel.Items.Add("DS250W")
                    cmbModel.Items.Add("DS280W")
                    cmbModel.Items.Add("DS340W")
                    cmbModel.Items.Add("DS390W")
                    cmbModel.Items.Add("DS490W")
                    cmbModel.Items.Add("DS560W")
                    cmbModel.Items.Add("DS700W")
                    cmbModel.Items.Add("DS840W")
                    cmbModel.Items.Add("DS1020W")
                    cmbModel.Items.Add("DS1320W")
                    cmbModel.Items.Add("DS1650W")
                    cmbModel.Items.Add("DS1980W")
                    ' Only PST is enabled for water-cooled 60 Hz; the PSH case below has no
                    ' water-cooled branch.
                    optPST.Enabled = True
                End If
            Case "PSH"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' The 50 Hz and 60 Hz lists match except that 60 Hz adds DH460, giving 11 and 12
                ' entries.
                If AIR = 1 And HERTZ50 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("DH030")
                    cmbModel.Items.Add("DH045")
                    cmbModel.Items.Add("DH065")
                    cmbModel.Items.Add("DH090")
                    cmbModel.Items.Add("DH120")
                    cmbModel.Items.Add("DH160")
                    cmbModel.Items.Add("DH200")
                    cmbModel.Items.Add("DH230")
                    cmbModel.Items.Add("DH290")
                    cmbModel.Items.Add("DH380")
                    cmbModel.Items.Add("DH630")
                    optPSH.Enabled = True
                    optPST.Enabled = True
                ElseIf AIR = 1 And HERTZ60 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("DH030")
                    cmbModel.Items.Add("DH045")
                    cmbModel.Items.Add("DH065")
                    cmbModel.Items.Add("DH090")
                    cmbModel.Items.Add("DH120")
                    cmbModel.Items.Add("DH160")
                    cmbModel.Items.Add("DH200")
                    cmbModel.Items.Add("DH230")
                    cmbModel.Items.Add("DH290")
                    cmbModel.Items.Add("DH380")
                    cmbModel.Items.Add("DH460")
                    cmbModel.Items.Add("DH630")
                    optPSH.Enabled = True
                    optPST.Enabled = True
                End If
        End Select

        ' Slots 1–11 hold the small capacities 2 to 60 in ascending order; slots 12–14 are zero
        ' padding before the next group.
        MDL(1) = 2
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
        MDL(12) = 0
        MDL(13) = 0
        MDL(14) = 0
        'Modelli SPX_SF
        MDL(15) = 75
        MDL(16) = 95
        MDL(17) = 0
        MDL(18) = NumeroModelli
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
        'Modelli PM
        MDL(33) = 30
        MDL(34) = 45
        MDL(35) = 65
        MDL(36) = 90
        MDL(37) = NumeroModelli
        MDL(38) = 160
        MDL(39) = 200
        MDL(40) = 230
        MDL(41) = 290
        MDL(42) = 380
        MDL(43) = 460
        MDL(44) = 630
        ' Zeroing 45–73 also clears the 800, 1000 and 1200 that Gamme_SOLVOTIA_BRAMERIX stores at
        ' 45–47, so those values do not carry over to this brand.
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
        MDL(58) = 0
        MDL(59) = 0
        MDL(60) = 0
        MDL(61) = 0
        MDL(62) = 0
        MDL(63) = 0
        MDL(64) = 0
        MDL(65) = 0
        MDL(66) = 0
        MDL(67) = 0
        MDL(68) = 0
        MDL(69) = 0
        MDL(70) = 0
        MDL(71) = 0
        MDL(72) = 0
        MDL(73) = 0
        'MODELLI TO USE IF NO CHOSEN
        MDL(74) = 4
        MDL(75) = 6
        MDL(76) = 12
        MDL(77) = 18

        ' Zeroing 100–107 clears the capacities that Gamme_SOLVOTIA_BRAMERIX writes at 103–107, so
        ' they do not survive a switch to this brand.
        MDL(100) = 0
        MDL(101) = 0
        MDL(102) = 0
        MDL(103) = 0
        MDL(104) = 0
        MDL(105) = 0
        MDL(106) = 0
        MDL(107) = 0

    End Sub

    ''' <summary>
    ''' Builds the screen for the second brand, which uses only the SPL and PST buttons. Visibility
    ''' is reset first, then each flag block sets labels and enabled state. As in Gamme_Prisavel the
    ''' blocks are independent Ifs, so a later match wins.
    ''' </summary>
    Private Sub Gamme_SOLVOTIA_BRAMERIX()

        ' Only optPST is visible by default. optSPL appears only in the two air-cooled R134
        ' blocks, and optSPH, optPSH and optZENMEREX stay hidden for the rest of the routine.
        optSPL.Visible = False
        optSPH.Visible = False
        optPST.Visible = True
        optPSH.Visible = False
        optZENMEREX.Visible = False

        ' Air-cooled R134 turns the small range on and PST off. The water-cooled R134 blocks
        ' switch both off, so those combinations offer no range at all.
        If AIR = 1 And HERTZ50 = 1 And R134 = 1 Then
            optSPL.Visible = True : optSPL.Text = "GDD4 - 59HS" : optPST.Enabled = False : optSPL.Enabled = True
        End If
        If AIR = 1 And HERTZ50 = 1 And R407 = 1 Then
            optPST.Text = "GDD76 - 1800HS" : optSPL.Enabled = False : optPST.Enabled = True
        End If
        If AIR = 0 And HERTZ50 = 1 And R134 = 1 Then
            optSPL.Enabled = False : optPST.Enabled = False
        End If
        If AIR = 0 And HERTZ50 = 1 And R407 = 1 Then
            optSPL.Enabled = False : optPST.Enabled = True : optPST.Text = "GDD220 - 1800HSW"
        End If
        If AIR = 1 And HERTZ60 = 1 And R134 = 1 Then
            optSPL.Visible = True : optSPL.Enabled = True : optPST.Enabled = False : optSPL.Text = "GDD10 - 175HS"
        End If
        ' Air-cooled 60 Hz R407 labels PST for the 200–6000 span, the widest here, matching the 17
        ' GDD models listed in the PST case.
        If AIR = 1 And HERTZ60 = 1 And R407 = 1 Then
            optPST.Text = "GDD200 - 6000HS" : optSPL.Enabled = False : optPST.Enabled = True
        End If
        If AIR = 0 And HERTZ60 = 1 And R134 = 1 Then
            optSPL.Enabled = False : optPST.Enabled = False
        End If
        If AIR = 0 And HERTZ60 = 1 And R407 = 1 Then
            optSPL.Enabled = False : optPST.Enabled = True : optPST.Text = "GDD700 - 6000HSW"
        End If

        ' Only SPL and PST are handled here. For any other GammaDryer value, including the NGB and
        ' PSH codes that the other brand uses, cmbModel keeps its previous items.
        Select Case GammaDryer
            Case "SPL"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' These two checks are separate Ifs, not ElseIf. Each air-cooled R134 frequency
                ' adds its own ten models: 4–59 at 50 Hz and 10–175 at 60 Hz.
                If AIR = 1 And HERTZ50 = 1 And R134 = 1 Then
                    cmbModel.Items.Add("GDD4HS")
                    cmbModel.Items.Add("GDD6HS")
                    cmbModel.Items.Add("GDD9HS")
                    cmbModel.Items.Add("GDD12HS")
                    cmbModel.Items.Add("GDD18HS")
                    cmbModel.Items.Add("GDD24HS")
                    cmbModel.Items.Add("GDD30HS")
                    cmbModel.Items.Add("GDD39HS")
                    cmbModel.Items.Add("GDD49HS")
                    cmbModel.Items.Add("GDD59HS")
                End If
                If AIR = 1 And HERTZ60 = 1 And R134 = 1 Then
                    cmbModel.Items.Add("GDD10HS")
                    cmbModel.Items.Add("GDD15HS")
                    cmbModel.Items.Add("GDD25HS")
                    cmbModel.Items.Add("GDD35HS")
                    cmbModel.Items.Add("GDD50HS")
                    cmbModel.Items.Add("GDD75HS")
                    cmbModel.Items.Add("GDD100HS")
                    cmbModel.Items.Add("GDD125HS")
                    cmbModel.Items.Add("GDD150HS")
                    cmbModel.Items.Add("GDD175HS")
                End If
            Case "PST"

                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' Four independent Ifs fill the PST list. Each frequency gets 17 air-cooled or 12
                ' water-cooled models, and the water-cooled names end in W.
                If AIR = 1 And HERTZ50 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("GDD76HS")
                    cmbModel.Items.Add("GDD95HS")
                    cmbModel.Items.Add("GDD120HS")
                    cmbModel.Items.Add("GDD140HS")
                    cmbModel.Items.Add("GDD180HS")
                    cmbModel.Items.Add("GDD220HS")
                    cmbModel.Items.Add("GDD260HS")
                    cmbModel.Items.Add("GDD300HS")
                    cmbModel.Items.Add("GDD350HS")
                    cmbModel.Items.Add("GDD460HS")
                    cmbModel.Items.Add("GDD520HS")
                    cmbModel.Items.Add("GDD630HS")
                    cmbModel.Items.Add("GDD750HS")
                    cmbModel.Items.Add("GDD900HS")
                    cmbModel.Items.Add("GDD1210HS")
                    cmbModel.Items.Add("GDD1500HS")
                    cmbModel.Items.Add("GDD1800HS")

                End If

                If AIR = 0 And HERTZ50 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("GDD220HSW")
                    cmbModel.Items.Add("GDD260HSW")
                    cmbModel.Items.Add("GDD300HSW")
                    cmbModel.Items.Add("GDD350HSW")
                    cmbModel.Items.Add("GDD460HSW")
                    cmbModel.Items.Add("GDD520HSW")
                    cmbModel.Items.Add("GDD630HSW")
                    cmbModel.Items.Add("GDD750HSW")
                    cmbModel.Items.Add("GDD900HSW")
                    cmbModel.Items.Add("GDD1200HSW")
                    cmbModel.Items.Add("GDD1500HSW")
                    cmbModel.Items.Add("GDD1800HSW")
                End If

                If AIR = 1 And HERTZ60 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("GDD200HS")
                    cmbModel.Items.Add("GDD250HS")
                    cmbModel.Items.Add("GDD325HS")
                    cmbModel.Items.Add("GDD400HS")
                    cmbModel.Items.Add("GDD500HS")
                    cmbModel.Items.Add("GDD700HS")
                    cmbModel.Items.Add("GDD800HS")
                    cmbModel.Items.Add("GDD1000HS")
                    cmbModel.Items.Add("GDD1200HS")
                    cmbModel.Items.Add("GDD1400HS")
                    cmbModel.Items.Add("GDD1600HS")
                    cmbModel.Items.Add("GDD2000HS")
                    cmbModel.Items.Add("GDD2400HS")
                    cmbModel.Items.Add("GDD3000HS")
                    cmbModel.Items.Add("GDD3800HS")
                    cmbModel.Items.Add("GDD5000HS")
                    cmbModel.Items.Add("GDD6000HS")

                End If

                If AIR = 0 And HERTZ60 = 1 And R407 = 1 Then
                    cmbModel.Items.Add("GDD700HSW")
                    cmbModel.Items.Add("GDD800HSW")
                    cmbModel.Items.Add("GDD1000HSW")
                    cmbModel.Items.Add("GDD1200HSW")
                    cmbModel.Items.Add("GDD1400HSW")
                    cmbModel.Items.Add("GDD1600HSW")
                    cmbModel.Items.Add("GDD2000HSW")
                    cmbModel.Items.Add("GDD2400HSW")
                    cmbModel.Items.Add("GDD3000HSW")
                    cmbModel.Items.Add("GDD3800HSW")
                    cmbModel.Items.Add("GDD5000HSW")
                    cmbModel.Items.Add("GDD6000HSW")

                End If
        End Select

        ' Slot 1 is 0 for this brand, while Gamme_Prisavel puts 2 here.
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
        MDL(12) = 0
        MDL(13) = 0
        MDL(14) = 0
        'Modelli SPX_SF
        MDL(15) = 75
        MDL(16) = 95
        MDL(17) = 0
        MDL(18) = NumeroModelli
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
        'Modelli PM
        MDL(33) = 30
        MDL(34) = 45
        MDL(35) = 65
        MDL(36) = 90
        MDL(37) = NumeroModelli
        MDL(38) = 160
        MDL(39) = 200
        MDL(40) = 230
        MDL(41) = 290
        MDL(42) = 380
        MDL(43) = 460
        MDL(44) = 630
        'Modelli HF
        MDL(45) = 800
        MDL(46) = 1000
        MDL(47) = 1200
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
        MDL(58) = 0
        MDL(59) = 0
        MDL(60) = 0
        MDL(61) = 0
        MDL(62) = 0
        MDL(63) = 0
        MDL(64) = 0
        MDL(65) = 0
        MDL(66) = 0
        MDL(67) = 0
        MDL(68) = 0
        MDL(69) = 0
        MDL(70) = 0
        MDL(71) = 0
        MDL(72) = 0
        MDL(73) = 0
        MDL(74) = 0
        MDL(75) = 0
        MDL(76) = 0
        'MODELLI TO USE IF NO CHOSEN
        MDL(77) = 4
        MDL(78) = 6
        MDL(79) = 12
        MDL(80) = 18
        ' Slots 103–107 get 800 to 1800. Slots 81–102 are not written, so they keep earlier
        ' values; for 100–102 those are the zeros that Gamme_Prisavel writes.
        MDL(103) = 800
        MDL(104) = 1000
        MDL(105) = 1200
        MDL(106) = 1500
        MDL(107) = 1800
    End Sub

End Class
