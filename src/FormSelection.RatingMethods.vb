Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

#Region "Calcolo Prestazioni per gamma"

    ' I moduli di calcolo hanno lo stesso nome di questi metodi, per cui sono richiamati con il nome
    ' completo (DryRating.NGB.CALCOLA_NGB ...).
    ' In scelta manuale (automatico = 0) ogni metodo fa quello che la scelta automatica fa prima del
    ' ciclo dei modelli: UASP = 999, UNITMIS e il controllo dei limiti della gamma, poi MEMO. In scelta
    ' automatica SceltaAutomatica ha già fatto tutto e alimenta auto_select con i risultati.

    ''' <summary>
    ''' SPL (SPE): Calcola_SPL. The dryer is stored only once the balances converge, as the click
    ''' handler expects.
    ''' </summary>
    Private Sub SPL(ByVal indice As Integer)
        If automatico = 0 Then
            UASP = 999
            UNITMIS()
            If Not ControlloInput(65, 30, 16.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10) Then Exit Sub
        End If
        DryRating.SPL.Calcola_SPL(indice)
        If automatico = 0 And ConvergenzaRaggiunta Then MEMO()
    End Sub

    ''' <summary>
    ''' NGB (SPH): CALCOLA_NGB, with the limits SceltaAutomatica uses for the SPH models (74-77).
    ''' </summary>
    Private Sub NGB(ByVal indice As Integer)
        If automatico = 0 Then
            UASP = 999
            UNITMIS()
            If Not ControlloInput(60.0F, 30, 50, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10) Then Exit Sub
        End If
        ' RESAFRIG sceglie il compressore da GammaDryer: in automatico la gamma scelta e' SPL
        Dim gamma = GammaDryer : GammaDryer = "NGB"
        DryRating.NGB.CALCOLA_NGB(indice, DWPC, Dp_alta, Cond_alta)
        GammaDryer = gamma
        If automatico = 0 Then MEMO()
    End Sub

    ''' <summary>
    ''' PST: CALCOLA_PST. Like SPL, the dryer is stored only after convergence.
    ''' </summary>
    Private Sub PST(ByVal indice As Integer)
        If automatico = 0 Then
            UASP = 999
            UNITMIS()
            If Not ControlloInput(65.0F, 30, 14.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10) Then Exit Sub
        End If
        DryRating.PST.CALCOLA_PST(indice, DWPC, Dp_alta, Cond_alta, Dp_acqua)
        If automatico = 0 And ConvergenzaRaggiunta Then MEMO()
    End Sub

    ''' <summary>
    ''' PSH: CALCOLA_PSH (PSH.vb), called as NGB calls CALCOLA_NGB.
    ''' </summary>
    Private Sub PSH(ByVal indice As Integer)
        If automatico = 0 Then
            UASP = 999
            UNITMIS()
            DryRating.PSH.MODELLI_PSH(indice, TEV, MODCP, PA, PR)     ' PressioneMax del modello
            If Not ControlloInput(65, 30, DryRating.PSH.PressioneMax, 2, 10, 3, 50, -0.2, 50, 0, 50, 15, 48, 10, 58, 40, 10) Then Exit Sub
        End If
        DryRating.PSH.CALCOLA_PSH(indice, DWPC, Dp_alta, Cond_alta)
        If automatico = 0 Then MEMO()
    End Sub

    ''' <summary>
    ''' ZENMEREX: CALCOLA_ZENMEREX. The automatic selection never rates this range, so the limits
    ''' are ControlloInput's own defaults.
    ''' </summary>
    Private Sub ZENMEREX(ByVal indice As Integer)
        If automatico = 0 Then
            UASP = 999
            UNITMIS()
            If Not ControlloInput() Then Exit Sub
        End If
        DryRating.ZENMEREX.CALCOLA_ZENMEREX(indice, DWPC, TAC, WH2O, DPAC, TUSAC, Dp_alta, Cond_alta, Dp_acqua)
        If automatico = 0 Then MEMO()
    End Sub

#End Region

#Region "Unita' di misura"

    ''' <summary>
    ''' Reads the unit chosen in each combo (orders in CaricaUnitaMisura) and turns the inputs stored
    ''' by MemorizzaMaskEdBox into the units the calculations use: Nm³/h, bar g, °C, m²h°C/kcal. MEMO
    ''' turns the results back (FormSelection.MemoAndOutputSheet.vb), ControlloInput shows its limits in these units.
    ''' TAC or T_Ambiente, whichever MemorizzaMaskEdBox has just read, is converted in place.
    ''' </summary>
    Private Sub UNITMIS()

        flussoaria = cmbAirFlow.SelectedIndex
        preseserc = cmbAirWorkPressure.SelectedIndex
        temperaturain = cmbTempAirIngEssic.SelectedIndex
        puntorugiada = cmbDewPoint.SelectedIndex
        presaspira = cmbPressAsp.SelectedIndex
        tempaspira = cmbTempAsp.SelectedIndex
        temp_raffr = cmbTempAirAcqRaffCond.SelectedIndex
        condtemp = cmbTempCond.SelectedIndex
        fouling = cmbCoeffSporCond.SelectedIndex

        ' portata richiesta in Nm3/h: inverso delle conversioni di MEMO
        flowrc = FlowRichiesto
        If flussoaria = 1 Then flowrc = FlowRichiesto * 273.15 / 293.15
        If flussoaria = 2 Then flowrc = FlowRichiesto * 16389 / 293.15
        If flussoaria = 3 Then flowrc = FlowRichiesto * 1.607
        If flussoaria = 4 Then flowrc = FlowRichiesto * 1.5830967040637491

        ' pressione di lavoro in bar g, con i fattori dei messaggi di ControlloInput
        PRSC = PRS
        If preseserc = 1 Then PRSC = PRS / 1.01972
        If preseserc = 2 Then PRSC = PRS / 100
        If preseserc = 3 Then PRSC = PRS / (1.01972 * 14.2233)
        If preseserc = 4 Then PRSC = PRS / (1.01972 * 735.561)

        ' pressione di aspirazione in bar g; 0 e 5 sono altitudini (m e ft s.l.m.): atmosfera standard,
        ' con 0 bar g al livello del mare come in ENTALPIA (P + 1)
        PASPC = PASP
        If presaspira = 0 Then PASPC = (1 - 0.0000225577 * PASP) ^ 5.25588 - 1
        If presaspira = 1 Then PASPC = PASP / 1.01972
        If presaspira = 3 Then PASPC = PASP / 100
        If presaspira = 4 Then PASPC = PASP / (1.01972 * 14.2233)
        If presaspira = 5 Then PASPC = (1 - 0.0000225577 * PASP * 0.3048) ^ 5.25588 - 1

        ' temperature in °C
        T_Ingr_Dryer = TING
        If temperaturain = 1 Then T_Ingr_Dryer = Conv_F_C(TING)
        DWPC = DWP
        If puntorugiada = 1 Then DWPC = Conv_F_C(DWP)
        TASPC = T_Asp_Compr_Aria
        If tempaspira = 1 Then TASPC = Conv_F_C(T_Asp_Compr_Aria)
        TCC = TC
        If condtemp = 1 Then TCC = Conv_F_C(TC)
        If temp_raffr = 1 Then
            If AIR = 0 Then TAC = Conv_F_C(TAC)
            If AIR = 1 Then T_Ambiente = Conv_F_C(T_Ambiente)
        End If

        ' fattore di sporcamento in m2h°C/kcal: 1 ft2h°F/Btu = 0.2048 m2h°C/kcal, 1 m2°C/W = 1.163 m2h°C/kcal
        FFC = Ff
        If fouling = 1 Then FFC = Ff / 4.8824
        If fouling = 2 Then FFC = Ff * 1.163

        UR = UMREL

    End Sub

#End Region

End Class
