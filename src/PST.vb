' Solves the working point of the dryer model given by an index and records its supply and
' connection data. CALCOLA_PST drives the work. It loads the inputs, the model data, first-guess
' values and inlet humidity. It then alternates convergence routines with paired update passes and
' error checks until the error terms reach 0.01 or ten rounds have run. Only a converged result
' gets the flow correction, output transposition and pressure-drop check. CaratteristichePST
' stands apart from that path and only sets Alim, AttacchiAria and AttacchiAcqua from the index
' and Freq, all through shared module-level variables.
Partial Module PST
    ''' <summary>
    ''' Any Freq other than exactly "50Hz" takes the 60Hz branch, which gives NPT threads instead of
    ''' BSP. An index not listed changes nothing. Models 40 to 180 never assign AttacchiAcqua, so it
    ''' keeps whatever an earlier call left; calling with 220 and then 40 leaves "3/4 BSP - F" or
    ''' "3/4 NPT - F" in place.
    ''' </summary>
    Public Sub CaratteristichePST(ByVal IndiceModello As Object)

        Select Case IndiceModello
            Case 40
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    ' At 60Hz only models 40 and 50 get the 115V supply; from 60 upward the 60Hz
                    ' supply is 230V single-phase.
                    Alim = "115V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 50
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "115V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 60
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 75
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 95
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            ' From 115 upward the supply becomes three-phase, 400V at 50Hz or 460V otherwise, and
            ' air connections grow to 2 inch.
            Case 115
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2  BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 120
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 140
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 180
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            ' From 220 upward a water connection is also set, with the same BSP/NPT choice as the
            ' air side.
            Case 220
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 260
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 300
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 350
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            ' From 460 upward the air connection is a flange size that is the same at either
            ' frequency, so only the water thread changes with Freq.
            Case 460
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If
            Case 520
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If
            Case 630
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If

            Case 750
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 900
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 1200
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 1500
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 1800
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 2400
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 3000
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ NPT - F"

                End If
            Case 3600
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ NPT - F"

                End If
        End Select
    End Sub
    ''' <summary>
    ''' Copies the current module inputs into the working variables the solver reads; CALCOLA_PST
    ''' calls it first, before model data and first guesses are loaded.
    ''' </summary>
    Public Sub Passaggio_variabili_input()
        Pressione_Aria_ingresso_dryer_bar_g = PRSC
        Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer
        Temperatura_Aria_scarico_condensa_C = DWPC
        Temperatura_Ambiente_C = T_Ambiente
        UR = UR
        UMREL = UMREL
        ' Superheat and subcooling are reset to 5.0 on every call, overwriting any earlier value,
        ' and are also stored in Numero_Riga entries 54 and 67.
        Surriscaldamento_C = 5.0
        Numero_Riga(54) = Surriscaldamento_C
        Sottoraffreddamento_C = 5.0
        Numero_Riga(67) = Sottoraffreddamento_C
    End Sub

    ''' <summary>
    ''' Results are left in shared variables. Before the pressure-drop check, DatiCoerenti is set
    ''' False when the flow cannot be brought within the limit.
    ''' </summary>
    Public Sub CALCOLA_PST(ByVal indice As Object, ByVal DWPC As Object, ByVal Dp_alta As Object, ByVal Cond_alta As Object, ByVal Dp_acqua As Object)
        Dim a As Object
        Dim b As Object

        Passaggio_variabili_input()
        ' Model data for the index and the first-guess values are in place before any update pass
        ' or error is computed.
        MODELLI_PST(indice, TEV, MODCP, Nothing, Nothing)
        Valori_Primo_Tentativo(indice)
        CalcolaUmiditàRelativaIN()

        ' Two update passes run back to back here and after every convergence step, and the error
        ' check reads the state left by the second pass.
        Aggiornamento_Calcolo_PST()
        Aggiornamento_Calcolo_PST()

        CalcolaErrore_PST()
        ' err3 counts only when AIR = 1, matching the condenser step that runs only then. If the
        ' first guess already meets 0.01 on every counted error, the loop is skipped.
        If AIR = 1 Then
            If err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01 Then GoTo CONVERGENZA_RAGGIUNTA
        Else
            If err1 <= 0.01 And err2 <= 0.01 And err4 <= 0.01 Then GoTo CONVERGENZA_RAGGIUNTA
        End If

        ' Each round adjusts, in turn, evaporator inlet air temperature, evaporator inlet
        ' pressure, compressor discharge pressure (AIR = 1 only) and air flow. Each adjustment is
        ' followed by two updates and a fresh error check, so the later steps start from the state
        ' the earlier ones left.
        For k = 1 To 10
            Converge_ARIA_ARIA(ARIA_ARIA_e_necess_e_disp, Temperatura_Aria_ingresso_evaporatore_C, 0.1, 0.001, 1, 15, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            CalcolaErrore_PST()
            Converge_EVAPORATORE(EVAPORATORE_e_necess_e_disp, Pressione_ingresso_evaporatore_bara, 0.1, 0.001, 1, 15, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            CalcolaErrore_PST()
            If AIR = 1 Then
                ConvergeMTD_calc(CONDENSATORE_MTDcalc_MTDreale, Pressione_mand_compress_bara, 0.1, 0.001, 1, 16, 1000, 1000)
                Aggiornamento_Calcolo_PST()
                Aggiornamento_Calcolo_PST()
                CalcolaErrore_PST()
            End If
            ' Air flow itself is the variable tuned here, so later steps in the next round see the
            ' new flow.
            ConvergeCOMPRESSORE(COMPRESSORE_Qevap_Resa_calcolata, Portata_Aria_Nm3_h, 10, 0.001, 1, 0, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            CalcolaErrore_PST()
            If AIR = 1 Then
                ' Setting k to 10 ends the loop after this round, because Next raises it to 11.
                ' Otherwise ten rounds run and the result is judged anyway.
                If err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01 Then k = 10
            Else
                If err1 <= 0.01 And err2 <= 0.01 And err4 <= 0.01 Then k = 10
            End If
        Next k

CONVERGENZA_RAGGIUNTA:
        ' Reached both by the early jump and after the loop; ControlloConvergenza alone decides
        ' ConvergenzaRaggiunta.
        ControlloConvergenza()
        ' Without convergence, the flow correction, output transposition, pressure-drop check and
        ' W suffix are all skipped, so those shared values keep what an earlier call left.
        If ConvergenzaRaggiunta = False Then GoTo Generatore2
        Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * CorrezionePortata
        ' The hot-inlet cut applies after CorrezionePortata; for example, 1000 Nm3/h with a
        ' correction of 1.0 and inlet air at 55 °C ends at 900.
        If Temperatura_Aria_ingresso_dryer_C >= 55 Then Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * 0.9
        Trasposizione_variabili_output()

        ' The allowed drop a is 15 times PRSC, capped at 60; PRSC 3 gives 45, while PRSC 7 gives
        ' 105 and so 60.
        If 0.15 * PRSC * 100.0 > 60.0 Then a = 60 Else a = 0.15 * PRSC * 100.0

        ' A drop over the limit is flagged outright unless automatico is 1. In that case the flow
        ' is scaled down, and the result is accepted only if the cut is at most 15%.
        If Dp > a Then
            If automatico = 1 Then
                ' With a = 60, Dp = 80 gives 0.75^0.5123 ≈ 0.863, a 13.7% cut, so Flow is reduced.
                ' Dp = 90 gives about 0.812, an 18.8% cut, which sets the flags instead.
                b = Flow * (a / Dp) ^ 0.5122950819672131
                If (Flow - b) / Flow > 0.15 Then
                    DatiCoerenti = False
                    Dp_alta = 1
                Else
                    Flow = b
                End If
            Else
                DatiCoerenti = False
                Dp_alta = 1
            End If
        End If
        If AIR = 0 Then Modello = Modello + "W"         'aggiunge la W al nome del modello.

Generatore2:
    End Sub


End Module
