' Recomputes the dryer's operating point from shared module-level variables. It converts the air
' flow, works out enthalpies and heat duties for the air-to-air exchanger, evaporator and
' condenser, finds the refrigerant saturation temperatures, and gets compressor capacity and
' power. It then walks the air-side pressure-drop chain and ends with four needed-to-available
' ratios. Compressor power, discharge bubble temperature and evaporator air-side height are all
' read by Aggiornamento_Calcolo_PST before it overwrites them, so those reads use values left by
' the previous call. CalcolaUmiditàRelativaIN gets its humidity states through ENTALPIA, reading
' each result from the shared W.
Imports DryRating.FunzioniPerAlgoritmi
Imports DryRating.FunzProgetto
Imports DryRating.FunzLanrotec_Alette
Imports DryRating.FunzLanrotec_Gas
Imports DryRating.FunzLanrotec_Refrigerante
Imports DryRating.FunzLanrotec_ALGO
Imports DryRating.FunzLanrotec_Compressori
Imports DryRating.Variabili_Pubbliche
Imports DryRating.FunzioniAusiliarie
Imports System.StringComparer
Imports DryRating.FunzGenerazioneXML
Imports DryRating.frmMessaggio
Imports System.Math
Imports DryRating.FunzioniGrafiche
#Const LINGUA_ITALIANO = True

Partial Module PST
    Public Sub Aggiornamento_Calcolo_PST()

        ' Converts normal flow per hour to flow per minute and scales it by 293/273; for example,
        ' 600 Nm3/h gives 600/60*293/273 ≈ 10.73.
        Portata_Aria_m3_min = Portata_Aria_Nm3_h / 60 * 293 / 273
        ' 1.293 is the mass of one normal cubic metre of air in kg, so 600 Nm3/h gives 775.8 kg/h.
        Portata_Aria_kg_h = Portata_Aria_Nm3_h * 1.293

        Entalpia_Aria_ingresso_dryer_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN, "aria")
        CalcolaUmiditàRelativaIN_EVAP()
        Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap, "aria")
        Entalpia_Aria_uscita_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap, "aria")

        ' The air-to-air exchanger's hot-side duty is the flow times the enthalpy drop between the
        ' dryer inlet and the evaporator inlet.
        Q_A_A_in_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_dryer_kcal_Nm3 - Entalpia_Aria_ingresso_evaporatore_kcal_Nm3)

        'first law
        Temperatura_Aria_uscita_dryer_C = Q_A_A_in_kcal_h / Portata_Aria_Nm3_h / (0.310320 + 0.00045999999999999996 * _
                                          Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, _
                                          Umidità_Relativa_OUTevap)) + Temperatura_Aria_scarico_condensa_C

        'NUOVO ALGORITMO PER LA STIMA DELL'ENTALPIA DELL'ARIA, ACQUA E RAPPORTO DI SATURAZIONE----------------------------
        Entalpia_Aria_uscita_dryer_kcal_Nm3 = Cp_Aria(Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g) * 0.2388458966 * 1.293 * Temperatura_Aria_uscita_dryer_C + (0.595 + Temperatura_Aria_uscita_dryer_C * 4.6 / 10000) * _
                                          Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, _
                                          Umidità_Relativa_OUTevap)
        ' The cold-side duty uses the outlet enthalpy just computed, so it depends on the
        ' first-law outlet temperature above.
        Q_A_A_OUT_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_uscita_dryer_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        Q_evaporatore_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        Q_condensatore_kcal_h = Q_evaporatore_kcal_h + Pot_ass_compress_Calcolata_kW * 1000 * 3600 / 4186.8

        'aspirazione compressore    

        Temp_Dew_aspiraz_compress_C = DEWPR407C(Pressione_ingresso_evaporatore_bara - Delta_p_evaporatore_bar)
        ' The suction dew point is taken at the inlet pressure minus the evaporator drop, while
        ' the bubble point is taken at the inlet pressure.
        Temp_Bubble_aspiraz_compress_C = BUBBLER407C(Pressione_ingresso_evaporatore_bara)
        TempIngresso_evap_C = Temp_Refrig_Inlet_R407C(Temp_Bubble_mandata_compress_C - Surriscaldamento_C, Pressione_ingresso_evaporatore_bara)
        Temp_media_aspiraz_tra_Dew_e_Bubble_C = (Temp_Dew_aspiraz_compress_C + Temp_Bubble_aspiraz_compress_C) / 2
        ATD_evaporatore_C = Temperatura_Aria_scarico_condensa_C - TempIngresso_evap_C


        ' When AIR is 1, the mean discharge temperature is the average of the dew and bubble
        ' points across the condenser pressure drop. Otherwise it is taken directly from TCC.
        If AIR = 1 Then
            Temp_Dew_mandata_compress_C = DEWPR407C(Pressione_mand_compress_bara)
            Temp_Bubble_mandata_compress_C = BUBBLER407C(Pressione_mand_compress_bara - dp_condensatore_bar)
            Temp_Media_Mandata_tra_Dew_e_Bubble_C = (Temp_Dew_mandata_compress_C + Temp_Bubble_mandata_compress_C) / 2
        Else
            Temp_Media_Mandata_tra_Dew_e_Bubble_C = TCC
        End If

        MTDcond_C = Temp_Media_Mandata_tra_Dew_e_Bubble_C - Temperatura_Ambiente_C
        DTi_A_A_C = Temperatura_Aria_ingresso_dryer_C - Temperatura_Aria_scarico_condensa_C
        Dti_evaporatore_C = Temperatura_Aria_ingresso_evaporatore_C - TempIngresso_evap_C

        ' Each needed effectiveness is the actual air temperature change divided by the inlet
        ' temperature difference. If DTi_A_A_C or Dti_evaporatore_C is zero, the Double division
        ' yields Infinity or NaN.
        Epsilon_necessario_A_A_kcal_h_C = (Temperatura_Aria_uscita_dryer_C - Temperatura_Aria_scarico_condensa_C) / DTi_A_A_C
        Epsilon_necessario_Evaporatore_kcal_h_C = (Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / Dti_evaporatore_C

        'modifica 28/11/2017    
        Epsilon_A_A_disponibile_kcal_h_C = Coeff_corr_CEps_A_A_disp * CEpsilon(NC_aria_A_A_più_in_evap, 0.0001, Conf1_A_A, Conf2_A_A, Config_A_A, Larghezza_circuiti_mm / 1000, Lunghezza_circuiti_A_A_lato_1_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, 0, 0, 0, 0, Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Temperatura_Aria_ingresso_evaporatore_C, Temperatura_Aria_scarico_condensa_C, Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, 0, 0, 0, 0, Numero_Scambiatori, Deflusso_A_A, Surriscaldamento_C, fcAa, fcEvap)
        Epsilon_Evaporatore_disponibile_kcal_h_C = Coeff_corr_CEvap_disp * CEpsilon(NC_aria_A_A_più_in_evap, 0.0001, Conf1_Evap, Conf2_Evap, Config_Evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_evap_Lato_aria_mm / 1000, Altezza_circuiti_evap_Lato_Refr_mm / 1000, Inletfreon_mm / 1000, Outletfreon_mm / 1000, Inletfreonopen_mm / 1000, Outletfreonopen_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_evaporatore_C, Temperatura_Aria_scarico_condensa_C, 0, 0, Pressione_Aria_ingresso_dryer_bar_g, Q_evaporatore_kcal_h * 4186.8 / 3600 / 1000, Temp_Bubble_mandata_compress_C, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Bubble_aspiraz_compress_C, Numero_Scambiatori, Deflusso_Evap, Surriscaldamento_C, fcAa, fcEvap)

        'demister
        velocità_demister_Nm_s = Portata_Aria_Nm3_h / 3600 / altezza_demister_mm / larghezza_demister_mm / (Pressione_Aria_ingresso_dryer_bar_g + 1) * 1000000

        Resa_frig_compress_Calcolata_kW = ComprPResa(COMPRESSORE, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Media_Mandata_tra_Dew_e_Bubble_C)
        Pot_ass_compress_Calcolata_kW = ComprPAss(COMPRESSORE, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Media_Mandata_tra_Dew_e_Bubble_C)

        Dim Calore_solo_evaporatore_kcal_h As Double

        If AIR = 1 Then
            'Portata fisica aria esterna nel condensatore
            QCondCalc_kW = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
            BETA_cal_h_x_K = BETA_teorico_cal_h_x_K * coeff_BETA_teorico * fatt_corr_cond
            ' Condensing temperature is duty in kcal/h (860 per kW) divided by BETA, plus ambient.
            ' For example, 20 kW with BETA 1000 at 25 °C gives 17.2 + 25 = 42.2.
            TC_calc_C = QCondCalc_kW * 860 / BETA_cal_h_x_K + Temperatura_Ambiente_C
            MTDcalc_C = TC_calc_C - Temperatura_Ambiente_C
            BETA_reale_cal_h_x_K = Q_condensatore_kcal_h / (Temp_Media_Mandata_tra_Dew_e_Bubble_C - Temperatura_Ambiente_C)
        Else
            Calore_solo_evaporatore_kcal_h = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
            Calore_solo_evaporatore_kcal_h = Calore_solo_evaporatore_kcal_h * 860
            CondAcqua_PST(TCC, Calore_solo_evaporatore_kcal_h, TAC, NPC, WH2O, DPAC, TUSAC)
        End If


        Umidità_specifica_ingresso_dryer_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN)
        Umidità_specifica_ingresso_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap)
        Umidità_specifica_uscita_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)
        ' Each pressure drop downstream of the demister is evaluated at inlet gauge pressure minus
        ' the accumulated upstream drops, divided by 1000 to turn mbar into bar.
        Dp_connessione_meno_collettore_mbar = DeltaPinlet_new(Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, inLetArManif_lato_1_m2, ArConn_m2)
        Dp_imbocco_lato1_mbar = DeltaPimbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, inLetArManif_lato_1_m2)
        ' The core drop is evaluated at the mean of the air temperatures entering and leaving side
        ' 1.
        Dp_core_lato1_mbar = DpdistribCore_New(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, 0, Lunghezza_circuiti_aria_lato_1_mm / 1000, Portata_Aria_Nm3_h, (Temperatura_Aria_ingresso_dryer_C + Temperatura_Aria_scarico_condensa_C) / 2, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, Tipo_Scambiatore)
        Dp_sbocco_lato1_mbar = DeltaPSbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, LarghcollettoreSboccoLato1_m)
        Dp_imbocco_più_core_più_sbocco_lato1_mbar = Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar


        Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar = Dp_connessione_meno_collettore_mbar + Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar
        ' The demister sees the pressure left after the whole side-1 drop.
        Dp_demister_mbar = DeltaPDemister(Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g - Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar / 1000, Numero_Scambiatori, LarghcollettoreSboccoLato1_m, Larghezza_circuiti_mm / 1000, inLetArManif_lato_2_m2, coefficiente_demister, altezza_demister_mm / 1000, larghezza_demister_mm / 1000, profondità_demister_mm / 1000)
        Dp_imbocco_lato2_mbar = DeltaPimbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, inLetArManif_lato_2_m2)
        Dp_core_lato2_mbar = DpdistribCore_New(NC_aria_A_A_più_in_evap, 0, Altezza_circuiti_A_A_lato_2_mm / 1000, Larghezza_circuiti_mm / 1000, Portata_Aria_Nm3_h, (Temperatura_Aria_scarico_condensa_C + Temperatura_Aria_uscita_dryer_C) / 2, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, Tipo_Scambiatore)
        Dp_sbocco_lato2_mbar = DeltaPSbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, LarghcollettoreUscitaLato2_m)
        Dp_imbocco_più_core_più_sbocco_lato2_mbar = Dp_imbocco_lato2_mbar + Dp_core_lato2_mbar + Dp_sbocco_lato2_mbar
        Dp_outlet_mbar = DeltaPoutLet(NC_aria_A_A_più_in_evap, ArConn_m2, LarghcollettoreUscitaLato2_m, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori)
        Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar = Dp_imbocco_più_core_più_sbocco_lato2_mbar + Dp_outlet_mbar

        Totale_mbar = Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar + Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar
        Totale_per_progetto_mbar = Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar + Dp_demister_mbar + Dp_imbocco_lato2_mbar + Dp_core_lato2_mbar + Dp_sbocco_lato2_mbar + Dp_outlet_mbar

        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm

        ' Each ratio is needed over available, so a value above 1 means the requirement exceeds
        ' what the exchanger or compressor provides. Rounding to 14 decimals trims floating-point
        ' noise.
        ARIA_ARIA_e_necess_e_disp = Round(Epsilon_necessario_A_A_kcal_h_C / Epsilon_A_A_disponibile_kcal_h_C, 14)
        EVAPORATORE_e_necess_e_disp = Round(Epsilon_necessario_Evaporatore_kcal_h_C / Epsilon_Evaporatore_disponibile_kcal_h_C, 14)
        CONDENSATORE_MTDcalc_MTDreale = Round(MTDcalc_C / MTDcond_C, 14)
        ' Dividing by 860 converts the evaporator duty to kW so it can be compared with the
        ' compressor capacity.
        COMPRESSORE_Qevap_Resa_calcolata = Round(Q_evaporatore_kcal_h / 860 / Resa_frig_compress_Calcolata_kW, 14)

    End Sub

    Public Sub CalcolaUmiditàRelativaIN()


        Dim PRELATIVA As Double
        ' UMREL is a percentage, while ENTALPIA takes a fraction; 60 becomes 0.6.
        PRELATIVA = UMREL / 100

        ' ENTALPIA returns its humidity through the shared W, so W must be copied right after each
        ' call, before the next call overwrites it.
        ENTALPIA(TASPC, PASPC, PRELATIVA)

        UASP = W

        ' Saturation (relative humidity 1) at the dryer inlet temperature and PRSC gives the
        ' moisture content UID.
        PRELATIVA = 1

        ENTALPIA(T_Ingr_Dryer, PRSC, PRELATIVA)

        UID = W

        ' Converts that saturated moisture content back into a relative humidity at the same
        ' temperature and pressure.
        Umidità_Relativa_IN = TrasformazioneUmiditàRelativa(T_Ingr_Dryer, PRSC, UID)

        PRELATIVA = 1

        ' Saturated moisture at DWPC sets the evaporator outlet humidity, which
        ' Aggiornamento_Calcolo_PST uses for the outlet enthalpy and outlet temperature.
        ENTALPIA(DWPC, PRSC, PRELATIVA)

        UUE = W

        Umidità_Relativa_OUTevap = TrasformazioneUmiditàRelativa(DWPC, PRSC, UUE)

    End Sub


End Module
