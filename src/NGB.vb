''' <summary>
''' Sizes a refrigerated compressed-air dryer for one model by searching for the largest air flow
''' that the air-to-air exchanger, the evaporator and the refrigerating circuit can carry together,
''' then checking condensing temperature and pressure drop. MODELLI_NGB loads the module fields with
''' tube geometry and coefficients, resets TEV to 0, sets NGB_INDICE to 1 and fills the display data
''' through CaratteristicheNGB; CALCOLA_NGB calls it only when PGN_indice is 0. CALCOLA_NGB runs
''' nested coarse-to-fine searches joined by GoTo labels, reading enthalpy and moisture from
''' ENTALPIA through g and W and refrigerating capacity through PRESA and Pass after RESAFRIG. A
''' rejected case sets DatiCoerenti to 0 and jumps straight to the brand renaming at the end.
''' </summary>
Module NGB
    ''' <summary>
    ''' The formulas treat the air-to-air exchanger as NTAA tubes of inner diameter DITAA and outer
    ''' diameter DETAA inside a bore DIMAA over length LAA; the E fields describe the evaporator the
    ''' same way.
    ''' </summary>
    Dim DEMAA, DIMAA, LAA, DITAA, DETAA, NTAA As Object
    Dim DEME, DIME, LE, DITE, DETE, NTE, NCE As Object
    ''' <summary>
    ''' R5 multiplies the evaporator tube surface Sup_t, R7 scales both air-side film coefficients,
    ''' and R8 scales the refrigerant-side coefficient of models outside the SPH group.
    ''' </summary>
    Dim SEZD, R5, R7, R8 As Object
    ''' <summary>
    ''' CALCOLA_NGB declares its own local ESPDP, so its step sizes and pressure factor never touch
    ''' this field.
    ''' </summary>
    Dim ESPDP As Object
    ''' <summary>
    ''' CALCOLA_NGB sets this to 0 and each model case of MODELLI_NGB sets it to 1. A value of 3
    ''' halves PRESA and Pass during sizing and doubles Flow at the end, and the value also selects
    ''' the condensing limits.
    ''' </summary>
    Dim NGB_INDICE As Object
    Dim REFRIG As String
    ''' <summary>
    ''' 10 / R6 is the finest flow step; with R6 = 100, the test H = 10 / R6 means H has shrunk to
    ''' 0.1.
    ''' </summary>
    Dim R6 As Object
    Dim R10 As Object
    ''' <summary>
    ''' An index other than 4, 6, 12 or 18 leaves the previous MODEL, supply and connection strings
    ''' in place.
    ''' </summary>
    Sub CaratteristicheNGB(ByVal IndiceModello)
        Select IndiceModello
            Case 4
                MODEL = "SPH 004"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "3/8''"
                AttacchiAcqua = " - "
            Case 6
                MODEL = "SPH 006"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "3/8''"
                AttacchiAcqua = " - "
            Case 12
                MODEL = "SPH 012"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "1/2''"
                AttacchiAcqua = ""
            Case 18
                MODEL = "SPH 018"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "1/2''"
                AttacchiAcqua = ""
        End Select
    End Sub
    ''' <summary>
    ''' DWPC serves as the air temperature leaving the evaporator in every formula below. Results
    ''' leave through shared variables such as Flow, QAA, QEV, TOTCOND, Dp and T_Uscita_Dryer.
    ''' </summary>
    Public Sub CALCOLA_NGB(ByVal indice, ByVal DWPC, ByVal Dp_alta, ByVal Cond_alta)

        Dim Sup_alett1, Sup_alett2, Sup_t, Imp As Double
        Dim Temp_tubo, Diam_equiv, Diam_rel As Double
        Dim p1, p2, h1, h2 As Double
        Dim counter As Double
        Dim faso As Object
        Dim coeff As Double
        Dim Reynolds1, Reynolds2, H_servita As Double
        Dim v_scarico, v_ingresso, partenza, v_media As Double
        Dim condensatore, condalta As Double
        Dim T_media, DeltaHeat As Double
        Dim Dp_1, Dp_2, Dp_3 As Double
        Dim ESPDP, UmiditaRel As Double
        ' When MODELLI_NGB is skipped this stays 0, which means no halving, the 65 degree
        ' condensing limit and no /50 suffix.
        NGB_INDICE = 0
        If PGN_indice = 0 Then
            Call MODELLI_NGB(indice, TEV, MODCP, PA, PR)
        End If
        Dim pi As Double
        pi = 4.0 * Math.Atan(1)


        ' SPH models pass air through one round tube, so the flow area is a circle and the
        ' hydraulic diameter is DITE itself. Other models use the annulus around NTE tubes, with
        ' 4·area / wetted perimeter.
        If Modello = "SPH 004" Or Modello = "SPH 006" Or Modello = "SPH 012" Or Modello = "SPH 018" Or Modello = "SPH 012" Or Modello = "SPH 018" Then
            Sup_t = R5 * pi * LE * DETE * NTE
            H_servita = pi * DITE ^ 2 / 4
            Temp_tubo = DITE
        Else
            H_servita = (pi / 4) * (DIME ^ 2 - NTE * DETE ^ 2)
            Sup_t = R5 * pi * LE * DETE * NTE
            Temp_tubo = (4 * H_servita) / (pi * NTE * DETE + pi * DIME)
        End If
        ' Annular flow area around the NTAA tubes, their outer surface, and the matching hydraulic
        ' diameter.
        Sup_alett1 = (pi / 4) * (DIMAA ^ 2 - NTAA * DETAA ^ 2)
        Diam_equiv = pi * LAA * DETAA * NTAA
        Diam_rel = (4 * Sup_alett1) / (pi * NTAA * DETAA + pi * DIMAA)

        UmiditaRel = UMREL / 100
        Call ENTALPIA(TASPC, PASPC, UmiditaRel)
        p1 = g : UASP = W
        ' A negative inlet moisture is replaced by 999.
        If UASP < 0 Then
            UASP = 999
        End If

        ' The flow search starts at 100 with step H = R10. The step shrinks tenfold (100, 10, 1,
        ' 0.1) each time a limit is crossed.
        Flow = 100
        RC = 1

        ' partenza records that RC has been reduced and Imp is the RC step. counter makes the next
        ' step_1 pass restart TCC from ambient even at the finest flow step.
        If PGN_indice = 1 Then
            partenza = 0
            Imp = 0.1
            counter = 0
        End If
        coeff = 0

        H = R10


        UmiditaRel = 1
        ' Saturated enthalpy and moisture are taken at the dryer inlet (h2, UID) and at DWPC (p2,
        ' UUE), both at PRSC. These values stay fixed for the whole search.
        Call ENTALPIA(T_Ingr_Dryer, PRSC, UmiditaRel)
        h2 = g : UID = W


        UmiditaRel = 1
        Call ENTALPIA(DWPC, PRSC, UmiditaRel)
        p2 = g : UUE = W

step_1:


        ESPDP = 1


        ' At the finest flow step the condensing search keeps the previous TCC and uses a 0.1
        ' step. Otherwise it restarts from one degree above ambient with a 1 degree step.
        If PGN_indice = 1 Then

            If H = 10 / R6 And counter = 0 Then
                ESPDP = 0.1
            Else
                TCC = T_Ambiente + ESPDP
                counter = 0
            End If
        Else
            If H = 10 / R6 Then
                ESPDP = 0.1
            Else
                TCC = T_Ambiente + ESPDP
            End If
        End If

'-------------------TEMPERATURE DI CONDENSAZIONE------------------------

        Do
            ' TCC rises until CAPCON·(TCC − T_Ambiente) covers PRESA + Pass, then steps back and
            ' refines by 0.1. Example with CAPCON 30, ambient 25 and PRESA + Pass held at 400: 39
            ' gives 420 and passes, the search returns to 38, and 38.4 (402) ends the loop.
            Call RESAFRIG(TEV, TCC)
            If NGB_INDICE = 3 Then
                PRESA = PRESA / 2
                Pass = Pass / 2
            End If
            If CAPCON * (TCC - T_Ambiente) < PRESA + Pass Then 'verifica con temp. trovata
                TCC = TCC + ESPDP
            ElseIf ESPDP = 0.1 Then
                Exit Do
            Else
                TCC = TCC - ESPDP
                ESPDP = ESPDP / 10
            End If
        Loop


        If PGN_indice = 1 Then

        Else
            ' For R134a and the two smallest models only the 70 degree limit applies, and the
            ' R22/R407 checks are skipped.
            If R134 = 1 Or Modello = "SPH 004" Or Modello = "SPH 006" Then



                If TCC > 70 Then
                    Cond_alta = 1
                    DatiCoerenti = 0
                    GoTo fine
                End If
                GoTo salta
            End If
        End If


        If PGN_indice = 1 And Modello = "SPH 006" And HERTZ60 = 1 Then

            If TCC > 70 Then
                Cond_alta = 1
                DatiCoerenti = 0
                GoTo fine
            End If

        End If

        If R22 = 1 Or R407 = 1 Then
            ' Above 58 degrees, RC is first lowered by Imp and the condensing search restarts. The
            ' case fails only once RC has come down to about 0.1.
            If PGN_indice = 1 And NGB_INDICE = 1 Then
                If TCC > 58 Then
                    If RC > 0.101 Then
                        RC = RC - Imp
                        counter = 1
                        partenza = 1
                        GoTo step_1
                    Else
                        Cond_alta = 1
                        DatiCoerenti = 0
                        GoTo fine
                    End If
                End If
            End If
            If TCC > 60 And NGB_INDICE = 1 Then
                Cond_alta = 1
                DatiCoerenti = 0
                GoTo fine
            End If
            If TCC > 65 And NGB_INDICE <> 1 Then
                Cond_alta = 1
                DatiCoerenti = 0
                GoTo fine
            End If

        End If
' At the finest flow step, if capacity falls short of the evaporator duty Flow·(h1 − p2), TEV
' rises by 0.1 and the whole search repeats.
salta:

        If PGN_indice = 1 Then
            If partenza = 0 And H = 10 / R6 And PRESA < Flow * (h1 - p2) Then
                TEV = TEV + 0.1
                GoTo step_1

            End If
        Else
            If H = 10 / R6 And PRESA < Flow * (h1 - p2) Then
                TEV = TEV + 0.1
                GoTo step_1
            End If

        End If


' Each flow trial searches T_Ingr_Evap again. The first trial starts 10 below the dryer inlet;
' later trials start 0.1 above the last result.
step_2:
        Sup_alett2 = 10
        If H < 100 Then
            T_Ingr_Evap = T_Ingr_Evap + 0.1
        Else
            T_Ingr_Evap = T_Ingr_Dryer - Sup_alett2
        End If

step_2_b:


        UmiditaRel = 1
        Call ENTALPIA(T_Ingr_Evap, PRSC, UmiditaRel)
        h1 = g
        ' Heat taken from the hot stream between the dryer inlet and T_Ingr_Evap warms the
        ' outgoing air from DWPC to T_Uscita_Dryer.
        QAA = Flow * (h2 - h1)
        T_Uscita_Dryer = QAA / Flow / (0.31032 + 0.00046 * UUE) + DWPC

        ' A temperature cross shrinks the step (10 to 1, then 1 to 0.1). Testing 1 before 10 means
        ' one pass shrinks the step by only one decade.
        If T_Ingr_Dryer - T_Uscita_Dryer <= 0 Then

            If Sup_alett2 = 1 Then
                Sup_alett2 = 0.1
            End If
            If Sup_alett2 = 10 Then
                Sup_alett2 = 1
            End If

            T_Ingr_Evap = T_Ingr_Dryer - Sup_alett2
            GoTo step_2_b
        End If
        If (((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) > 0.999) And ((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) < 0.0001)) Then
            DeltaHeat = QAA / (T_Ingr_Evap - DWPC)
        Else
            ' Gives QAA over the log-mean temperature difference, which is the UA the exchanger
            ' needs. With end differences 10 and 5 the log-mean is 5 / ln 2 ≈ 7.21.
            DeltaHeat = (QAA * Math.Log((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer))) / (T_Ingr_Evap - DWPC - T_Ingr_Dryer + T_Uscita_Dryer)
        End If
        T_media = (T_Ingr_Dryer + T_Ingr_Evap) / 2 'beta1
        ' Tube-side coefficient at the hot stream's mean temperature. Reynolds1 is the
        ' annular-side coefficient at the cold stream's mean; both grow with mass velocity to the
        ' 0.8 power.
        condensatore = R7 * 122 / 10000 * (2 - 0.312 * (T_Ingr_Dryer - T_Ingr_Evap) / (h2 - h1)) * (0.209 + 1.84 * T_media / 10000 - 2.25 * (T_media ^ 2) / 10000000) * (Flow * 4 / (pi * NTAA * DITAA ^ 2)) ^ 0.8 / DITAA ^ 0.35
        T_media = (DWPC + T_Uscita_Dryer) / 2  'beta2
        Reynolds1 = R7 * 122 / 10000 * (0.209 + 1.84 * T_media / 10000 - 2.25 * (T_media ^ 2) / 10000000) * (Flow / Sup_alett1) ^ 0.8 / Diam_rel ^ 0.35

        ' The local ESPDP is reused as a 0.92 derating above PRSC 16, then reset to 1 for the step
        ' logic.
        If PRSC > 16 Then
            ESPDP = 0.92
        Else
            ESPDP = 1
        End If

        ' Overall coefficient on the outer surface: the tube-side resistance is scaled by DETAA /
        ' DITAA.
        condalta = (ESPDP / (1 / Reynolds1 + (1 / condensatore) * DETAA / DITAA))

        ESPDP = 1
        If H = 10 / R6 Then
            GoTo stepc
        Else
            ' If the available UA (condalta·Diam_equiv) exceeds the need, T_Ingr_Evap drops by the
            ' step. Otherwise it backs off 0.9 step, capped at 1 below the dryer inlet, and the
            ' step shrinks tenfold until a 0.1 step settles.
            If DeltaHeat < condalta * Diam_equiv Then
                T_Ingr_Evap = T_Ingr_Evap - Sup_alett2
                GoTo step_2_b
            ElseIf Sup_alett2 = 0.1 Then
                GoTo stepc
            Else
                T_Ingr_Evap = T_Ingr_Evap + 0.9 * Sup_alett2

                If T_Ingr_Evap >= T_Ingr_Dryer - 1 Then
                    T_Ingr_Evap = T_Ingr_Dryer - 1
                End If

                Sup_alett2 = Sup_alett2 / 10
                GoTo step_2_b
            End If
stepc:

            ' At the finest flow step only 0.1 moves are made: one step down when UA is spare,
            ' otherwise a step up and a retry.
            If H = 10 / R6 And DeltaHeat < condalta * Diam_equiv Then
                T_Ingr_Evap = T_Ingr_Evap - 0.1
            ElseIf H = 10 / R6 Then
                T_Ingr_Evap = T_Ingr_Evap + 0.1
                GoTo step_2_b
            Else
            End If
        End If
        T_media = (T_Ingr_Evap + DWPC) / 2
        If PGN_indice = 1 Then
            ' Refrigerant-side coefficient uses the capacity per circuit, PRESA / NCE, to the 0.8
            ' power, with a constant chosen by model group and refrigerant.
            v_scarico = 0.00248 / LE ^ 0.4 * DETE ^ 0.2 / (DIME ^ 2 - DETE ^ 2) * (PRESA / NCE) ^ 0.8
        Else
            If Modello = "SPH 004" Or Modello = "SPH 006" Or Modello = "SPH 012" Or Modello = "SPH 018" Or Modello = "SPH 012" Or Modello = "SPH 018" Then
                If Modello = "SPH 004" Or Modello = "SPH 006" Then
                    v_scarico = 0.0021 / LE ^ 0.4 * DETE ^ 0.2 / (DIME ^ 2 - DETE ^ 2) * (PRESA / NCE) ^ 0.8
                Else
                    If R22 = 1 Then
                        v_scarico = 0.00248 / LE ^ 0.4 * DETE ^ 0.2 / (DIME ^ 2 - DETE ^ 2) * (PRESA / NCE) ^ 0.8
                    End If
                    If R134 = 1 Then
                        v_scarico = 0.0021 / LE ^ 0.4 * DETE ^ 0.2 / (DIME ^ 2 - DETE ^ 2) * (PRESA / NCE) ^ 0.8
                    End If
                End If
            Else
                v_scarico = R8 * 0.88 * (PRESA / NCE) ^ 0.8
            End If
        End If
        Reynolds2 = R7 * 122 / 10000 * (2 - 0.312 * (T_Ingr_Evap - DWPC) / (h1 - p2)) * (0.209 + 1.84 * T_media / 10000 - 2.25 * (T_media ^ 2) / 10000000) * (Flow / H_servita) ^ 0.8 / Temp_tubo ^ 0.35

        If PRSC > 16 Then
            ESPDP = 0.92
        Else
            ESPDP = 1
        End If

        ' Overall evaporator coefficient, with the 0.92 derating above PRSC 16.
        v_ingresso = (ESPDP / ((1 / v_scarico) * DETE / DITE + 1 / Reynolds2))
        ESPDP = 1

        ' This is the UA the evaporator needs against TEV. For 15, 3 and 0 the log-mean is 12 / ln
        ' 5 ≈ 7.46, and DWPC must stay above TEV.
        v_media = Flow * (h1 - p2) * Math.Log((T_Ingr_Evap - TEV) / (DWPC - TEV)) / (T_Ingr_Evap - DWPC)

        ' While TEV is 0, Flow grows by H as long as surface and capacity keep up. On failure Flow
        ' drops back 0.9·H and H shrinks; for example, 300 fails and gives 210 with H 10.
        If TEV = 0 And (v_media > v_ingresso * Sup_t) And PRESA > Flow * (h1 - p2) And H = 10 / R6 Then
            GoTo scambio_term
        End If


        If TEV = 0 And (v_media < v_ingresso * Sup_t) And PRESA > Flow * (h1 - p2) Then
            Flow = Flow + H
            GoTo step_2

        Else

            If TEV = 0 And H = 10 / R6 Then
                GoTo step_1_a
            Else
                If TEV = 0 Then
                    Flow = Flow - 0.9 * H
                    H = H / 10
                    GoTo step_2
                End If
            End If
        End If
step_1_a:
        ' If capacity is short and the surface undersized, the flow is accepted. If capacity alone
        ' is short, TEV rises 0.1; with PGN_indice 1 after an RC cut, RC first climbs back 0.9·Imp
        ' until Imp reaches 0.01.
        If PRESA < (Flow * (h1 - p2)) And v_media > v_ingresso * Sup_t Then
            GoTo scambio_term
        Else
            If PRESA < Flow * (h1 - p2) Then
                If PGN_indice = 1 Then
                    If partenza = 0 Then
                        TEV = TEV + 0.1
                        GoTo step_1
                    ElseIf partenza = 1 Then
                        If Imp = 0.01 Then
                            GoTo scambio_term
                        Else
                            RC = RC + 0.9 * Imp
                            Imp = Imp / 10
                        End If
                    End If
                End If
                TEV = TEV + 0.1
                coeff = 2
                GoTo step_1
            End If
            Flow = Flow + H
            GoTo step_2
        End If
scambio_term:
        ' For the listed models Flow is capped so that Flow·293/273 stays within faso.
        faso = ((960 * (PRSC + 1) * 276) / (273 + DWPC)) / 8

        If Modello = "NXH 300" Or Modello = "NGH 300" Or Modello = "NXC/H 150" Or Modello = "NGC/H 150" Then
            If Flow * 293 / 273 > faso Then
                Flow = (faso * 273) / 293
            End If
        End If
        If PGN_indice = 1 Then Flow = Flow * CorrezionePortata
        ' Each drop scales with length, Flow^1.8 and mean absolute temperature. It falls with
        ' absolute pressure PRSC + 1, area^1.8 and hydraulic diameter^1.2, so doubling Flow
        ' multiplies it by about 3.48.
        Dp_1 = R9 * 0.048 * 10.9 / 10 ^ 11 * LAA / ((NTAA * DITAA ^ 2 * pi / 4) ^ 1.8 * DITAA ^ 1.2) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8
        Dp_2 = R9 * 0.048 * 10.9 / 10 ^ 11 * LAA / (Sup_alett1 ^ 1.8 * Diam_rel ^ 1.2) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8
        Dp_3 = R9 * 0.048 * 10.9 / 10 ^ 11 * LE / (H_servita ^ 1.8 * Temp_tubo ^ 1.2) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8
        Dp = Dp_1 + Dp_2 + Dp_3


        ' With PRSC 7 the limit is 60 when PGN_indice is 1 (105 capped at 60) and 70 otherwise.
        If PGN_indice = 1 Then
            If Dp > 0.15 * PRSC * 100 Or Dp > 60 Then
                DatiCoerenti = 0
                Dp_alta = 1
                GoTo fine
            End If
        Else
            If Dp > 0.1 * PRSC * 100 Then
                DatiCoerenti = 0
                Dp_alta = 1
                GoTo fine
            End If
        End If

        ' Lowers T_Ingr_Evap in 0.1 steps until the outlet comes within 2 of the dryer inlet or
        ' capacity exceeds the duty.
        Do
            UmiditaRel = 1
            Call ENTALPIA(T_Ingr_Evap, PRSC, UmiditaRel)
            h1 = g
            T_Uscita_Dryer = (h2 - h1) / (0.3096 + 0.00046 * UUE) + DWPC

            If T_Uscita_Dryer > T_Ingr_Dryer - 2 Then

                GoTo vai
            End If
            If PRESA > Flow * (h1 - p2) Then
                GoTo vai
            End If
            T_Ingr_Evap = T_Ingr_Evap - 0.1
        Loop

vai:
        ' Undoes the halving applied to PRESA and Pass for index 3.
        If NGB_INDICE = 3 Then Flow = Flow * 2

VAIBENE:

        ' Called again at the final TEV and TCC, so the capacity values come from those
        ' temperatures without the index 3 halving.
        Call RESAFRIG(TEV, TCC)
        QAA = (Flow * 0.312) * (T_Uscita_Dryer - DWPC)
        QEV = Flow * (h1 - p2)
        ' Condensate rate: flow times the saturated moisture difference between the dryer inlet
        ' and DWPC.
        TOTCOND = Flow * (UID - UUE)

        If PRSC > 16 And NGB_INDICE <> 0 Then
            Modello = Modello & "/50"
        End If
fine:
        ' Reached on success and on every rejection, so the renaming applies either way; a
        ' rejection skips the /50 suffix.
        Select Case BRAND
            Case "PRISAVEL"

                Modello = Replace(Modello, "SPH", "DH")
                If Modello = "DH 018" Then Modello = "DH 022"
        End Select
    End Sub
    ''' <summary>
    ''' MODCP is passed by value, so the 50 Hz choice reaches only COMP1. TEV is passed by reference
    ''' and reset to 0, which CALCOLA_NGB's TEV = 0 branches rely on.
    ''' </summary>
    Sub MODELLI_NGB(ByVal indice, ByRef TEV, ByVal MODCP, ByVal PA(), ByVal PR())
        Select Case indice
            Case 4
                Modello = "SPH 004"
                If HERTZ50 = 1 Then MODCP = 40
                REFRIG = "R134a"
                CorrezionePotenzaResa = 0.965
                Call COMP1(MODCP)
                DEMAA = 0.016 : DIMAA = 0.014 : LAA = 1.7 : DITAA = 0.008 : DETAA = 0.01 : NTAA = 1
                DEME = 0.014 : DIME = 0.012 : LE = 1.1 : DITE = 0.008 : DETE = 0.01 : NTE = 1 : NCE = 1
                SEZD = 0.0487
                CAPCON = 30
                ' R10 = 100 and R6 = 100 give flow steps of 100, 10, 1 and a finest step of 0.1.
                R10 = 100
                R5 = 1.444
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.793
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 6
                Modello = "SPH 006"
                If HERTZ50 = 1 Then MODCP = 41
                REFRIG = "R134a"
                CorrezionePotenzaResa = 0.965
                Call COMP1(MODCP)
                DEMAA = 0.018 : DIMAA = 0.016 : LAA = 1.17 : DITAA = 0.01 : DETAA = 0.012 : NTAA = 1
                DEME = 0.016 : DIME = 0.014 : LE = 1.7 : DETE = 0.012 : DITE = 0.01 : NTE = 1 : NCE = 1
                SEZD = 0.0487
                CAPCON = 30
                R10 = 100
                R5 = 1.395
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.151
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 12
                Modello = "SPH 012"
                If HERTZ50 = 1 Then MODCP = 42
                ' If neither R22 nor R134 is set, R5 keeps its earlier value.
                If R134 = 1 Then CorrezionePotenzaResa = 0.965
                Call COMP1(MODCP)
                DEMAA = 0.022 : DIMAA = 0.02 : LAA = 1.9 : DITAA = 0.012 : DETAA = 0.014 : NTAA = 1
                DEME = 0.02 : DIME = 0.018 : LE = 2.4 : DITE = 0.012 : DETE = 0.014 : NTE = 1 : NCE = 1
                SEZD = 0.0693
                CAPCON = 65
                R10 = 100
                If R22 = 1 Then R5 = 1.6305
                If R134 = 1 Then R5 = 1.737
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.296
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 18
                Modello = "SPH 018"
                If HERTZ50 = 1 Then MODCP = 50
                If R134 = 1 Then CorrezionePotenzaResa = 0.9669
                Call COMP1(MODCP)
                DEMAA = 0.028 : DIMAA = 0.026 : LAA = 1.9 : DITAA = 0.016 : DETAA = 0.018 : NTAA = 1
                DEME = 0.022 : DIME = 0.02 : LE = 3.1 : DITE = 0.014 : DETE = 0.016 : NTE = 1 : NCE = 1
                SEZD = 0.0693
                CAPCON = 65
                R10 = 100
                If R22 = 1 Then R5 = 1.89
                If R134 = 1 Then R5 = 1.9785
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 0.852
                R4 = 1
                TEV = 0
                NGB_INDICE = 1

        End Select
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"
        ' This must run before the copies below read AttacchiAria and Alim.
        Call CaratteristicheNGB(indice)
        PESO = DimPeso : ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        ALIMENTAZIONE = Alim
    End Sub

End Module
