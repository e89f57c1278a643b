''' <summary>
''' Rates how much compressed-air flow one of five unit sizes can cool. The air is cooled from
''' T_Ingr_Dryer to the dew point DWPC, through an air-to-air exchanger and then an evaporator.
''' MODELLI_ZENMEREX loads the chosen model's tube geometry, condenser constants and compressor
''' coefficient sets into module fields. CALCOLA_ZENMEREX must follow it, and reads those fields
''' alongside values that ENTALPIA and RESAFRIG leave in shared names. The rating nests stepwise
''' searches for the condensing temperature TCC, the air temperature T_Ingr_Evap between the
''' exchangers, the flow Flow and the evaporating temperature TEV, most using a coarse step that is
''' undone and divided by 10 on overshoot. The found flow is then scaled, capped, cut back against a
''' pressure-drop limit and, for water-cooled units, passed to CONDENSACQUA for the water side.
''' </summary>
Module ZENMEREX
    Private Z(23)
    ''' <summary>
    ''' Per-model geometry and constants that MODELLI_ZENMEREX writes and the rating reads; declared
    ''' without a type, so each is Object and arithmetic on them is late-bound.
    ''' </summary>
    Private LAAA, ALAA, LUAA, PDAA, SPLaa, LAEV, LUEV, PDEV, NTEV, NCEV, VDEM, ALEV, NPC, CORRDF, MAGGFLOW, H, NTAA, DITE, DETE, DITAA, DETAA, R5, DETCond, NtCond, LtCond
    Private CondA, CondB, CondC, CondD, CAPCON, SSCOND As Object
    ''' <summary>
    ''' True for the 130, 170 and 225 selects the fin-efficiency film coefficient and the V_ING
    ''' pressure-drop formula; False for the 280 and 350 selects the ones built on DITAA.
    ''' </summary>
    Private Trif As Boolean
    ''' <summary>
    ''' Set to the model index by MODELLI_ZENMEREX and read only to cap the rated Flow.
    ''' </summary>
    Private NominalFlow As Object

    ''' <summary>
    ''' Fills MODEL, Alim, AttacchiAria and AttacchiAcqua for the five indices; any other index
    ''' leaves the values from the previous call, which MODELLI_ZENMEREX then copies out.
    ''' </summary>
    Sub CaratteristicheZENMEREX(ByVal IndiceModello)
        'Caratteristiche geometriche condensatore Aria e dimensioni attacchi Aria-Acqua ZENMEREX'
        Select Case IndiceModello
            Case 130
                MODEL = "ZENMEREX 130" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 150  PN 10" : AttacchiAcqua = "1"" BSP-F"
            Case 170
                MODEL = "ZENMEREX 170" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 200  PN 10" : AttacchiAcqua = "1 1/2"" BSP-F"
            Case 225
                MODEL = "ZENMEREX 225" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 200 PN 10" : AttacchiAcqua = "1 1/2"" BSP-F"
            Case 280
                MODEL = "ZENMEREX 280" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 250  PN 10" : AttacchiAcqua = "1 1/2"" BSP-F"
            Case 350
                MODEL = "ZENMEREX 350" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 300  PN 10" : AttacchiAcqua = "1 1/2"" BSP-F"

        End Select
    End Sub

    ''' <summary>
    ''' Results leave through shared names: DatiCoerenti goes False on a condensing, pressure-drop
    ''' or water-side failure; otherwise Flow, QAA, QEV, TOTCOND and the Modello suffix are set at
    ''' the end.
    ''' </summary>
    Sub CALCOLA_ZENMEREX(ByVal indice, ByVal DWPC, ByVal TAC, ByVal WH2O, ByVal DPAC, ByVal TUSAC, ByVal Dp_alta, ByVal Cond_alta, ByVal Dp_acqua)
        Dim EntEvap As Double
        ' Must come first, because SupAA, SezAA and everything below read the geometry fields this
        ' call fills; TEV is reset to 1 straight after.
        MODELLI_ZENMEREX(indice, TEV, MODCP, PA, PR)

        TEV = 1
        CorrezionePotenzaResa = 1
        Dim PassoCond, PassoEvap, VERA, PUNTTRIF, PUNTTEVA, DpSpostAriaComp, PresBack7, HASP, HID, HUE, N, NC, V_ING, FlowRid, VoIdroEv, VoIdro, AlfaRefr, HCOND, QCal, KEvap, UAAria, UAEvap, ACFMass, Pigreco As Double
        ' With Fattore = 1 every test H = 10 / Fattore means H = 10, the finest of the flow steps
        ' 1000, 100 and 10, and the searches switch from coarse to fine behaviour on it.
        Dim Fattore As Integer = 1

        'PI greco
        Pigreco = 4 * Math.Atan(1)
        Dim SezAA, SezEV As Double
        ' This is the outer tube area, π·length·outer diameter·tubes. ZENMEREX 130 gives
        ' π·1.2·0.01011·252 ≈ 9.60, with a section of 0.35·0.3 = 0.105.
        Dim SupAA As Double = Pigreco * LUAA * DETAA * NTAA
        ' Face sections whose ratio Flow / Sez drives the air-side coefficients and pressure drops
        ' below.
        SezAA = ALAA * PDAA
        Dim SupEV As Double = Pigreco * LUEV * DETE * NTEV
        SezEV = ALEV * PDEV
        Dim TevRes, TevCalc, TmAria, TMREVAP, TmEvap As Double

        'ENTALPIA (t,P,x)
        Dim Titolo As Double = UMREL / 100
        ENTALPIA(TASPC, PASPC, Titolo)
        HASP = g
        UASP = W
        Dim UmEvap, EffAletta, PCond As Double
        If UASP < 0 Then UASP = 999
        ' Flow starts at 1100 with step H = 1000; an overshoot takes back 0.9·H and divides H by
        ' 10, so overshooting at 3100 resumes from 2200 with H = 100.
        Flow = 1100
        H = 1000
        Titolo = 1
        ' Saturated states at the dryer inlet and at the dew point; HUE sets the load
        ' Flow·(EntEvap − HUE) and UID − UUE gives TOTCOND.
        ENTALPIA(T_Ingr_Dryer, PRSC, Titolo)
        HID = g
        UID = W
        Titolo = 1
        ENTALPIA(DWPC, PRSC, Titolo)
        HUE = g
        UUE = W

' Re-entered each time TEV rises by 0.1, so the condensing temperature is solved again for the new
' evaporating temperature.
Ciclo:
        PassoCond = 1
        If AIR = 1 Then
            ' On coarse flow steps TCC restarts one above T_Ambiente with step 1; on the finest
            ' step it keeps its previous value and moves only by 0.1.
            If H = 10 / Fattore Then PassoCond = 0.1 Else TCC = T_Ambiente + PassoCond
        End If

        ' Air-cooled units raise TCC until CAPCON·(TCC − T_Ambiente) covers PRESA + Pass, then
        ' back off one step and divide the step by 10, ending at 0.1. Water-cooled units keep TCC
        ' after one RESAFRIG call. For ZENMEREX 130, CAPCON = 3600, so a lift of 10 gives 36000.
        Do
            TevRes = TEV - 1
            RESAFRIG(TevRes, TCC)
            If AIR = 1 And CAPCON * (TCC - T_Ambiente) < PRESA + Pass Then
                TCC = TCC + PassoCond
            ElseIf AIR = 1 And PassoCond = 0.1 Then
                Exit Do
            ElseIf AIR = 1 Then
                TCC = TCC - PassoCond
                PassoCond = PassoCond / 10
            Else
                Exit Do
            End If
        Loop

        ' A condensing temperature above 62 ends the rating: Cond_alta and DatiCoerenti are set
        ' and none of the results at the end are written.
        If TCC > 62 Then
            Cond_alta = 1
            DatiCoerenti = False
        Else
            ' At the finest flow step, a load Flow·(EntEvap − HUE) above PRESA raises TEV by 0.1
            ' and restarts from Ciclo; EntEvap still holds the previous pass's value here.
            If H = 10 / Fattore And PRESA < Flow * (EntEvap - HUE) Then
                TEV = TEV + 0.1
                GoTo Ciclo
            End If

            ' Each pass re-solves T_Ingr_Evap for the current Flow, then moves Flow or TEV; the
            ' loop ends only through the Exit Do tests further down.
            Do
                ' End stops the whole application, not only this rating. Only the finest step
                ' goes on from the previous T_Ingr_Evap; the others restart it at Ripeti.
                If H = 10 / Fattore And T_Ingr_Evap > T_Ingr_Dryer Then End
                ' Coarse flow steps restart the T_Ingr_Evap search 10 below the dryer inlet (an
                ' inlet of 35 gives a first try of 25), refined through steps 10, 1 and 0.1.
                PassoEvap = 10
                If H = 10 / Fattore Then
                    T_Ingr_Evap = T_Ingr_Evap + 0.1
                    GoTo Calcolo
                End If
Ripeti:
                T_Ingr_Evap = T_Ingr_Dryer - PassoEvap
Calcolo:
                Do
                    Titolo = 1
                    ENTALPIA(T_Ingr_Evap, PRSC, Titolo)
                    EntEvap = g
                    UmEvap = W
                    ' Heat taken from the inlet air in the exchanger; the outgoing stream warms
                    ' from DWPC by QAA / Flow over 0.31032 + 0.00046·UUE, a divisor of 0.31262
                    ' when UUE = 5.
                    QAA = Flow * (HID - EntEvap)
                    T_Uscita_Dryer = QAA / Flow / (0.31032 + 0.00045999999999999996 * UUE) + DWPC
                    ' An outlet not below the inlet means T_Ingr_Evap is too low, so the step
                    ' shrinks and the search restarts; the two Ifs run in this order so that 10
                    ' becomes 1, not 0.1.
                    If T_Ingr_Dryer - T_Uscita_Dryer <= 0 Then
                        If PassoEvap = 1 Then PassoEvap = 0.1
                        If PassoEvap = 10 Then PassoEvap = 1
                        GoTo Ripeti
                    End If

                    ' When the two end differences are within 0.1% of each other the log-mean
                    ' formula tends to 0/0, so the plain difference is used.
                    If (T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) > 0.999 And (T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) < 1.001 Then
                        UAAria = QAA / (T_Ingr_Evap - DWPC)
                    Else
                        ' Required UA from the counterflow log-mean difference with ends
                        ' T_Ingr_Evap − DWPC and T_Ingr_Dryer − T_Uscita_Dryer; ends of 10 and 5
                        ' give QAA·ln2/5 ≈ 0.139·QAA.
                        UAAria = QAA * Math.Log((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer)) / (T_Ingr_Evap - DWPC - T_Ingr_Dryer + T_Uscita_Dryer)
                    End If

                    TMREVAP = (T_Ingr_Dryer + T_Ingr_Evap) / 2
                    If Not Trif Then
                        ' Coefficient from tube diameter and flow per tube; the next line divides
                        ' by 0.312·ΔT/ΔH, so an enthalpy drop of 6 over 10 degrees multiplies it
                        ' by 6/3.12 ≈ 1.92.
                        HCOND = 0.023 / (DETAA * (DITAA * Pigreco / 4) ^ 0.8) * (0.209 + 1.84 * TMREVAP / 10000 - 2.25 * TMREVAP ^ 2 / 10000000.0) * (Flow / NTAA) ^ 0.8
                        HCOND = HCOND / (0.312 * (T_Ingr_Dryer - T_Ingr_Evap) / (HID - EntEvap))
                    Else
                        ' With x = 0.0465·√HCOND the next line forms tanh(x)/x; HCOND = 100 gives
                        ' x = 0.465, efficiency ≈ 0.934 and a final factor (1.67·0.934 +
                        ' 0.783)·0.8 ≈ 1.87.
                        HCOND = 177.3 * (0.209 + 1.84 * TMREVAP / 10000 - 2.25 * TMREVAP ^ 2 / 10000000.0) * (Flow / NTAA) ^ 0.8
                        EffAletta = 0.0465 * HCOND ^ 0.5
                        EffAletta = (Math.Exp(EffAletta) - Math.Exp(-EffAletta)) / EffAletta / (Math.Exp(EffAletta) + Math.Exp(-EffAletta))
                        HCOND = HCOND * (1.67 * EffAletta + 0.783) * 0.8
                    End If

                    TmAria = (DWPC + T_Uscita_Dryer) / 2
                    ' Other-side coefficient from Flow / SezAA to the 0.8 at the mean of DWPC and
                    ' T_Uscita_Dryer; QCal joins both sides in series, so it is below the smaller
                    ' one.
                    VoIdro = 0.5565599999999999 * (0.209 + 1.84 * TmAria / 10000 - 2.25 * TmAria ^ 2 / 10000000.0) * (Flow / SezAA) ^ 0.8
                    QCal = 1 / (1 / VoIdro + 1 / HCOND)

                    ' Coarse flow steps lower T_Ingr_Evap while required UA is below the available
                    ' QCal·SupAA. On overshoot they take back 0.9 of the step and divide it by 10,
                    ' stopping once a 0.1 step overshoots.
                    If H = 10 / Fattore Then
                    ElseIf UAAria < QCal * SupAA Then
                        T_Ingr_Evap = T_Ingr_Evap - PassoEvap
                        Continue Do
                    ElseIf PassoEvap = 0.1 Then
                    Else
                        T_Ingr_Evap = T_Ingr_Evap + 0.9 * PassoEvap
                        PassoEvap = PassoEvap / 10
                        Continue Do
                    End If

                    ' At the finest flow step T_Ingr_Evap instead climbs by 0.1 while required UA
                    ' is not below available, and ends one step back from the first value where it
                    ' is.
                    If H = 10 / Fattore And UAAria < QCal * SupAA Then
                        T_Ingr_Evap = T_Ingr_Evap - 0.1
                        Exit Do
                    End If
                    If Not H = 10 / Fattore Then Exit Do

                    T_Ingr_Evap = T_Ingr_Evap + 0.1
                Loop

                ' Refrigerant-side coefficient from PRESA / NCEV to the 0.7 and air-side from Flow
                ' / SezEV, joined in series into KEvap.
                AlfaRefr = 10.3 * (PRESA / NCEV) ^ 0.7
                TevCalc = TEV
                TmEvap = (T_Ingr_Evap + DWPC) / 2
                VoIdroEv = 0.5565599999999999 * (0.209 + 1.84 * TmEvap / 10000 - 2.25 * TmEvap ^ 2 / 10000000.0) * (Flow / SezEV) ^ 0.8
                KEvap = 1 / (1 / AlfaRefr + 1 / VoIdroEv)
                ' Required evaporator UA from the log-mean difference between air going from
                ' T_Ingr_Evap to DWPC and a constant TEV; it needs DWPC above TEV, which the stop
                ' at DWPC − 1 keeps.
                UAEvap = Flow * (EntEvap - HUE) * Math.Log((T_Ingr_Evap - TEV) / (DWPC - TevCalc)) / (T_Ingr_Evap - TEV - (DWPC - TevCalc))

                ' While TEV = 1, Flow rises by H as long as UA is spare and PRESA covers the load,
                ' backs off 0.9·H on overshoot, and at H = 10 stops once UA runs short with PRESA
                ' still above the load.
                If TEV = 1 And UAEvap > KEvap * SupEV And PRESA > Flow * (EntEvap - HUE) And H = 10 / Fattore Then
                    Exit Do
                ElseIf TEV = 1 And UAEvap < KEvap * SupEV And PRESA > Flow * (EntEvap - HUE) Then
                    Flow = Flow + H
                Else
                    If TEV = 1 And H = 10 / Fattore Then
                    ElseIf TEV = 1 Then
                        Flow = Flow - 0.9 * H
                        H = H / 10
                        Continue Do
                    End If

                    ' Otherwise a load above PRESA with UA short ends the search, and a load above
                    ' PRESA alone raises TEV by 0.1 and re-solves from Ciclo unless TEV passes
                    ' DWPC − 1.
                    If PRESA < Flow * (EntEvap - HUE) And UAEvap > KEvap * SupEV Then Exit Do

                    If PRESA < Flow * (EntEvap - HUE) Then
                        TEV = TEV + 0.1
                        If TEV > DWPC - 1 Then Exit Do
                        GoTo Ciclo
                    End If
                    ' Once TEV has risen, Flow creeps by H / R5. With H = 10 and R5 = 4 (ZENMEREX 350)
                    ' that is 2.5 per pass.
                    Flow = Flow + H / R5
                End If
            Loop

            ' Model- and frequency-specific factor; 1.11641 for the 130 at 50 Hz turns 5000 into
            ' about 5582.
            Flow = Flow * MAGGFLOW

            ' The flow cap comes from the nominal rating. At PRSC = 7 and DWPC = 3 the root is 1,
            ' so ZENMEREX 130 caps at 1.2·130·60·273.15/293.15 ≈ 8721.
            ACFMass = 1.2 * NominalFlow * 60 * 273.15 / 293.15 * ((PRSC + 1) / 8 * 276 / (273 + DWPC)) ^ 0.5
            If Flow > ACFMass Then Flow = ACFMass

' Re-entered after each flow cut; every term is divided by 102, and the V_ING, PUNTTRIF and
' PUNTTEVA terms are scaled by 8/298/(PRSC + 1)·(273 + T), which is 1 at PRSC = 7 and T = 25.
RicalcolaDp:
            V_ING = 0.787
            N = 3.16
            NC = 3.16
            If Not Trif Then
                DpSpostAriaComp = (0.0125 / DITAA) ^ 4.8 * 1.753 * (273 + TMREVAP) / 353 / (PRSC + 1) * LUAA * 1.244749450418956 * (Flow / NTAA) ^ 1.852 / 102
            Else
                DpSpostAriaComp = V_ING * 3.68 * (Flow / NTAA) ^ 1.852 * LUAA * 8 / 298 / (PRSC + 1) * (273 + TMREVAP) / 102
            End If

            PUNTTRIF = N * 2.65 / 10000000.0 * LAAA * LUAA / PDAA * (Flow / SezAA) ^ 1.85 * 8 / 298 / (PRSC + 1) * (273 + TmAria)
            PUNTTRIF = PUNTTRIF / 102
            PUNTTEVA = NC * 2.65 / 10000000.0 * (Flow / SezEV) ^ 1.85 * LAEV * LUEV / PDEV * 8 / (PRSC + 1) / 298 * (TmEvap + 273)
            PUNTTEVA = PUNTTEVA / 102
            VERA = 0.10286274509803922 * (Flow / 3600 / VDEM) ^ 1.8 / (PRSC + 1)
            ' ********************************
            'CALCOLO PERDITE DI CARICO TOTALI
            ' ********************************
            Dp = DpSpostAriaComp + PUNTTRIF + PUNTTEVA + VERA
            Dp = Dp * 0.9317

            ' Allowed drop is 15·PRSC capped at 60: PRSC = 3 allows 45, and PRSC = 7 would give
            ' 105 and is held at 60.
            If 0.15 * PRSC * 100 > 60 Then PresBack7 = 60 Else PresBack7 = 0.15 * PRSC * 100

            If Dp > PresBack7 Then
                If automatico = 1 Then
                    ' The terms grow with flow to powers near 1.8, so flow is scaled by
                    ' (limit/Dp)^(1/1.8); Dp twice the limit gives 0.5^0.556 ≈ 0.68, a 32% cut
                    ' that fails the 15% test.
                    FlowRid = Flow * (PresBack7 / Dp) ^ 0.5555555555555556
                    If (Flow - FlowRid) / Flow > 0.15 Then
                        DatiCoerenti = False
                        Dp_alta = 1
                        Exit Sub
                    End If
                    Flow = FlowRid
                    GoTo RicalcolaDp
                Else
                    ' Without automatico any drop over the limit fails the rating at once.
                    DatiCoerenti = False
                    Dp_alta = 1
                    Exit Sub
                End If
            End If

            ' Lowers T_Ingr_Evap by 0.1 at least once, continuing while the outlet stays at or
            ' below T_Ingr_Dryer − 2 and the load stays at or above PRESA; the last pass feeds QAA
            ' and QEV.
            Do
                T_Ingr_Evap = T_Ingr_Evap - 0.1
                Titolo = 1
                ENTALPIA(T_Ingr_Evap, PRSC, Titolo)
                EntEvap = g
                UmEvap = W
                T_Uscita_Dryer = (HID - EntEvap) / (0.3096 + 0.00045999999999999996 * UUE) + DWPC
                If T_Uscita_Dryer > T_Ingr_Dryer - 2 Then Exit Do
                If PRESA > Flow * (EntEvap - HUE) Then Exit Do
            Loop

            If AIR = 0 Then
                ' Water-cooled units hand PRESA + Pass, solved at TEV − 1 and the current TCC, to
                ' CONDENSACQUA as the heat to reject.
                RESAFRIG(TEV - 1, TCC)
                PCond = PRESA + Pass
                CONDENSACQUA(PCond)
                ' DPAC and TUSAC are ByVal copies here; CONDENSACQUA has just written the shared ones.
                If Variabili_Pubbliche.DPAC > 100 Or Variabili_Pubbliche.TUSAC <= TAC Then Dp_acqua = 1 : DatiCoerenti = False
            End If

            ' QAA comes from the outlet temperature rise at 0.312 per degree, QEV from the
            ' evaporator enthalpy drop, TOTCOND from UID − UUE.
            QAA = Flow * 0.312 * (T_Uscita_Dryer - DWPC)
            QEV = Flow * (EntEvap - HUE)
            TOTCOND = Flow * (UID - UUE)
            ' MODELLI_ZENMEREX rewrites Modello for the five listed indices at the start of each
            ' rating, so the suffix is added once.
            If AIR = 0 Then Modello += "W" Else Modello += "A"
            If HERTZ60 = 1 Then Modello += " /60 Hz"
        End If
    End Sub

    ''' <summary>
    ''' Finds the water outlet temperature TUSAC at which a condenser at TCC with inlet TAC
    ''' exchanges PCOND / NCond, then derives water flow and water-side drop from TCC, TAC, NCond,
    ''' FFC and the Cond constants.
    ''' </summary>
    Sub CONDENSACQUA(PCOND)

        Dim UCond, HAcqua As Double
        Dim Pigreco As Double = 4 * Math.Atan(1)
        ' g is the same name that carries ENTALPIA's result in CALCOLA_ZENMEREX; after this call it
        ' holds the search step.
        g = 0.1
        ' The search starts just below TCC and lowers TUSAC; each overshoot steps back by g and
        ' divides it by 10, so g runs 0.1, 0.01, 0.001, 0.0001 and the loop ends on 0.00001.
        TUSAC = TCC - 0.1
        ' At 60 Hz the models give the condenser tubes (outer diameter, number, length), not SSCOND.
        If HERTZ60 = 1 Then SSCOND = Pigreco * DETCond * NtCond * LtCond

        Do
            ' Per-condenser water flow from the energy balance; lowering TUSAC raises WH2O, HAcqua
            ' and the log-mean difference, so the exchanged power grows.
            WH2O = PCOND / NCond / (TUSAC - TAC) / 1000
            HAcqua = CondA * WH2O ^ CondB
            UCond = 1 / (1 / HAcqua + FFC / SSCOND)
            Dim PotScambiata As Double = UCond * (TUSAC - TAC) / Math.Log((TCC - TAC) / (TCC - TUSAC))
            If PotScambiata > PCOND / NCond Then
                TUSAC = TUSAC + g
                g = g / 10
                If g = 0.00001 Then Exit Do
            Else
                TUSAC = TUSAC - g
                ' Reaching TAC returns early with TUSAC at or below TAC, which the caller tests
                ' after the call.
                If TUSAC <= TAC Then Exit Sub
            End If
        Loop

        ' TUSAC is recomputed from the energy balance at the last WH2O, whose per-condenser value
        ' gives CondC·WH2O^CondD before being scaled by 1000·NCond to the total.
        TUSAC = TAC + PCOND / NCond / (WH2O * 1000)
        DPAC = CondC * WH2O ^ CondD
        WH2O = WH2O * 1000 * NCond
    End Sub

    ''' <summary>
    ''' PA and PR are arrays, so although they are passed ByVal, the elements COMP_ZENMEREX writes reach
    ''' the caller's arrays.
    ''' </summary>
    Sub MODELLI_ZENMEREX(ByVal indice, ByVal TEV, ByVal MODCP, ByVal PA(), ByVal PR())
        ' Only the five indices set fields; any other leaves every module field from the previous
        ' model and still runs the copy-out after End Select.
        Select Case indice
            Case 130
                Modello = "ZENMEREX 130"
                If HERTZ50 = 1 Then
                    ' MODCP picks the compressor coefficient set, NComp and NCond the unit counts,
                    ' MAGGFLOW the factor applied to the rated flow; MODCP is a ByVal copy that
                    ' only steers COMP_ZENMEREX.
                    MODCP = 0 : NComp = 2 : NCond = 1 : MAGGFLOW = 1.11641

                ElseIf HERTZ60 = 1 Then
                    MODCP = 0 : NComp = 2 : NCond = 1 : MAGGFLOW = 0.94846
                End If

                NominalFlow = 130
                COMP_ZENMEREX(MODCP, PA, PR)
                CAPCON = 3600

                ' From SupAA = π·LUAA·DETAA·NTAA, LUAA is the tube length, DETAA the outer
                ' diameter and NTAA the tube count; ALAA·PDAA is the face section.
                LAAA = 0.225 : ALAA = 0.35 : LUAA = 1.2
                DITAA = 0.00935 : DETAA = 0.01011 : PDAA = 0.3
                NTAA = 252 : Trif = True

                ''''''evaporator dimensions

                LAEV = 0.225 : ALEV = 0.35 : LUEV = 1.2
                DITE = 0.00935 : DETE = 0.01011 : PDEV = 0.3
                NTEV = 252 : NCEV = 28 : VDEM = 0.302

                R5 = 1

                If HERTZ50 = 1 Then
                    '50hz
                    CondA = 4452.048
                    CondB = 0.3275
                    CondC = 1.9613
                    CondD = 1.9719
                    SSCOND = 1.6
                ElseIf HERTZ60 = 1 Then
                    '60HZ
                    DETCond = 0.01905
                    NtCond = 20
                    LtCond = 1.4
                    CondA = 3817.6
                    CondB = 0.7665
                    CondC = 1.2
                    CondD = 1.8947
                End If
            Case 170

                Modello = "ZENMEREX 170"
                If HERTZ50 = 1 Then
                    MODCP = 1 : NComp = 1 : NCond = 1 : MAGGFLOW = 1.09117
                ElseIf HERTZ60 = 1 Then
                    MODCP = 1 : NComp = 1 : NCond = 1 : MAGGFLOW = 0.97761
                End If
                NominalFlow = 170
                Call COMP_ZENMEREX(MODCP, PA, PR)
                CAPCON = 4220

                LAAA = 0.2375 : ALAA = 0.4375 : LUAA = 1.2
                DITAA = 0.00935 : DETAA = 0.01011 : PDAA = 0.3
                NTAA = 324 : Trif = True

                ''''''evaporator dimensions

                LAEV = 0.2375 : ALEV = 0.4375 : LUEV = 1.2

                DITE = 0.00935 : DETE = 0.01011 : PDEV = 0.3
                NTEV = 324 : NCEV = 36 : VDEM = 0.302

                R5 = 1

                If HERTZ50 = 1 Then
                    CondA = 4196.886

                    CondB = 0.4146
                    CondC = 0.961
                    CondD = 1.9607
                    SSCOND = 2.05
                ElseIf HERTZ60 = 1 Then
                    '60HZ
                    DETCond = 0.01905
                    NtCond = 20
                    LtCond = 1.4
                    CondA = 3817.6
                    CondB = 0.7665
                    CondC = 1.2
                    CondD = 1.8947
                End If

            Case 225

                Modello = "ZENMEREX 225"
                If HERTZ50 = 1 Then
                    MODCP = 2 : NComp = 2 : NCond = 1 : MAGGFLOW = 1.03022
                ElseIf HERTZ60 = 1 Then
                    MODCP = 2 : NComp = 2 : NCond = 1 : MAGGFLOW = 0.98305
                End If
                NominalFlow = 225
                Call COMP_ZENMEREX(MODCP, PA, PR)

                CAPCON = 5600

                LAAA = 0.2875 : ALAA = 0.4875 : LUAA = 1.2
                DITAA = 0.00935 : DETAA = 0.01011 : PDAA = 0.3
                NTAA = 440 : Trif = True

                ''''evaporator dimensions 

                LAEV = 0.2875 : ALEV = 0.4875
                LUEV = 1.2 : DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.4
                NTEV = 440 : NCEV = 40 : VDEM = 0.302
                R5 = 1

                If HERTZ50 = 1 Then
                    CondA = 4364.414
                    CondB = 0.4588
                    CondC = 0.6413
                    CondD = 1.9443
                    SSCOND = 2.5
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905
                    NtCond = 27
                    LtCond = 1.4
                    CondA = 4339
                    CondB = 0.7827
                    CondC = 0.67
                    CondD = 1.8956

                End If

            Case 280

                Modello = "ZENMEREX 280"
                If HERTZ50 = 1 Then
                    MODCP = 3 : NComp = 1 : NCond = 1 : MAGGFLOW = 1.09238
                ElseIf HERTZ60 = 1 Then
                    ' At 60 Hz the 280 uses set 0 with four compressors and two condensers, so
                    ' CONDENSACQUA sizes each condenser for half of PCOND.
                    MODCP = 0 : NComp = 4 : NCond = 2 : MAGGFLOW = 0.98635
                End If
                NominalFlow = 280
                COMP_ZENMEREX(MODCP, PA, PR)

                LAAA = 0.275 : ALAA = 0.613 : LUAA = 1.6
                DITAA = 0.00935 : DETAA = 0.01011 : PDAA = 0.4

                NTAA = 525 : Trif = False
                'EVAPORATOR DIMENSIONS

                LAEV = 0.275 : ALEV = 0.612 : LUEV = 1.6
                DITE = 0.00935 : DETE = 0.01011 : PDEV = 0.4
                NTEV = 528 : NCEV = 48 : VDEM = 0.302

                R5 = 2

                If HERTZ50 = 1 Then
                    CondA = 4666.9619999999995
                    CondB = 0.4751
                    CondC = 0.4501
                    CondD = 1.9443
                    SSCOND = 2.95
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905
                    NtCond = 20
                    LtCond = 1.4
                    CondA = 3817.6
                    CondB = 0.7665
                    CondC = 1.2
                    CondD = 1.8947
                End If
            Case 350

                Modello = "ZENMEREX 350"
                If HERTZ50 = 1 Then
                    MODCP = 4 : NComp = 1 : NCond = 1 : MAGGFLOW = 1.051155
                ElseIf HERTZ60 = 1 Then
                    ' At 60 Hz the 350 uses set 1 with two compressors and two condensers.
                    MODCP = 1 : NComp = 2 : NCond = 2 : MAGGFLOW = 0.92369
                End If
                NominalFlow = 350
                Call COMP_ZENMEREX(MODCP, PA, PR)

                LAAA = 0.35 : ALAA = 0.613 : LUAA = 1.6
                DITAA = 0.00935 : DETAA = 0.01011 : PDAA = 0.4

                NTAA = 675 : Trif = False
                'evaporator dimensions

                LAEV = 0.35 : ALEV = 0.612 : LUEV = 1.6
                DITE = 0.00935 : DETE = 0.01011
                PDEV = 0.4
                NTEV = 720
                NCEV = 48 : VDEM = 0.302

                R5 = 4

                If HERTZ50 = 1 Then
                    CondA = 4950.848
                    CondB = 0.4936
                    CondC = 0.302
                    CondD = 1.9581
                    SSCOND = 3.55
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905
                    NtCond = 20
                    LtCond = 1.4
                    CondA = 3817.6
                    CondB = 0.7665
                    CondC = 1.2
                    CondD = 1.8947
                End If

        End Select
        ' If neither frequency flag is 1, Freq keeps its previous value.
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"

        ' Fills the display strings, then copies them and the Dim values into the output names;
        ' WATCON is written only for water-cooled units.
        Call CaratteristicheZENMEREX(indice)
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        If AIR = 0 Then WATCON = AttacchiAcqua
        ALIMENTAZIONE = Alim


    End Sub

    ''' <summary>
    ''' Writes nine coefficients into PR(1..9) and nine into PA(1..9) for MODCP 0 to 4; index 0 is
    ''' never written, the arrays need an upper bound of at least 9, and any other MODCP leaves them
    ''' unchanged.
    ''' </summary>
    Sub COMP_ZENMEREX(ByVal MODCP, ByVal PA(), ByVal PR())
        'CHIUSI COEFFICIENTE COMPRESSIONE FREON 
        Select Case MODCP
            Case 0

                PR(1) = 36505.59356

                PR(2) = 1477.094567

                PR(3) = 28.35734406

                PR(4) = -358.098591

                PR(5) = 0.695734406

                PR(6) = -14.4894366

                PR(7) = -0.27816901

                PR(8) = 0.028150905

                PR(9) = 0.000540442

                PA(1) = 3158.076923

                PA(2) = -0.807692307

                PA(3) = -0.16153846

                PA(4) = 13.03333333

                PA(5) = 1.604102564

                PA(6) = -0.003333333

                PA(7) = -0.000666666

                PA(8) = -0.000410256

                PA(9) = -0.000082051

            Case 1

                PR(1) = 93716.74483

                PR(2) = 3774.973753

                PR(3) = 73.93545581

                PR(4) = -877.059015

                PR(5) = 1.146482373

                PR(6) = -35.3285292

                PR(7) = -0.69193353

                PR(8) = 0.046181084

                PR(9) = 0.000904488

                PA(1) = 7972

                PA(2) = 6.8

                PA(3) = -0.24

                PA(4) = 49.825

                PA(5) = 3.7867

                PA(6) = 0.0425

                PA(7) = -0.0015

                PA(8) = 0.00323

                PA(9) = -0.000114

            Case 2

                PR(1) = 57002.48291

                PR(2) = 2314.636674

                PR(3) = 38.97334852

                PR(4) = -318.000911

                PR(5) = -2.04897494

                PR(6) = -12.9127107

                PR(7) = -0.217421412

                PR(8) = -0.083200455

                PR(9) = -0.001400911

                PA(1) = 6191.79941

                PA(2) = -5.45132743

                PA(3) = -0.181710914

                PA(4) = 0.5025811209

                PA(5) = 2.965228613

                PA(6) = -0.000442478

                PA(7) = -0.00001475

                PA(8) = -0.00261061

                PA(9) = -0.000087026

            Case 3

                PR(1) = 161631.8454

                PR(2) = 5475.522526

                PR(3) = 120.0216801

                PR(4) = -1747.85785

                PR(5) = 2.840419044

                PR(6) = -80.8389632

                PR(7) = -1.29789297

                PR(8) = 0.131370254

                PR(9) = 0.000051372

                PA(1) = 2859.416445

                PA(2) = 47.56616562

                PA(3) = -0.689890952

                PA(4) = 818.8328912

                PA(5) = -4.9204244

                PA(6) = 13.62122016

                PA(7) = -0.197559681

                PA(8) = -0.081850869

                PA(9) = 0.00118715

            Case 4

                PR(1) = 205085.5937

                PR(2) = 9241.770971

                PR(3) = 149.0220547

                PR(4) = -2462.04041

                PR(5) = 8.162570688

                PR(6) = -110.946913

                PR(7) = -1.78900094

                PR(8) = 0.3678298774

                PR(9) = 0.0059311969

                PA(1) = 4139.865537

                PA(2) = 61.82345617

                PA(3) = -1.55931275

                PA(4) = 877.7265936

                PA(5) = -4.13047808

                PA(6) = 13.10769422

                PA(7) = -0.330602589

                PA(8) = -0.061683267

                PA(9) = 0.0015557768
        End Select

        'chiusura comp_zenmerex

    End Sub

End Module
