' Loads the fixed design values for an exchanger pack into module-level variables and copies each
' one into a fixed slot of Numero_Riga, so later code can read a value either by name or by index.
' Costanti_Comuni sets the values that do not depend on pack type: pressure drops, demister size
' and a derived demister velocity, circuit dimensions, connection sizes and text configuration
' codes. Caratteristiche_Pacco_Scambiatore sets the per-pack values chosen by Tipo_Pacco, and
' every case writes the same slots. Costanti_Comuni reads slots 22 and 24, so those must hold
' their values before it is called.
Partial Module PST
    ''' <summary>
    ''' Fills slots 47, 61, 85 to 88, 125, 165 to 174 and 176 to 184; its only inputs are slots 22
    ''' and 24, read for the demister velocity.
    ''' </summary>
    Public Sub Costanti_Comuni()

        'evaporatore

        Delta_p_evaporatore_bar = 0.0
        ' The slot gets a copy of the number at assignment time, so changing the variable later
        ' does not update the slot.
        Numero_Riga(47) = Delta_p_evaporatore_bar

        'condensatore
        dp_condensatore_bar = 0.2
        Numero_Riga(61) = dp_condensatore_bar

        'demister
        altezza_demister_mm = 335.0
        ' Slots 85 and 86 are read back by the velocity formula below, so these assignments must
        ' come before it.
        Numero_Riga(85) = altezza_demister_mm
        larghezza_demister_mm = 150.0
        Numero_Riga(86) = larghezza_demister_mm
        profondità_demister_mm = 25.0
        Numero_Riga(87) = profondità_demister_mm
        ' Divides slot 22 by 3600 and by the face area height × width in mm², then by one more
        ' than slot 24, and multiplies by 1e6 to turn mm² into m². Example: slot 22 = 3600 and
        ' slot 24 = 0 give 3600 / 3600 = 1, then 1 / 335 / 150 ≈ 1.99e-5, then ≈ 19.9 after × 1e6.
        velocità_demister_Nm_s = Numero_Riga(22) / 3600 / Numero_Riga(85) / Numero_Riga(86) / (Numero_Riga(24) + 1) * 1000000.0
        Numero_Riga(88) = velocità_demister_Nm_s
        coefficiente_demister = 40.0
        Numero_Riga(125) = coefficiente_demister

        '*******************************************************
        '******** EVAPORATORE *********
        '*******************************************************
        Lunghezza_circuiti_aria_lato_1_mm = 458.0
        ' Slots 165 to 170 hold the circuit dimensions in mm, in the same order as the
        ' assignments.
        Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
        Lunghezza_circuiti_A_A_lato_1_mm = 216.0
        Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
        Altezza_circuiti_A_A_lato_2_mm = 203.0
        Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
        ' Derived rather than fixed: with the values above it is 458 − 216 = 242 mm, so editing
        ' either side-1 length changes slot 168.
        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm
        Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
        Altezza_circuiti_evap_Lato_Refr_mm = 216.3
        Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
        Larghezza_circuiti_mm = 249.3
        Numero_Riga(170) = Larghezza_circuiti_mm
        '*******************************************************

        Inletfreon_mm = 30.0
        ' Inlet and outlet sizes are set equal (30 mm), as are the two opening sizes (7 mm).
        Numero_Riga(171) = Inletfreon_mm
        Outletfreon_mm = 30.0
        Numero_Riga(172) = Outletfreon_mm
        Inletfreonopen_mm = 7.0
        Numero_Riga(173) = Inletfreonopen_mm
        Outletfreonopen_mm = 7.0
        Numero_Riga(174) = Outletfreonopen_mm

        '*******************************************************
        '******* scambiatore aria aria *******
        '*******************************************************
        Conf1_A_A = "OSF"
        ' Slots 176 to 184 receive text codes rather than numbers, so Numero_Riga holds mixed
        ' values, and code that reads these slots gets strings.
        Numero_Riga(176) = Conf1_A_A
        Conf2_A_A = "OSF"
        Numero_Riga(177) = Conf2_A_A
        Config_A_A = "ainlet1-aoutlet2"
        Numero_Riga(178) = Config_A_A
        Deflusso_A_A = "X"
        Numero_Riga(179) = Deflusso_A_A

        '******************************************************
        '******* evaporatore ******* 
        '******************************************************

        Conf1_Evap = "OSF"
        Numero_Riga(181) = Conf1_Evap
        Conf2_Evap = "RLF"
        Numero_Riga(182) = Conf2_Evap
        Config_Evap = "air1-refr2"
        Numero_Riga(183) = Config_Evap
        Deflusso_Evap = "C"
        Numero_Riga(184) = Deflusso_Evap
    End Sub
    ''' <summary>
    ''' Chooses the pack values by Tipo_Pacco. A value outside 1 to 5 matches no Case, so slots 81,
    ''' 82, 162 to 164 and 186 to 190 keep what they held before.
    ''' </summary>
    Sub Caratteristiche_Pacco_Scambiatore()

        Select Case Tipo_Pacco

                ' Case 1 has the smallest circuit counts and manifold areas. Both grow with the
                ' case number up to Case 5.
                Case 1

                    '************************************************************
                    '****** D109 - Scambiatore - File 3035 if D109 *******
                    '************************************************************
                    'evaporatore
                    fcAa = 0.91
                    Numero_Riga(81) = fcAa
                    fcEvap = 0.75
                    Numero_Riga(82) = fcEvap

                    '******* scambiatore aria aria *******

                    NC_aria_A_A_più_in_evap = 3.0
                    Numero_Riga(162) = NC_aria_A_A_più_in_evap
                    ' In each case, the outlet air-air count and the evaporator count are equal,
                    ' and the first count is one less (3/4/4 here, and 19/20/20 in Case 5).
                    NC_aria_A_A_out = 4.0
                    Numero_Riga(163) = NC_aria_A_A_out

                    '******** evaporatore *********
                    NC_R407c_evap = 4.0
                    Numero_Riga(164) = NC_R407c_evap

                    ' In each case, the side-2 manifold area is smaller than the side-1 area.
                    inLetArManif_lato_1_m2 = 0.006836035652173914
                    Numero_Riga(186) = inLetArManif_lato_1_m2
                    inLetArManif_lato_2_m2 = 0.006081262173913044
                    Numero_Riga(187) = inLetArManif_lato_2_m2
                    ' Cases 1 and 2 share this connection area, and Cases 3 and 4 share a larger
                    ' one. Only Case 5 has its own.
                    ArConn_m2 = 0.0015904312808798311
                    Numero_Riga(188) = ArConn_m2
                    ' In each case, the side-1 and side-2 collector widths are the same number.
                    LarghcollettoreSboccoLato1_m = 0.029956956521739134
                    Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                    LarghcollettoreUscitaLato2_m = 0.029956956521739134
                    Numero_Riga(190) = LarghcollettoreUscitaLato2_m

                Case 2

                    '************************************************************
                    '****** D110 - Scambiatore - File 3035 if D110 *******
                    '************************************************************
                    'evaporatore
                    fcAa = 0.91
                    ' Cases 1 to 3 use the same correction factors, 0.91 and 0.75. Only the
                    ' counts, areas and widths differ between them.
                    Numero_Riga(81) = fcAa
                    fcEvap = 0.75
                    Numero_Riga(82) = fcEvap

                    '******* scambiatore aria aria *******

                    NC_aria_A_A_più_in_evap = 5.0
                    Numero_Riga(162) = NC_aria_A_A_più_in_evap
                    NC_aria_A_A_out = 6.0
                    Numero_Riga(163) = NC_aria_A_A_out

                    '******** evaporatore *********
                    NC_R407c_evap = 6.0
                    Numero_Riga(164) = NC_R407c_evap

                    inLetArManif_lato_1_m2 = 0.010742341739130436
                    Numero_Riga(186) = inLetArManif_lato_1_m2
                    inLetArManif_lato_2_m2 = 0.009556269130434782
                    Numero_Riga(187) = inLetArManif_lato_2_m2
                    ArConn_m2 = 0.0015904312808798311
                    Numero_Riga(188) = ArConn_m2
                    ' Width rises from 0.02996 m in Case 1 to 0.04708 m here. The manifold areas
                    ' above rise with it.
                    LarghcollettoreSboccoLato1_m = 0.04707521739130435
                    Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                    LarghcollettoreUscitaLato2_m = 0.04707521739130435
                    Numero_Riga(190) = LarghcollettoreUscitaLato2_m
                Case 3

                    '********************************************************************
                    '************** D111 -  Scambiatore
                    '********************************************************************

                    'evaporatore
                    fcAa = 0.91
                    Numero_Riga(81) = fcAa
                    fcEvap = 0.75
                    Numero_Riga(82) = fcEvap

                    '******* scambiatore aria aria *******

                    NC_aria_A_A_più_in_evap = 8.0
                    Numero_Riga(162) = NC_aria_A_A_più_in_evap
                    NC_aria_A_A_out = 9.0
                    Numero_Riga(163) = NC_aria_A_A_out

                    '******** evaporatore *********
                    NC_R407c_evap = 9.0
                    Numero_Riga(164) = NC_R407c_evap

                    inLetArManif_lato_1_m2 = 0.01660180086956522
                    Numero_Riga(186) = inLetArManif_lato_1_m2
                    inLetArManif_lato_2_m2 = 0.014768779565217393
                    Numero_Riga(187) = inLetArManif_lato_2_m2
                    ArConn_m2 = 0.0025652066129310796
                    Numero_Riga(188) = ArConn_m2
                    LarghcollettoreSboccoLato1_m = 0.07275260869565219
                    Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                    LarghcollettoreUscitaLato2_m = 0.07275260869565219
                    Numero_Riga(190) = LarghcollettoreUscitaLato2_m

                Case 4

                    '**********************************************************************
                    '***** D112 - Scambiatore - File 3002 tra 9 e 10 pagine ***********
                    '**********************************************************************

                    'evaporatore
                    fcAa = 0.95
                    ' Case 4 departs from Cases 1 to 3 with fcAa 0.95 and a much lower fcEvap of
                    ' 0.45.
                    Numero_Riga(81) = fcAa
                    fcEvap = 0.45
                    Numero_Riga(82) = fcEvap

                    '******* scambiatore aria aria *******

                    NC_aria_A_A_più_in_evap = 11.0
                    Numero_Riga(162) = NC_aria_A_A_più_in_evap
                    NC_aria_A_A_out = 12.0
                    Numero_Riga(163) = NC_aria_A_A_out

                    '******** evaporatore *********
                    NC_R407c_evap = 12.0
                    Numero_Riga(164) = NC_R407c_evap

                    ' Case 4 gives its areas and widths as shorter literals, while the other cases
                    ' carry long fractional literals.
                    inLetArManif_lato_1_m2 = 0.022461260000000004
                    Numero_Riga(186) = inLetArManif_lato_1_m2
                    inLetArManif_lato_2_m2 = 0.019981290000000002
                    Numero_Riga(187) = inLetArManif_lato_2_m2
                    ArConn_m2 = 0.0025652066129310796
                    Numero_Riga(188) = ArConn_m2
                    LarghcollettoreSboccoLato1_m = 0.09843
                    Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                    LarghcollettoreUscitaLato2_m = 0.09843
                    Numero_Riga(190) = LarghcollettoreUscitaLato2_m

                Case 5

                    '********************************************************************
                    '************** D113 -  Scambiatore
                    '********************************************************************

                    'evaporatore
                    fcAa = 1.15
                    ' Case 5 is the only case where fcAa is above 1 (1.15). Its fcEvap is 0.7.
                    Numero_Riga(81) = fcAa
                    fcEvap = 0.7
                    Numero_Riga(82) = fcEvap

                    '******* scambiatore aria aria *******

                    NC_aria_A_A_più_in_evap = 19.0
                    Numero_Riga(162) = NC_aria_A_A_più_in_evap
                    NC_aria_A_A_out = 20.0
                    Numero_Riga(163) = NC_aria_A_A_out

                    '******** evaporatore *********
                    NC_R407c_evap = 20.0
                    Numero_Riga(164) = NC_R407c_evap

                    ' Case 5 has the largest manifold areas, connection area and collector widths
                    ' of the five cases.
                    inLetArManif_lato_1_m2 = 0.03808648434782609
                    Numero_Riga(186) = inLetArManif_lato_1_m2
                    inLetArManif_lato_2_m2 = 0.033881317826086964
                    Numero_Riga(187) = inLetArManif_lato_2_m2
                    ArConn_m2 = 0.004071504079052367
                    Numero_Riga(188) = ArConn_m2
                    LarghcollettoreSboccoLato1_m = 0.16690304347826088
                    Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                    LarghcollettoreUscitaLato2_m = 0.16690304347826088
                    Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            End Select
    End Sub
End Module
