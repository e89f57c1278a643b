Module PSH
    ' Per-model data loaded by MODELLI_PSH. UAAA and UAEV are the air-to-air and evaporator UA
    ' (kcal/h·K) per Flow^0.8, SEZD the air passage section for the pressure drop, PressioneMax the
    ' highest working pressure of the model (barg); CondA-CondD and SSCOND describe the water
    ' condenser of the models that are offered water cooled.
    Dim UAAA, UAEV, SEZD As Double
    Public PressioneMax As Double
    Dim CondA, CondB, CondC, CondD, SSCOND As Double

    Sub CaratteristichePSH(ByVal IndiceModello)
        Select Case IndiceModello
            Case 30
                MODEL = "PSH 030" : Alim = "230V / 1ph / 50Hz" : AttacchiAria = "1/2'' BSP-F" : AttacchiAcqua = " - "
            Case 45
                MODEL = "PSH 045" : Alim = "230V / 1ph / 50Hz" : AttacchiAria = "3/4'' BSP-F" : AttacchiAcqua = " - "
            Case 65
                MODEL = "PSH 065" : Alim = "230V / 1ph / 50Hz" : AttacchiAria = "3/4'' BSP-F" : AttacchiAcqua = " - "
            Case 90
                MODEL = "PSH 090" : Alim = "230V / 1ph / 50Hz" : AttacchiAria = "1'' BSP-F" : AttacchiAcqua = " - "
            Case 120
                MODEL = "PSH 120" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "1'' BSP-F" : AttacchiAcqua = " - "
            Case 160
                MODEL = "PSH 160" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "1 1/4'' BSP-F" : AttacchiAcqua = " - "
            Case 200
                MODEL = "PSH 200" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "1 1/2'' BSP-F" : AttacchiAcqua = " - "
            Case 230
                MODEL = "PSH 230" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "1 1/2'' BSP-F" : AttacchiAcqua = " - "
            Case 290
                MODEL = "PSH 290" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "2'' BSP-F" : AttacchiAcqua = "3/4'' BSP-F"
            Case 380
                MODEL = "PSH 380" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "2'' BSP-F" : AttacchiAcqua = "3/4'' BSP-F"
            Case 460
                MODEL = "PSH 460" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 65 PN 40" : AttacchiAcqua = "1'' BSP-F"
            Case 630
                MODEL = "PSH 630" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 80 PN 40" : AttacchiAcqua = "1'' BSP-F"
            Case 800
                MODEL = "PSH 800" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 100 PN 63" : AttacchiAcqua = "1 1/4'' BSP-F"
            Case 1000
                MODEL = "PSH 1000" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 100 PN 63" : AttacchiAcqua = "1 1/4'' BSP-F"
            Case 1200
                MODEL = "PSH 1200" : Alim = "400V / 3ph / 50Hz" : AttacchiAria = "DN 125 PN 63" : AttacchiAcqua = "1 1/2'' BSP-F"
        End Select
    End Sub

    ''' <summary>
    ''' Rates one PSH model: the highest Flow (Nm³/h) that still reaches DWPC. The air-to-air
    ''' exchanger sets the evaporator inlet, the evaporator sets the evaporating temperature TEV
    ''' needed (not below 0), and the compressor (RESAFRIG at TEV and the condensing TCC) must
    ''' cover the evaporator load. Dp_alta and Cond_alta are ByVal as in CALCOLA_NGB; a breach
    ''' clears DatiCoerenti.
    ''' </summary>
    Public Sub CALCOLA_PSH(ByVal indice, ByVal DWPC, ByVal Dp_alta, ByVal Cond_alta)
        Dim h2, p2, Passo As Double
        Dim GammaScelta As String

        Call MODELLI_PSH(indice, TEV, MODCP, PA, PR)

        ' The 030-630 models are built for 40 bar, the 800-1200 ones for 50 bar.
        Flow = 0
        If PRSC > PressioneMax Then
            DatiCoerenti = False
            Exit Sub
        End If

        UASP = 999
        Call ENTALPIA(TASPC, PASPC, UMREL / 100)
        UASP = W
        If UASP < 0 Then UASP = 999
        Call ENTALPIA(T_Ingr_Dryer, PRSC, 1)
        h2 = g : UID = W
        Call ENTALPIA(DWPC, PRSC, 1)
        p2 = g : UUE = W

        ' RESAFRIG picks its branch by GammaDryer, and the automatic selection rates PSH models
        ' whatever range is checked: the PSH branch is set for this rating only.
        GammaScelta = GammaDryer
        GammaDryer = "PSH"
        ' Flow grows by Passo while the dryer still holds the dew point; on the first failure the
        ' step is divided by ten, down to 0.1.
        Passo = 1000
        Do
            If StatoPSH(Flow + Passo, DWPC, h2, p2) Then
                Flow = Flow + Passo
            ElseIf Passo > 0.5 Then
                Passo = Passo / 10
            Else
                Exit Do
            End If
        Loop
        ' Leaves T_Ingr_Evap, T_Uscita_Dryer, QAA, QEV, TEV, TCC, PRESA and Pass at the rated flow.
        If Flow > 0 Then Call StatoPSH(Flow, DWPC, h2, p2)
        GammaDryer = GammaScelta
        If Flow = 0 Then
            DatiCoerenti = False
            Exit Sub
        End If

        ' R407C condensing limit, as for the NGB range.
        If TCC > 65 Then
            Cond_alta = 1
            DatiCoerenti = False
            Exit Sub
        End If

        Dp = 0.00000245 * (Flow / SEZD) ^ 1.8 / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273
        If Dp > 0.1 * PRSC * 100 Then
            Dp_alta = 1
            DatiCoerenti = False
            Exit Sub
        End If

        If AIR = 0 Then
            Call CONDENSACQUA_PSH(PRESA + Pass)
            If DPAC > 100 Or TUSAC <= TAC Then Dp_acqua = 1 : DatiCoerenti = False
        End If

        QAA = (Flow * 0.312) * (T_Uscita_Dryer - DWPC)
        TOTCOND = Flow * (UID - UUE)
    End Sub

    ''' <summary>
    ''' Works out the dryer at flow F and tells whether it reaches DWPC with TEV at or above 0 and
    ''' a compressor capacity that covers the evaporator load.
    ''' </summary>
    Private Function StatoPSH(ByVal F As Double, ByVal DWPC As Double, ByVal h2 As Double, ByVal p2 As Double) As Boolean
        Dim Te, h1, Q, Tu, Passo, E As Double

        ' Air-to-air: the evaporator inlet goes down in steps of 10, 1 and 0.1 while the UA it
        ' needs stays within the available one.
        Te = T_Ingr_Dryer
        Passo = 10
        Do
            Call ENTALPIA(Te - Passo, PRSC, 1)
            Q = F * (h2 - g)
            Tu = DWPC + Q / F / (0.31032 + 0.00046 * UUE)
            If Te - Passo > DWPC + 0.1 And Tu < T_Ingr_Dryer - 0.05 AndAlso UARichiesta(Q, Te - Passo - DWPC, T_Ingr_Dryer - Tu) <= UAAA * F ^ 0.8 Then
                Te = Te - Passo
            ElseIf Passo > 0.5 Then
                Passo = Passo / 10
            Else
                Exit Do
            End If
        Loop
        Call ENTALPIA(Te, PRSC, 1)
        h1 = g
        T_Ingr_Evap = Te
        QAA = F * (h2 - h1)
        T_Uscita_Dryer = DWPC + QAA / F / (0.31032 + 0.00046 * UUE)
        QEV = F * (h1 - p2)

        ' Evaporator: the TEV at which its UA brings the air from Te to DWPC.
        E = Math.Exp(UAEV * F ^ 0.8 * (Te - DWPC) / QEV)
        TEV = DWPC - (Te - DWPC) / (E - 1)
        If TEV < 0 Then Return False

        ' Air cooling: TCC rises from one degree above ambient until CAPCON rejects PRESA + Pass.
        ' Water cooling keeps the TCC entered.
        If AIR = 1 Then
            TCC = T_Ambiente + 1
            Passo = 1
            Do
                Call RESAFRIG(TEV, TCC)
                If CAPCON * (TCC - T_Ambiente) < PRESA + Pass Then
                    TCC = TCC + Passo
                ElseIf Passo < 0.5 Then
                    Exit Do
                Else
                    TCC = TCC - Passo
                    Passo = 0.1
                End If
            Loop
        Else
            Call RESAFRIG(TEV, TCC)
        End If
        Return PRESA >= QEV
    End Function

    ''' <summary>
    ''' UA needed to pass Q with end differences DT1 and DT2 (log-mean, or the plain difference
    ''' when the two are equal).
    ''' </summary>
    Private Function UARichiesta(ByVal Q As Double, ByVal DT1 As Double, ByVal DT2 As Double) As Double
        If Math.Abs(DT1 - DT2) < 0.000001 Then Return Q / DT1
        Return Q * Math.Log(DT1 / DT2) / (DT1 - DT2)
    End Function

    ''' <summary>
    ''' Water condenser: TUSAC goes down from TCC in steps of 1, 0.1 and 0.01 until the UA at that
    ''' water flow passes PCOND (kcal/h). WH2O ends in kg/h, DPAC in kPa.
    ''' </summary>
    Sub CONDENSACQUA_PSH(ByVal PCOND As Double)
        Dim Passo, Tn, Acqua As Double
        TUSAC = TCC
        Passo = 1
        Do
            Tn = TUSAC - Passo
            Acqua = PCOND / (Tn - TAC) / 1000
            If Tn > TAC AndAlso 1 / (1 / (CondA * Acqua ^ CondB) + FFC / SSCOND) < UARichiesta(PCOND, TCC - TAC, TCC - Tn) Then
                TUSAC = Tn
            ElseIf Passo > 0.015 Then
                Passo = Passo / 10
            Else
                TUSAC = Tn
                Exit Do
            End If
        Loop
        If TUSAC <= TAC Then Exit Sub
        WH2O = PCOND / (TUSAC - TAC)
        DPAC = CondC * (WH2O / 1000) ^ CondD
    End Sub

    ''' <summary>
    ''' Loads the model data for indice: compressor (its PR and PA come from
    ''' CoefficientiCurvaCompressore, so RESAFRIG and ComprPResa/ComprPAss read the same curve),
    ''' exchangers, condenser and the name the form shows.
    ''' </summary>
    Sub MODELLI_PSH(ByVal indice, ByVal TEV, ByVal MODCP, ByVal PA(), ByVal PR())
        Select Case indice
            Case 30
                Modello = "PSH 030" : COMPRESSORE = "EMBRACO NE5170Z" : CorrezionePotenzaResa = 0.988
                UAAA = 1.01 : UAEV = 2.16 : CAPCON = 80 : SEZD = 0.005 : PressioneMax = 40
            Case 45
                Modello = "PSH 045" : COMPRESSORE = "EMBRACO NEK6212Z" : CorrezionePotenzaResa = 0.937
                UAAA = 1.09 : UAEV = 2.35 : CAPCON = 120 : SEZD = 0.0075 : PressioneMax = 40
            Case 65
                Modello = "PSH 065" : COMPRESSORE = "EMBRACO T6215Z" : CorrezionePotenzaResa = 1
                UAAA = 1.17 : UAEV = 2.52 : CAPCON = 170 : SEZD = 0.0109 : PressioneMax = 40
            Case 90
                Modello = "PSH 090" : COMPRESSORE = "EMBRACO NJ6220Z" : CorrezionePotenzaResa = 1
                UAAA = 1.25 : UAEV = 2.69 : CAPCON = 220 : SEZD = 0.0151 : PressioneMax = 40
            Case 120
                Modello = "PSH 120" : COMPRESSORE = "ASPERA J 7228 F" : CorrezionePotenzaResa = 0.991
                UAAA = 1.33 : UAEV = 2.85 : CAPCON = 300 : SEZD = 0.0201 : PressioneMax = 40
            Case 160
                Modello = "PSH 160" : COMPRESSORE = "MANEUROP MTZ18 JA3VE /R407C" : CorrezionePotenzaResa = 1
                UAAA = 1.41 : UAEV = 3.02 : CAPCON = 380 : SEZD = 0.0268 : PressioneMax = 40
            Case 200
                Modello = "PSH 200" : COMPRESSORE = "MANEUROP MTZ22 JC3VE /R407C" : CorrezionePotenzaResa = 0.995
                UAAA = 1.47 : UAEV = 3.16 : CAPCON = 480 : SEZD = 0.0335 : PressioneMax = 40
            Case 230
                Modello = "PSH 230" : COMPRESSORE = "MANEUROP MTZ28 JE3VE /R407C" : CorrezionePotenzaResa = 0.902
                UAAA = 1.51 : UAEV = 3.25 : CAPCON = 570 : SEZD = 0.0386 : PressioneMax = 40
            Case 290
                Modello = "PSH 290" : COMPRESSORE = "ZR34K3" : CorrezionePotenzaResa = 0.989
                UAAA = 1.58 : UAEV = 3.4 : CAPCON = 680 : SEZD = 0.0486 : PressioneMax = 40
                CondA = 849 : CondC = 34.302 : SSCOND = 0.77
            Case 380
                Modello = "PSH 380" : COMPRESSORE = "ZR48KC" : CorrezionePotenzaResa = 0.978
                UAAA = 1.67 : UAEV = 3.59 : CAPCON = 910 : SEZD = 0.0637 : PressioneMax = 40
                CondA = 900 : CondC = 19.706 : SSCOND = 1.03
            Case 460
                Modello = "PSH 460" : COMPRESSORE = "MANEUROP MTZ50 HK3VE /R407C" : CorrezionePotenzaResa = 0.977
                UAAA = 1.74 : UAEV = 3.73 : CAPCON = 1110 : SEZD = 0.0772 : PressioneMax = 40
                CondA = 933 : CondC = 13.956 : SSCOND = 1.24
            Case 630
                Modello = "PSH 630" : COMPRESSORE = "MANEUROP MTZ72 HN3VE /R407C" : CorrezionePotenzaResa = 0.95
                UAAA = 1.85 : UAEV = 3.98 : CAPCON = 1550 : SEZD = 0.1057 : PressioneMax = 40
                CondA = 997 : CondC = 7.414 : SSCOND = 1.72
            Case 800
                Modello = "PSH 800" : COMPRESSORE = "MANEUROP MTZ100 HS4 /R407C" : CorrezionePotenzaResa = 0.864
                UAAA = 1.94 : UAEV = 4.17 : CAPCON = 1970 : SEZD = 0.1342 : PressioneMax = 50
                CondA = 1045 : CondC = 4.743 : SSCOND = 2.18
            Case 1000
                Modello = "PSH 1000" : COMPRESSORE = "ZR12M3" : CorrezionePotenzaResa = 0.913
                UAAA = 2.03 : UAEV = 4.36 : CAPCON = 2390 : SEZD = 0.1677 : PressioneMax = 50
                CondA = 1090 : CondC = 3.178 : SSCOND = 2.69
            Case 1200
                Modello = "PSH 1200" : COMPRESSORE = "ZR16M3" : CorrezionePotenzaResa = 0.884
                UAAA = 2.1 : UAEV = 4.52 : CAPCON = 2890 : SEZD = 0.2013 : PressioneMax = 50
                CondA = 1132 : CondC = 2.222 : SSCOND = 3.25
        End Select
        CondB = 0.8 : CondD = 1.9
        R4 = 1
        Call CoefficientiCurvaCompressore(COMPRESSORE)
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"
        Call CaratteristichePSH(indice)
        PESO = DimPeso : ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        If AIR = 0 Then WATCON = AttacchiAcqua : Modello = Modello & "W"
        ALIMENTAZIONE = Alim
        Select Case BRAND
            Case "PRISAVEL"
                Modello = Replace(Modello, "PSH ", "DH")
        End Select
    End Sub

End Module
