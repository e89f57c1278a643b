' Derives air-dryer results: relative humidity from temperature, pressure in bar and specific
' humidity through a saturation-pressure correlation, the cooling-water flow, outlet temperature
' and pressure drop of a water-cooled condenser, and the scaling of per-unit results to the whole
' installation. CalcolaUmiditàRelativaIN_EVAP relies on ENTALPIA setting W before converting it,
' and Trasposizione_variabili_output rescales some module-level values in place, so a second call
' scales them again.
Imports System.Math
Partial Module PST
    '********************
    Public Function TrasformazioneUmiditàRelativa(ByVal T, ByVal P, ByVal x)
        ' x= umidità specifica , P= pressione in bar, T=temperatura in °C
        Dim tk, ps, k, ds, r
        'formula valida con temperature comprese tra 0°C e 200°C
        r = P * 1.019715766  'pressione in kg/cmq
        tk = 273.15 + T
        k = 647.27 - tk
        ' Exponent of the saturation-pressure correlation in k = 647.27 − tk; the next line adds
        ' log10(218.167) and raises 10 to the sum.
        ps = (-k / tk) * ((3.2437814 + (k * 0.00586826) + (k ^ 3 * 0.000000011702379)) / (1 + (k * 0.0021878462)))
        ps = 10 ^ (ps + (Log(218.167) / Log(10)))
        ds = (x / ps * (1 + r)) / (x + 804.4)
        TrasformazioneUmiditàRelativa = ds * 100
        ' Supersaturated input is reported as exactly 100.
        If TrasformazioneUmiditàRelativa > 100 Then TrasformazioneUmiditàRelativa = 100
    End Function

    Public Sub CalcolaUmiditàRelativaIN_EVAP()
        UASP = UASP 'umidità specifica corretta
        UID = UID
        Dim stato As Integer = 1
        ENTALPIA(Temperatura_Aria_ingresso_evaporatore_C, PRSC, stato)
        ' Specific humidity used is never above UID.
        If UID < W Then W = UID
        'calcolo della umidità relativa all'ingresso evaporatore
        Umidità_Relativa_INevap = TrasformazioneUmiditàRelativa(Temperatura_Aria_ingresso_evaporatore_C, PRSC, W)
    End Sub

    Public Sub CondAcqua_PST(ByVal TCC, ByVal PCOND, ByVal TAC, ByVal NPC, ByRef WH2O, ByRef DPAC, ByRef TUSAC)
        Dim DTLOG, QH2O, B, CA
        Dim DELT As Double
        B = Sup_Cond * (NPC - 2)
        DELT = 0.1
        TUSAC = TCC - 0.1
        ' Steps TUSAC down by DELT while the duty stays at or below PCOND; on overshoot it steps
        ' back up and divides DELT by ten.
        Do While True
            WH2O = PCOND / (TUSAC - TAC)
            CA = (B / (0.0005 + FFC)) * 1.15
            DTLOG = WH2O * (Exp(CA / WH2O) - 1)
            QH2O = DTLOG * (TCC - TUSAC)
            If QH2O > PCOND Then
                TUSAC = TUSAC + DELT
                DELT = DELT / 10
                If DELT = 0.00001 Then Exit Do
            ElseIf QH2O > PCOND Then
                Exit Do
            Else
                TUSAC = TUSAC - DELT
                ' Returns here without rounding WH2O or setting DPAC.
                If TUSAC <= TAC Then Exit Sub
            End If
        Loop
        ' 123.4 becomes 130, and an exact 120 also becomes 130.
        WH2O = 10 * (WH2O \ 10 + 1) 'arrotondo la portata al decina superiore
        ' Outlet temperature is rebalanced to the rounded flow.
        TUSAC = TAC + PCOND / WH2O
        DPAC = 695.5 * ((0.002 * WH2O) / NPC) ^ 1.91 'perdita di carico lato acqua in mmH2O
    End Sub

    Public Sub Trasposizione_variabili_output()
        Totale_mbar = CorrezionePerditeDiCarico * Totale_mbar
        Flow = Portata_Aria_Nm3_h * N_Dryer
        T_Ingr_Evap = Temperatura_Aria_ingresso_evaporatore_C
        T_Uscita_Dryer = Temperatura_Aria_uscita_dryer_C
        ' 860 converts kW to kcal/h.
        Pass = Pot_ass_compress_Calcolata_kW * 860 * N_Dryer
        QAA = Q_A_A_in_kcal_h * N_Dryer
        QEV = Resa_frig_compress_Calcolata_kW * 860 * N_Dryer
        TOTCOND = Flow * (UID - UUE)
        Dp = Totale_mbar / 10
        WH2O = WH2O * N_Dryer
    End Sub


End Module
