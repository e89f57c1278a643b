Partial Module PST


    ''' <summary>
    ''' There is no Case Else, so an indice not listed leaves all four outputs holding their
    ''' previous values.
    ''' </summary>
    Public Sub Valori_Primo_Tentativo(ByVal indice)
        ' Each matched case writes the same four variables, none of them local, so callers read
        ' the first guesses from that shared state and not from a return value. indice is declared
        ' without a type, so whatever value the caller passes is compared with the numeric case
        ' labels, and only the listed sizes match.
        Select Case indice

            ' From size 40 through size 180 the air flow is a fixed number that ignores both
            ' T_Ambiente and AIR, while the discharge pressure still varies with T_Ambiente.
            Case 40
                Portata_Aria_Nm3_h = 225
                ' The evaporator inlet pressure is a plain constant for each size and depends on
                ' neither T_Ambiente nor AIR.
                Pressione_ingresso_evaporatore_bara = 5.76
                ' Discharge pressure is a cubic in T_Ambiente with coefficients that differ per
                ' size. For example, T_Ambiente = 25 gives 0.15625 + 1.25 + 6.56 + 11.034 = 19.0
                ' bara.
                Pressione_mand_compress_bara = (0.00001 * (T_Ambiente) ^ 3 + 0.002 * (T_Ambiente) ^ 2 + 0.2624 * (T_Ambiente) + 11.034)
                ' Every size sets the evaporator air inlet 10 degrees below T_Ingr_Dryer.
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 50
                Portata_Aria_Nm3_h = 273
                Pressione_ingresso_evaporatore_bara = 5.65
                ' This size alone has a negative cubic term. At T_Ambiente = 25 it gives -0.09375
                ' + 2.125 + 6.1225 + 13.28 = 21.43 bara.
                Pressione_mand_compress_bara = (-0.000006 * (T_Ambiente) ^ 3 + 0.0034 * (T_Ambiente) ^ 2 + 0.2449 * (T_Ambiente) + 13.28)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 60
                Portata_Aria_Nm3_h = 330
                Pressione_ingresso_evaporatore_bara = 5.3
                ' The leading coefficient is 0.00003 written at full double precision.
                Pressione_mand_compress_bara = (3.0000000000000004E-05 * (T_Ambiente) ^ 3 + 0.0015 * (T_Ambiente) ^ 2 + 0.247 * (T_Ambiente) + 9.488)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 75
                Portata_Aria_Nm3_h = 425
                Pressione_ingresso_evaporatore_bara = 5.73
                ' This uses the same leading coefficient as size 60 with different lower terms. At
                ' T_Ambiente = 25 it gives 0.46875 + 1.0625 + 5.665 + 9.584 = 16.78 bara.
                Pressione_mand_compress_bara = (3.0000000000000004E-05 * (T_Ambiente) ^ 3 + 0.0017 * (T_Ambiente) ^ 2 + 0.2266 * (T_Ambiente) + 9.584)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 95
                Portata_Aria_Nm3_h = 535
                Pressione_ingresso_evaporatore_bara = 5.6
                ' At T_Ambiente = 25 this gives 0.3125 + 1.75 + 5.635 + 11.158 = 18.86 bara.
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0028 * (T_Ambiente) ^ 2 + 0.2254 * (T_Ambiente) + 11.158)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 115
                Portata_Aria_Nm3_h = 600
                Pressione_ingresso_evaporatore_bara = 5.7
                ' At T_Ambiente = 25 this gives 0.3125 + 1.4375 + 6.2725 + 9.3113 = 17.33 bara,
                ' and size 120 reuses the same result.
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0023 * (T_Ambiente) ^ 2 + 0.2509 * (T_Ambiente) + 9.3113)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            ' This case uses the same inlet pressure and the same discharge polynomial as size
            ' 115. Only the air flow differs.
            Case 120
                Portata_Aria_Nm3_h = 650
                Pressione_ingresso_evaporatore_bara = 5.7
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0023 * (T_Ambiente) ^ 2 + 0.2509 * (T_Ambiente) + 9.3113)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 140
                Portata_Aria_Nm3_h = 745
                Pressione_ingresso_evaporatore_bara = 5.67
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0019 * (T_Ambiente) ^ 2 + 0.2692 * (T_Ambiente) + 9.9707)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 180
                Portata_Aria_Nm3_h = 960
                Pressione_ingresso_evaporatore_bara = 5.55
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0024 * (T_Ambiente) ^ 2 + 0.2439 * (T_Ambiente) + 9.2133)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 220
                ' Only AIR = 1 takes this branch. Any other AIR value gets the fixed flow in the
                ' Else.
                If (AIR = 1) Then
                    ' For sizes 220 and 260 both branches are constants, so T_Ambiente changes
                    ' only the discharge pressure for these sizes.
                    Portata_Aria_Nm3_h = 1177
                Else
                    Portata_Aria_Nm3_h = 1229
                End If
                Pressione_ingresso_evaporatore_bara = 5.86
                Pressione_mand_compress_bara = (0.00001 * (T_Ambiente) ^ 3 + 0.0025 * (T_Ambiente) ^ 2 + 0.2253 * (T_Ambiente) + 8.521)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 260
                ' Here the AIR = 1 flow is 35 Nm3/h below the other branch, against a gap of 52
                ' Nm3/h for size 220.
                If (AIR = 1) Then
                    Portata_Aria_Nm3_h = 1398
                Else
                    Portata_Aria_Nm3_h = 1433
                End If
                Pressione_ingresso_evaporatore_bara = 5.82
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0019 * (T_Ambiente) ^ 2 + 0.2471 * (T_Ambiente) + 8.621)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 300
                If (AIR = 1) Then
                    ' With AIR = 1 the flow falls linearly as ambient temperature rises. For
                    ' example, T_Ambiente = 25 gives -18.489*25 + 2245.5 = 1783.3 Nm3/h.
                    Portata_Aria_Nm3_h = (-18.489 * (T_Ambiente)) + 2245.5
                Else
                    ' The two branches give equal flow near T_Ambiente = 31.2, since (2245.5 -
                    ' 1669) / 18.489 is about 31.2. Below that temperature the AIR = 1 flow is the
                    ' larger one.
                    Portata_Aria_Nm3_h = 1669
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0022 * (T_Ambiente) ^ 2 + 0.2556 * (T_Ambiente) + 9.492)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 350
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -618.975 + 2719.2 = 2100.2 Nm3/h, above the
                    ' fixed 1955 of the other branch.
                    Portata_Aria_Nm3_h = (-24.759 * (T_Ambiente)) + 2719.2
                Else
                    Portata_Aria_Nm3_h = 1955
                End If
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0023 * (T_Ambiente) ^ 2 + 0.2368 * (T_Ambiente) + 9.3447)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 460
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -839.95 + 3586.4 = 2746.45 Nm3/h, against the
                    ' fixed 2551.
                    Portata_Aria_Nm3_h = (-33.598 * (T_Ambiente)) + 3586.4
                Else
                    Portata_Aria_Nm3_h = 2551
                End If
                Pressione_ingresso_evaporatore_bara = 5.83
                Pressione_mand_compress_bara = (0.00001 * (T_Ambiente) ^ 3 + 0.0024 * (T_Ambiente) ^ 2 + 0.238 * (T_Ambiente) + 9.364)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10


            Case 520
                If (AIR = 1) Then
                    Portata_Aria_Nm3_h = (-37.43 * (T_Ambiente)) + 4057.2
                Else
                    Portata_Aria_Nm3_h = 2932
                End If
                Pressione_ingresso_evaporatore_bara = 5.78
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0022 * (T_Ambiente) ^ 2 + 0.2428 * (T_Ambiente) + 10.273)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 630
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -1116.775 + 4893.4 = 3776.6 Nm3/h, against the
                    ' fixed 3488 of the other branch.
                    Portata_Aria_Nm3_h = (-44.671 * (T_Ambiente)) + 4893.4
                Else
                    Portata_Aria_Nm3_h = 3488
                End If
                Pressione_ingresso_evaporatore_bara = 5.75
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0021 * (T_Ambiente) ^ 2 + 0.2424 * (T_Ambiente) + 9.26)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 750
                If (AIR = 1) Then
                    Portata_Aria_Nm3_h = (-53.785 * (T_Ambiente)) + 5863.9
                Else
                    Portata_Aria_Nm3_h = 4227
                End If
                Pressione_ingresso_evaporatore_bara = 5.78
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0025 * (T_Ambiente) ^ 2 + 0.2392 * (T_Ambiente) + 10.391)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 900
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -1627.825 + 7007.8 = 5379.98 Nm3/h. The
                    ' branches meet near T_Ambiente = 29.8, where both give about 5069.
                    Portata_Aria_Nm3_h = (-65.113 * (T_Ambiente)) + 7007.8
                Else
                    Portata_Aria_Nm3_h = 5069
                End If
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0024 * (T_Ambiente) ^ 2 + 0.2466 * (T_Ambiente) + 10.397)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            ' Both sizes in this list receive identical first-guess values.
            Case 1200, 2400
                '*******************************************************************
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -1874.05 + 8483.1 = 6609.05 Nm3/h, already
                    ' below the fixed 6662, because the two branches meet near T_Ambiente = 24.3.
                    Portata_Aria_Nm3_h = (-74.962 * (T_Ambiente)) + 8483.1
                Else
                    Portata_Aria_Nm3_h = 6662
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                ' At T_Ambiente = 25 this gives 0.3125 + 1.125 + 6.5775 + 9.6307 = 17.65 bara.
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0018 * (T_Ambiente) ^ 2 + 0.2631 * (T_Ambiente) + 9.6307)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            ' Both sizes in this list receive identical first-guess values.
            Case 1500, 3000    '*******************************************************************
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -2374.4 + 10641 = 8266.6 Nm3/h, just under the
                    ' fixed 8320. The branches meet near T_Ambiente = 24.4.
                    Portata_Aria_Nm3_h = (-94.976 * (T_Ambiente)) + 10641
                Else
                    Portata_Aria_Nm3_h = 8320
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.002 * (T_Ambiente) ^ 2 + 0.2651 * (T_Ambiente) + 9.7063)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            ' Both sizes in this list receive identical first-guess values.
            Case 1800, 3600    '*******************************************************************
                If (AIR = 1) Then
                    ' At T_Ambiente = 25 this gives -3143 + 13178 = 10035 Nm3/h, above the fixed
                    ' 9906. The branches meet near T_Ambiente = 26.
                    Portata_Aria_Nm3_h = (-125.72 * (T_Ambiente)) + 13178
                Else
                    Portata_Aria_Nm3_h = 9906
                End If
                Pressione_ingresso_evaporatore_bara = 5.75
                Pressione_mand_compress_bara = (0.00002 * (T_Ambiente) ^ 3 + 0.0019 * (T_Ambiente) ^ 2 + 0.2505 * (T_Ambiente) + 10.066)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10


        End Select

        ' Only exact equality triggers this nudge, so a value a fraction away from DWPC is left as
        ' it is. Every matched case sets the temperature to T_Ingr_Dryer - 10, so this compares
        ' T_Ingr_Dryer - 10 with DWPC.
        If Temperatura_Aria_ingresso_evaporatore_C = DWPC Then
            ' With T_Ingr_Dryer = 35 and DWPC = 25, the computed 25 matches exactly and becomes
            ' 26. The check runs after the Select even when no case matched, and then it tests the
            ' value left from an earlier call.
            Temperatura_Aria_ingresso_evaporatore_C = Temperatura_Aria_ingresso_evaporatore_C + 1
        End If
    End Sub

End Module
