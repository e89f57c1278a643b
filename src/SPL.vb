''' <summary>
''' Finds a self-consistent operating point for one refrigerated compressed-air dryer size, chosen
''' by a numeric index, and publishes the results. Calcola_SPL drives the sequence. MODELLI_SPL
''' loads the model names, correction factors and film coefficients and picks a plate-pack number.
''' The pack Sub turns that number into channel counts, flow constants and geometry.
''' Valori_Primo_Tentativo_SPL seeds the four unknowns, and Aggiornamento_Calcolo_SPL turns them
''' into heat duties, conductances, pressure drop and four balance ratios. Converge steps then run
''' until CalcolaErrore_SPL reports all four errors at most 0.01, with a retry at a lower inlet
''' temperature when it fails. The routines share data through module fields and project-wide
''' globals rather than return values, so the call order in Calcola_SPL decides what each one reads.
''' </summary>
Module SPL
    Dim Tipo_Pacco As Integer
    ''' <summary>
    ''' None of these module fields has an As clause, so each is typed Object; after assignment it
    ''' holds whatever runtime type the value had (Double for the literals and products used below),
    ''' and arithmetic on it is resolved at run time.
    ''' </summary>
    Dim Epsilon_necessario_A_A_kcal_h_C
    Dim Epsilon_necessario_Evaporatore_kcal_h_C
    Dim Epsilon_A_A_disponibile_kcal_h_C
    Dim Epsilon_Evaporatore_disponibile_kcal_h_C

    Dim Dp_connessione_meno_collettore_mbar
    Dim Dp_imbocco_lato1_mbar
    Dim Dp_core_lato1_mbar
    Dim Dp_sbocco_lato1_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato1_mbar
    Dim Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar
    Dim Dp_demister_mbar
    Dim Dp_imbocco_lato2_mbar
    Dim Dp_core_lato2_mbar
    Dim Dp_sbocco_lato2_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato2_mbar
    Dim Dp_outlet_mbar
    Dim Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar
    Dim Totale_mbar
    Dim Totale_per_progetto_mbar

    Dim inLetArManif_lato_1_m2
    Dim inLetArManif_lato_2_m2
    Dim ArConn_m2
    Dim LarghcollettoreSboccoLato1_m
    Dim LarghcollettoreUscitaLato2_m

    Dim altezza_demister_mm
    Dim larghezza_demister_mm
    Dim profondita_demister_mm
    Dim coefficiente_demister
    Dim velocità_demister_Nm_s
    Dim Lunghezza_circuiti_aria_lato_1_mm
    Dim Lunghezza_circuiti_A_A_lato_1_mm
    Dim Altezza_circuiti_A_A_lato_2_mm
    Dim Altezza_circuiti_evap_Lato_aria_mm
    Dim Altezza_circuiti_evap_Lato_Refr_mm
    Dim Larghezza_circuiti_mm

    Dim Inletfreon_mm
    Dim Outletfreon_mm
    Dim Inletfreonopen_mm
    Dim Outletfreonopen_mm

    Dim Delta_p_evaporatore_bar
    Dim dp_condensatore_bar
    Dim Conf1_A_A
    Dim Conf2_A_A
    Dim Config_A_A
    Dim Deflusso_A_A
    Dim Conf1_Evap
    Dim Conf2_Evap
    Dim Config_Evap
    Dim Deflusso_Evap
    Dim fcAa
    Dim fcEvap
    Dim NC_aria_A_A_più_in_evap
    Dim NC_aria_A_A_out
    Dim NC_R407c_evap
    Dim NPC
    Dim Sup_Cond
    ''' <summary>
    ''' Plate and turbulator dimensions are written only by the pack Sub and then read right away to
    ''' build passage sections and surfaces, so they always describe the last pack loaded.
    ''' </summary>
    Dim ALTEZZA_Turbolatore
    Dim LARGHEZZA_Turbolatore
    Dim profondita_Turbolatore
    Dim Altezza_Intaglio_Piastre
    Dim Diametro_Fori_Aria_Piastre
    Dim Diametro_Foro_Aria_tra_i_due_blocchi
    Dim profondita_UtileTurbolatore_ARIA
    ''' <summary>
    ''' These are exchange surfaces for the hot and cold sides of the air-air exchanger and for the
    ''' evaporator; the pack Sub recomputes all of them every time it runs.
    ''' </summary>
    Dim A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
    Dim A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette
    Dim A_A_Lato_Caldo_Efficienza_Sup_Alettata
    Dim A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio
    Dim A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
    Dim A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette
    Dim A_A_Lato_Freddo_Efficienza_Sup_Alettata
    Dim A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio
    Dim EV_Superf_Utile_di_scambio_senza_alette
    ''' <summary>
    ''' Passage sections are turbulator height times width times the channel count of each stream,
    ''' so they change whenever either the pack geometry or the channel counts change.
    ''' </summary>
    Dim Sez_Pass_Canali_Aria_A_A_lato_caldo
    Dim Sez_Pass_Canali_Aria_A_A_lato_freddo
    Dim Sez_Pass_Canali_Aria_EV
    Dim Sez_Pass_Canali_Freon_EV
    Dim Passo_Alette

    Dim DEMAA
    Dim DIMAA
    Dim LAA
    Dim DITAA
    Dim DETAA
    Dim NTAA
    Dim DEME
    Dim DIME
    Dim LE
    Dim DITE
    Dim DETE
    Dim NTE
    Dim NCE
    Dim SEZD
    Dim R5
    Dim R7
    Dim R8
    Dim ESPDP
    Dim NGB_INDICE
    Dim corr_DP
    Dim NominalFlow
    Dim CRP1
    Dim R10
    Dim R6

    ''' <summary>
    ''' Maps the size index to the model code in MODEL, the supply string in Alim and the air
    ''' connection string in AttacchiAria. The 50 Hz variant is taken only when Freq equals "50Hz"
    ''' exactly; any other value, including an unset one, selects the 60 Hz variant. Freq must
    ''' already be set, which MODELLI_SPL does just before calling here. AttacchiAcqua is always
    ''' cleared, while an index outside the listed sizes leaves MODEL, Alim and AttacchiAria as they
    ''' were.
    ''' </summary>
    Sub CaratteristicheSPL(ByVal IndiceModello)
        AttacchiAcqua = ""
        ' Connection size steps by size group: 2 to 12 use the 1/2'' thread, 18 to 30 the 3/4''
        ' thread, and 40 to 100 the 1.1/2'' thread. Within a group, frequency changes only the
        ' supply string and the thread standard (BSP for 50 Hz, NPT otherwise).
        Select Case IndiceModello
            Case 2

                If Freq = "50Hz" Then
                    MODEL = "SPL002"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL002"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 4

                If Freq = "50Hz" Then
                    MODEL = "SPL004"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL004"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 6

                If Freq = "50Hz" Then
                    MODEL = "SPL006"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL006"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 9

                If Freq = "50Hz" Then
                    MODEL = "SPL009"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL009"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 12

                If Freq = "50Hz" Then
                    MODEL = "SPL012"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL012"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 18

                If Freq = "50Hz" Then
                    MODEL = "SPL018"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL018"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 24

                If Freq = "50Hz" Then
                    MODEL = "SPL024"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL024"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 30

                If Freq = "50Hz" Then
                    MODEL = "SPL030"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL030"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 40

                If Freq = "50Hz" Then
                    MODEL = "SPL040"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL040"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 50

                If Freq = "50Hz" Then
                    MODEL = "SPL050"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL050"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 60

                If Freq = "50Hz" Then
                    MODEL = "SPL060"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL060"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 80

                If Freq = "50Hz" Then
                    MODEL = "SPL080"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL080"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 100

                If Freq = "50Hz" Then
                    MODEL = "SPL100"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL100"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Loads the plate-pack data for a pack number. This covers the channel counts for each stream
    ''' and the flow constants that normalise flow in the conductance formulas. It also sets the
    ''' three pressure-drop constants and the plate geometry from which sections and surfaces are
    ''' derived. Packs 1 to 3 set only counts and constants inside the Select and take their
    ''' geometry from the common block after End Select. An unmatched number changes no count or
    ''' constant, so the previous pack's values stay in force while the common geometry is still
    ''' recomputed from them.
    ''' </summary>
    Sub Caratteristiche_geometriche_pacchi_SWEP(ByVal Modello_Pacco)
        Select Case Modello_Pacco
            ' In every pack the evaporator has one refrigerant channel fewer than air channels
            ' (2/1, 5/4, 8/7, 15/14), and the hot, cold and evaporator air counts are equal, which
            ' makes the three pressure-drop terms in the update identical.
            Case 1

                Numero_Canali_Aria_A_A_lato_caldo = 2
                Numero_Canali_Aria_A_A_lato_freddo = 2
                Numero_Canali_Aria_EV = 2
                Numero_Canali_Freon_EV = 1

                ' Costante_Flow_A_A and Costante_Flow_EV_1 are the divisors the update applies to
                ' air flow before raising it to 0.8, and Costante_Flow_EV_2 is the divisor for
                ' compressor capacity in kcal/h; at flow equal to the constant the scaling factor
                ' is exactly 1.
                Costante_Flow_A_A = 33.5427
                Costante_Flow_EV_1 = 33.5427
                Costante_Flow_EV_2 = 371.9568

                ' CostanteDP3 equals the channel count in every pack, so the (channels /
                ' CostanteDP3) factor in the pressure-drop formula is 1. CostanteDP2 equals the
                ' air-air flow constant (to rounding for pack 2). At that flow and 7 bar g, each
                ' stream's drop therefore reduces to CostanteDP1; for pack 1 that is 28 mbar.
                CostanteDP1 = 28
                CostanteDP2 = 33.5427
                CostanteDP3 = 2

            Case 2

                Numero_Canali_Aria_A_A_lato_caldo = 5
                Numero_Canali_Aria_A_A_lato_freddo = 5
                Numero_Canali_Aria_EV = 5
                Numero_Canali_Freon_EV = 4

                Costante_Flow_A_A = 67.08
                Costante_Flow_EV_1 = 67.08
                Costante_Flow_EV_2 = 753.5641

                CostanteDP1 = 114
                CostanteDP2 = 67.0853
                CostanteDP3 = 5

            Case 3

                Numero_Canali_Aria_A_A_lato_caldo = 8
                Numero_Canali_Aria_A_A_lato_freddo = 8
                Numero_Canali_Aria_EV = 8
                Numero_Canali_Freon_EV = 7

                Costante_Flow_A_A = 167.7133
                Costante_Flow_EV_1 = 167.7133
                Costante_Flow_EV_2 = 1496.688

                CostanteDP1 = 207
                CostanteDP2 = 167.7133
                CostanteDP3 = 8

            Case 4

                ' Pack 4 sets wider plates and larger air holes here but has no Exit Sub.
                ' Execution therefore continues past End Select, and the common block rewrites
                ' every geometry value and derived surface with its own numbers. Only the counts
                ' and constants assigned above remain from this branch.
                Numero_Canali_Aria_A_A_lato_caldo = 15
                Numero_Canali_Aria_A_A_lato_freddo = 15
                Numero_Canali_Aria_EV = 15
                Numero_Canali_Freon_EV = 14

                Costante_Flow_A_A = 335.42
                Costante_Flow_EV_1 = 335.42
                Costante_Flow_EV_2 = 1987.36

                CostanteDP1 = 171
                CostanteDP2 = 335.42
                CostanteDP3 = 15


                ALTEZZA_Turbolatore = 0.0029
                LARGHEZZA_Turbolatore = 0.082
                profondita_Turbolatore = 0.152
                Altezza_Intaglio_Piastre = 0.02
                Diametro_Fori_Aria_Piastre = 0.022
                Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172

                ' Worked example with these dimensions: 0.0029 × 0.082 = 0.0002378 per channel,
                ' times 15 channels gives 0.003567.
                Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
                Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
                Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
                Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV
                Passo_Alette = 0.00446

                profondita_UtileTurbolatore_ARIA = 0.07

                ' The plain surface counts the walls between neighbouring channels, hot plus cold
                ' minus one; with 15 + 15 channels it is 0.082 × 0.07 × 29 = 0.16646.
                A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
                ' The fin surface is taken equal to the plain surface, so the total two lines down
                ' is twice the plain surface times 0.7: 2 × 0.16646 × 0.7 = 0.233044.
                A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata

                A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata

                ' The evaporator follows the same wall-count rule using air plus refrigerant
                ' channels: 15 + 14 − 1 = 28 walls, so 0.082 × 0.07 × 28 = 0.16072.
                EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)

            Case 5

                Numero_Canali_Aria_A_A_lato_caldo = 15
                Numero_Canali_Aria_A_A_lato_freddo = 15
                Numero_Canali_Aria_EV = 15
                Numero_Canali_Freon_EV = 14

                Costante_Flow_A_A = 335.42
                Costante_Flow_EV_1 = 335.42
                Costante_Flow_EV_2 = 1987.36

                CostanteDP1 = 100
                CostanteDP2 = 335.42
                CostanteDP3 = 15

                ALTEZZA_Turbolatore = 0.0029
                LARGHEZZA_Turbolatore = 0.082
                profondita_Turbolatore = 0.152
                Altezza_Intaglio_Piastre = 0.02
                Diametro_Fori_Aria_Piastre = 0.022
                Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172

                Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
                Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
                Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
                Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV
                Passo_Alette = 0.00446

                profondita_UtileTurbolatore_ARIA = 0.07

                A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata

                A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata

                EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)
                ' This is the only branch that returns before the common block; packs 1 to 4 and
                ' any unmatched number all continue below.
                Exit Sub
        End Select

        ' The common geometry uses narrower, deeper plates and smaller air holes than the values
        ' written in the pack 4 and 5 branches; it is reached by packs 1 to 4 and by any number
        ' the Select does not list.
        ALTEZZA_Turbolatore = 0.0029
        LARGHEZZA_Turbolatore = 0.07
        profondita_Turbolatore = 0.16
        Altezza_Intaglio_Piastre = 0.02
        Diametro_Fori_Aria_Piastre = 0.017
        Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172

        ' For pack 1, each air section is 0.0029 × 0.07 × 2 = 0.000406, and the refrigerant
        ' section with one channel is half of that.
        Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
        Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
        Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
        Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV
        Passo_Alette = 0.00446

        profondita_UtileTurbolatore_ARIA = 0.07

        ' For pack 1: 0.07 × 0.07 × (2 + 2 − 1) = 0.0147, and the finned total below is (0.0147 +
        ' 0.0147) × 0.7 = 0.02058.
        A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
        A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
        A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
        A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata

        A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
        A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
        A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
        A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata

        ' For pack 1: 0.07 × 0.07 × (2 + 1 − 1) = 0.0098.
        EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)
    End Sub

    ''' <summary>
    ''' Loads everything that depends on the size index. This includes the brand-specific name in
    ''' Modello, four correction factors (capacity, absorbed power, flow and pressure drop), the
    ''' compressor identifier and the plate-pack number. It also sets the condenser coefficient BETA
    ''' and the film coefficients and KS multipliers the update reads. It then sets Freq from the
    ''' HERTZ flags, fixes one compressor, and calls CaratteristicheSPL before copying dimensions,
    ''' connections and supply into output globals. An index outside the listed sizes leaves all
    ''' model data from the previous call in place.
    ''' </summary>
    Sub MODELLI_SPL(ByVal indice)

        Select Case indice
            Case 2
                ' When BRAND matches no Case, or matches a brand that has no name for the active
                ' frequency (a 50 Hz-only entry at 60 Hz), Modello keeps its previous value.
                ' Select Case runs only the first Case that lists a given brand.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS2"
                        Else
                            Modello = "SPL 002"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPL 002"
                        Else
                            Modello = "SPL 002"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC12"
                        Else
                            Modello = "DRD5"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-12"
                        Else
                            Modello = "ASD5"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F2HS"
                        Else
                            Modello = "F5HS"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = ""
                        Else
                            Modello = "SRS-5"
                        End If
                    Case "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = ""
                        Else
                            Modello = "SRS-5"

                        End If
                End Select
                ' Frequency decides the correction set first; at 60 Hz, size 2 further splits on
                ' SCELTA_INIZIALE matching the value tested below. For this size the pressure-drop
                ' factor is 0.9 at 50 Hz and 0.95 at 60 Hz in both sub-branches.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.483
                    CorrezionePotenzaAssorbita = 1.5
                    CorrezionePortata = 0.9917355371900827
                    CorrezionePerditeDiCarico = 0.9
                Else
                    CorrezionePerditeDiCarico = 0.95
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.38
                        CorrezionePotenzaAssorbita = 1.95
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 0.415
                        CorrezionePotenzaAssorbita = 1.95
                        CorrezionePortata = 1
                    End If
                End If
                COMPRESSORE = "EMBRACO EMT37HDP"
                ' Pack 1 is shared by sizes 2, 4 and 6, so their differences in thermal behaviour
                ' come only from the film coefficients, KS multipliers and correction factors set
                ' here.
                Modello_Pacco = 1
                ' The product of BETA_teorico_cal_h_x_K and coeff_BETA_sperimentale is the
                ' condenser coefficient in the update. There, the condensing temperature rise
                ' above ambient is the condenser heat in kcal/h divided by this coefficient; with
                ' 1 kW and BETA 24 that gives 860 / 24 = 35.8 K.
                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1
                ' These are the film coefficients at nominal flow for the inlet and outlet sides.
                ' The update scales each by (flow / pack constant) ^ 0.8, combines the two sides
                ' in series, and multiplies the result by the matching Coeff_KS_Disponibile value
                ' and the wall count.
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 2.75
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 2.75
                Coeff_KS_Disponibile_A_A = 1.2
                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.3125
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 53.25
                Coeff_KS_Disponibile_EV = 0.6
            Case 4

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS4"
                        Else
                            Modello = "SPE 004"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 004"
                        Else
                            Modello = "SPE 004"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC24"
                        Else
                            Modello = "DRD10"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-24"
                        Else
                            Modello = "ASD10"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD4HS"
                        Else
                            Modello = "GDD10HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F4HS"
                        Else
                            Modello = "F10HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii004"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-4"
                        Else
                            Modello = "SRS-10"
                        End If
                    Case "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-4"
                        Else
                            Modello = "SRS-10"
                        End If
                End Select
                ' Size 4 is one of only two sizes where SCELTA_INIZIALE changes values at 60 Hz.
                ' For example, the capacity factor is 0.65 when it matches the tested value and
                ' 1.015 otherwise.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.95
                    CorrezionePotenzaAssorbita = 1.05
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 1.01
                Else
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.65
                        CorrezionePotenzaAssorbita = 1.7
                        CorrezionePortata = 0.9900990099009901
                    Else
                        CorrezionePotenzaResa = 1.015
                        CorrezionePotenzaAssorbita = 1.05
                        CorrezionePortata = 0.9958506224066389
                    End If
                End If
                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 3
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 3
                Coeff_KS_Disponibile_A_A = 2

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 7
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 28
                Coeff_KS_Disponibile_EV = 0.9
                COMPRESSORE = "GL45TG230-1-50R134a"
                Modello_Pacco = 1
            Case 6

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS6"
                        Else
                            Modello = "SPE 007"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 007"
                        Else
                            Modello = "SPE 007"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC36"
                        Else
                            Modello = "DRD15"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-36"
                        Else
                            Modello = "ASD15"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD6HS"
                        Else
                            Modello = "GDD15HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F6HS"
                        Else
                            Modello = "F15HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii006"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-6"
                        Else
                            Modello = "SRS-15"
                        End If
                    Case "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-6"
                        Else
                            Modello = "SRS-15"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.875
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 1
                Else
                    CorrezionePerditeDiCarico = 1
                    ' For every size from 6 upward, both inner branches assign the same values, so
                    ' SCELTA_INIZIALE has no effect on the corrections there.
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 1
                    End If
                End If
                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 3.95
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 3.95
                Coeff_KS_Disponibile_A_A = 1.88

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.3125
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 53.25
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GL45TG230-1-50R134a"
                Modello_Pacco = 1
            Case 9

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS9"
                        Else
                            Modello = "SPE 009"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 009"
                        Else
                            Modello = "SPE 009"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC54"
                        Else
                            Modello = "DRD25"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-54"
                        Else
                            Modello = "ASD25"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD9HS"
                        Else
                            Modello = "GDD25HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F9HS"
                        Else
                            Modello = "F25HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii009"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-9"
                        Else
                            Modello = "SRS-25"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.9
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.87
                Else
                    CorrezionePerditeDiCarico = 0.87
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1
                    End If
                End If
                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 6.1
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 6.1
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.0625
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 32.25
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GL45TG230-1-50R134a"
                ' Size 9 is the only size that uses pack 2.
                Modello_Pacco = 2
            Case 12

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS12"
                        Else
                            Modello = "SPE 014"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 014"
                        Else
                            Modello = "SPE 014"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC72"
                        Else
                            Modello = "DRD35"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-72"
                        Else
                            Modello = "ASD35"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD12HS"
                        Else
                            Modello = "GDD35HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F12HS"
                        Else
                            Modello = "F35HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii012"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-12"
                        Else
                            Modello = "SRS-35"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.9375
                    CorrezionePortata = 1.05
                    CorrezionePerditeDiCarico = 1.028
                Else
                    CorrezionePerditeDiCarico = 1.028
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9375
                        CorrezionePortata = 1.05
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9375
                        CorrezionePortata = 1.05
                    End If
                End If
                ' Sizes 12 and 18 share pack 3 and a BETA of 40.7, nearly double the 24 used by
                ' the pack 1 and pack 2 sizes.
                BETA_teorico_cal_h_x_K = 40.7
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 15.6
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 15.6
                Coeff_KS_Disponibile_A_A = 1.2

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.0625
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 32.25
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GL45TG230-1-50R134a"
                Modello_Pacco = 3
            Case 18

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS18"
                        Else
                            Modello = "SPE 018"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 018"
                        Else
                            Modello = "SPE 018"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC108"
                        Else
                            Modello = "DRD50"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-108"
                        Else
                            Modello = "ASD50"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD18HS"
                        Else
                            Modello = "GDD50HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F18HS"
                        Else
                            Modello = "F50HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii018"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-18"
                        Else
                            Modello = "SRS-50"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 1
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.928
                Else
                    CorrezionePerditeDiCarico = 0.928
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 1
                    End If
                End If
                BETA_teorico_cal_h_x_K = 40.7
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 38.8
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 38.8
                Coeff_KS_Disponibile_A_A = 1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                Coeff_KS_Disponibile_EV = 1.22
                COMPRESSORE = "GL45TG230-1-50R134a"
                Modello_Pacco = 3
            Case 24

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS22"
                        Else
                            Modello = "SPE 026"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 026"
                        Else
                            Modello = "SPE 026"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC144"
                        Else
                            Modello = "DRD75"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-144"
                        Else
                            Modello = "ASD75"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD24HS"
                        Else
                            Modello = "GDD75HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F24HS"
                        Else
                            Modello = "F75HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii024"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-24"
                        Else
                            Modello = "SRS-75"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.75
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 1.104
                Else
                    CorrezionePerditeDiCarico = 1.104
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.75
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.75
                        CorrezionePortata = 1
                    End If
                End If
                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.29
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 8.29
                Coeff_KS_Disponibile_A_A = 1.16

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                Coeff_KS_Disponibile_EV = 1.2
                COMPRESSORE = "GP12TG230-1-50R134a"
                ' Sizes 24, 30 and 40 use pack 4 and BETA 73.2, and they share the compressor
                ' identifier set here.
                Modello_Pacco = 4
            Case 30

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS30"
                        Else
                            Modello = "SPE 032"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 032"
                        Else
                            Modello = "SPE 032"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC182"
                        Else
                            Modello = "DRD100"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-182"
                        Else
                            Modello = "ASD100"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD30HS"
                        Else
                            Modello = "GDD100HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F30HS"
                        Else
                            Modello = "F100HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii030"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-30"
                        Else
                            Modello = "SRS-100"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.795
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 1.09
                Else
                    CorrezionePerditeDiCarico = 1.09
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.795
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.795
                        CorrezionePortata = 1
                    End If
                End If
                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 17
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 17
                Coeff_KS_Disponibile_A_A = 1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GP12TG230-1-50R134a"
                Modello_Pacco = 4
            Case 40

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS40"
                        Else
                            Modello = "SPE 040"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 040"
                        Else
                            Modello = "SPE 040"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC182"
                        Else
                            Modello = "DRD100"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-182"
                        Else
                            Modello = "ASD100"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD39HS"
                        Else
                            Modello = "GDD125HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F39HS"
                        Else
                            Modello = "F125HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii030"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-30"
                        Else
                            Modello = "SRS-100"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.775
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 1.08
                Else
                    ' Both inner branches below overwrite this 0.935 with 1.08, so at 60 Hz size
                    ' 40 ends with the same pressure-drop factor as at 50 Hz.
                    CorrezionePerditeDiCarico = 0.935
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.775
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 1.08
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.775
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 1.08
                    End If
                End If
                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 25.3
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 25.3
                Coeff_KS_Disponibile_A_A = 1.09

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GP12TG230-1-50R134a"
                Modello_Pacco = 4
            Case 50

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS50"
                        Else
                            Modello = "SPE 052"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 052"
                        Else
                            Modello = "SPE 052"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC300"
                        Else
                            Modello = "DRD150"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-300"
                        Else
                            Modello = "ASD150"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD49HS"
                        Else
                            Modello = "GDD150HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F49HS"
                        Else
                            Modello = "F150HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii049"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-52"
                        Else
                            Modello = "SRS-150"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.86
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.734
                Else
                    ' At 60 Hz the pressure-drop factor for this size is set only inside the inner
                    ' branches, and both branches use the same 0.734 as at 50 Hz.
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.734
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.734
                    End If
                End If
                BETA_teorico_cal_h_x_K = 133.6
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 25.5
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 25.5
                Coeff_KS_Disponibile_A_A = 1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 1
                COMPRESSORE = "GP16RG230-1-50R134a"
                ' Every size from 50 up to 100 uses pack 5, the only pack whose own geometry
                ' survives the pack Sub.
                Modello_Pacco = 5
            Case 60

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS60"
                        Else
                            Modello = "SPE 062"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 062"
                        Else
                            Modello = "SPE 062"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD59HS"
                        Else
                            Modello = "GDD175HS"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 1.055
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.725
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1.055
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.725
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1.055
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.725
                    End If
                End If
                BETA_teorico_cal_h_x_K = 133.6
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 39.5
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 39.5
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98
                COMPRESSORE = "GP16RG230-1-50R134a"
                Modello_Pacco = 5
            Case 80

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS80"
                        Else
                            Modello = "SPE 082"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 080"
                        Else
                            Modello = "SPE 080"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.79
                    CorrezionePortata = 0.992
                    ' Sizes 80 and 100 scale the summed pressure drop by 0.3268, by far the
                    ' largest reduction of any size.
                    CorrezionePerditeDiCarico = 0.3268
                Else
                    ' The inner branches below replace this 1 with 0.3268, so frequency does not
                    ' change the pressure-drop factor for this size.
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.785
                        CorrezionePortata = 0.997
                        CorrezionePerditeDiCarico = 0.3268
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.785
                        CorrezionePortata = 0.997
                        CorrezionePerditeDiCarico = 0.3268
                    End If
                End If
                BETA_teorico_cal_h_x_K = 240
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.24
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 13.24
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98
                COMPRESSORE = "GS34TB230-1-50R134a"
                Modello_Pacco = 5
            Case 100

                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS80"
                        Else
                            Modello = "SPE 080"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 100"
                        Else
                            Modello = "SPE 100"
                        End If
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If
                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If
                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If
                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.79
                    CorrezionePortata = 0.9965
                    CorrezionePerditeDiCarico = 0.3268
                Else
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.79
                        CorrezionePortata = 0.9965
                        CorrezionePerditeDiCarico = 0.3268
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.79
                        CorrezionePortata = 0.9965
                        CorrezionePerditeDiCarico = 0.3268
                    End If
                End If
                BETA_teorico_cal_h_x_K = 240
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 22.425
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 22.425
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98
                COMPRESSORE = "GS34TB230-1-50R134a"
                Modello_Pacco = 5
        End Select
        ' With both flags at 1, the 60 Hz line runs last and wins. With neither flag set, Freq
        ' keeps its earlier value, which CaratteristicheSPL then reads.
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"

        ' N_Compressori multiplies both the compressor capacity and the absorbed power in the
        ' update.
        N_Compressori = 1 ' ci sono solo 1 compressore

        ' This call must follow the Freq assignment above, because the connection and supply
        ' strings are chosen from Freq; AIRCON and ALIMENTAZIONE below copy its results.
        CaratteristicheSPL(indice)
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        ALIMENTAZIONE = Alim
        ' The refrigerant is fixed for every size, consistent with the saturation-temperature
        ' function the update uses for both pressures.
        REFRIGERANTE = "R134a"
    End Sub

    ''' <summary>
    ''' Evaluates the dryer once from the current guesses for flow, evaporator inlet pressure,
    ''' discharge pressure and evaporator inlet air temperature. It produces heat duties, compressor
    ''' capacity and power, condensing temperature, humidities and pressure drop. It ends with four
    ''' ratios: needed over available conductance for air-air and for the evaporator, real over
    ''' calculated condenser temperature difference, and evaporator load over compressor capacity.
    ''' Each ratio equals 1 when the two sides agree. It reads coefficients and channel counts left
    ''' by MODELLI_SPL and the pack Sub, so both must have run first.
    ''' </summary>
    Sub Aggiornamento_Calcolo_SPL()

        ' Converts normal flow (0 °C) to volume per minute at 20 °C: 60 Nm3/h gives 1 × 293 / 273
        ' = 1.073 m3/min. Mass flow uses 1.293 kg per Nm3, so 60 Nm3/h is 77.58 kg/h.
        Portata_Aria_m3_min = (Portata_Aria_Nm3_h / 60) * (273 + 20) / 273
        Portata_Aria_kg_h = Portata_Aria_Nm3_h * 1.293

        ' All enthalpies in this Sub are per Nm3 and evaluated at the dryer inlet pressure; the
        ' evaporator outlet state is taken at the condensate drain temperature with
        ' Umidità_Relativa_OUTevap.
        Entalpia_Aria_ingresso_dryer_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN, "aria")

        ' This call is placed before the evaporator-inlet enthalpy, which reads
        ' Umidità_Relativa_INevap.
        CalcolaUmiditàRelativaIN_EVAP()

        Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap, "aria")

        Entalpia_Aria_uscita_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap, "aria")

        ' The heat given up by incoming air in the air-air exchanger is flow times the enthalpy
        ' drop from dryer inlet to evaporator inlet.
        Q_A_A_in_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_dryer_kcal_Nm3 - Entalpia_Aria_ingresso_evaporatore_kcal_Nm3)
        ' The outlet temperature is that heat per Nm3 divided by a factor that grows with
        ' outlet-side specific humidity, added to the drain temperature. For example, 300 kcal/h
        ' at 100 Nm3/h is 3 kcal/Nm3; with a humidity of 5 the factor is 0.31262, giving a 9.6 K
        ' rise, so 3 °C becomes 12.6 °C.
        Temperatura_Aria_uscita_dryer_C = Q_A_A_in_kcal_h / Portata_Aria_Nm3_h / (0.31032 + 0.00046 * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)) + Temperatura_Aria_scarico_condensa_C
        ' The outlet enthalpy multiplies Cp_Aria by 0.2388458966 (kcal per kJ) and 1.293 (kg per
        ' Nm3) and by the temperature. It then adds a vapour term that uses the same
        ' evaporator-outlet humidity as the line above.
        Entalpia_Aria_uscita_dryer_kcal_Nm3 = Cp_Aria(Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g) * 0.2388458966 * 1.293 * Temperatura_Aria_uscita_dryer_C + (0.595 + Temperatura_Aria_uscita_dryer_C * 4.6 / 10000) * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)


        ' This is the cold-stream duty of the air-air exchanger: flow times the enthalpy rise from
        ' evaporator outlet to dryer outlet; none of the ratios at the end of this Sub reads it.
        Q_A_A_OUT_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_uscita_dryer_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        ' The evaporator load is flow times the enthalpy drop across the evaporator; it is divided
        ' by 860 at the end to compare it in kW with compressor capacity.
        Q_evaporatore_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        ' The evaporation and condensing temperatures are refrigerant saturation temperatures at
        ' the two pressures the converge steps adjust, so changing either pressure moves every
        ' quantity derived from them below.
        Dim Tevaporazione_C = T_SaturazioneR134a(Pressione_ingresso_evaporatore_bara)
        Dim TCRC = T_SaturazioneR134a(Pressione_mand_compress_bara)


        ' The real condenser temperature difference is the condensing temperature minus ambient;
        ' it becomes the numerator of the condenser ratio.
        MTDcond_C = TCRC - Temperatura_Ambiente_C
        ' The outlet is held at least 10 K below the inlet so that the inlet-end difference in the
        ' log mean below stays positive; for example, inlet 35 with computed outlet 36 becomes 25.
        ' The clamp runs after the outlet enthalpy was computed, so that enthalpy keeps the
        ' unclamped temperature in this pass.
        If Temperatura_Aria_uscita_dryer_C >= Temperatura_Aria_ingresso_dryer_C Then
            Temperatura_Aria_uscita_dryer_C = Temperatura_Aria_ingresso_dryer_C - 10
        End If
        ' Log-mean difference between the two air streams, with ΔT1 = evaporator inlet − drain and
        ' ΔT2 = dryer inlet − dryer outlet. With 25/3 and 35/25, (22 − 10) / ln(2.2) = 12 / 0.7885
        ' = 15.22 K. Equal differences make both numerator and logarithm zero and give NaN.
        Dim CALC_Tm_EV_C = (Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C - Temperatura_Aria_ingresso_dryer_C + Temperatura_Aria_uscita_dryer_C) / Math.Log((Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / (Temperatura_Aria_ingresso_dryer_C - Temperatura_Aria_uscita_dryer_C))
        ' Log-mean difference against a constant evaporation temperature. With air at 25 → 3 °C
        ' and evaporation at −1 °C, 22 / ln(26 / 4) = 22 / 1.872 = 11.75 K. If either air
        ' temperature is at or below evaporation, Math.Log receives a non-positive value and the
        ' result is not finite.
        Dim DT3 = (Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / Math.Log((Temperatura_Aria_ingresso_evaporatore_C - Tevaporazione_C) / (Temperatura_Aria_scarico_condensa_C - Tevaporazione_C))'DA UP TO DATE
        ' Each needed conductance is duty divided by its mean difference; for example, 300 kcal/h
        ' over 15.22 K needs 19.7 kcal/h·K on the air-air side.
        Dim KS_necess_A_A_kcal_h_C = Q_A_A_in_kcal_h / CALC_Tm_EV_C
        ' The evaporator equivalent: 100 Nm3/h with a 2 kcal/Nm3 enthalpy drop is 200 kcal/h,
        ' which over 11.75 K needs 17.0 kcal/h·K.
        Dim KS_necess_EV_kcal_h_C = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3) / DT3
        ' Compressor capacity and absorbed power come from ComprPResa and ComprPAss for the
        ' COMPRESSORE identifier at the two saturation temperatures, multiplied by the compressor
        ' count.
        Resa_frig_compress_Calcolata_kW = N_Compressori * ComprPResa(COMPRESSORE, Tevaporazione_C, TCRC)
        Pot_ass_compress_Calcolata_kW = N_Compressori * ComprPAss(COMPRESSORE, Tevaporazione_C, TCRC)

        ' The two film coefficients act in series, each scaled by (flow / Costante_Flow_A_A) ^
        ' 0.8. With both coefficients at 2.75 and flow equal to the constant this gives 1.375. At
        ' twice that flow the factor is 2 ^ 0.8 = 1.741, giving 2.394.
        Dim KS_disp_A_A_kcal_h_C As Double = 1 / (1 / h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_A_A) ^ 0.8 + 1 / h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_A_A) ^ 0.8)


        ' This multiplies by the model's KS coefficient and the wall count (hot + cold − 1); for
        ' size 2 on pack 1 at nominal flow, 1.2 × 1.375 × 3 = 4.95 kcal/h·K.
        Dim KS_disp_A_A_totale = Coeff_KS_Disponibile_A_A * KS_disp_A_A_kcal_h_C * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)

        ' The air side scales with air flow over Costante_Flow_EV_1, and the refrigerant side with
        ' compressor capacity in kcal/h over Costante_Flow_EV_2. This line therefore depends on
        ' the capacity computed just above and must stay below that call.
        Dim KS_disp_EV_kcal_h_C As Double = 1 / (1 / h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_EV_1) ^ 0.8 + 1 / h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim / (Resa_frig_compress_Calcolata_kW * 860 / Costante_Flow_EV_2) ^ 0.8)

        ' The wall count uses air plus refrigerant channels minus one, for example 2 + 1 − 1 = 2
        ' for pack 1 and 15 + 14 − 1 = 28 for pack 5.
        Dim KS_disp_EV_kcal_h_C_totale = Coeff_KS_Disponibile_EV * KS_disp_EV_kcal_h_C * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)

        ' Condenser heat is refrigeration capacity plus absorbed compressor power, both in kW.
        QCondCalc_kW = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
        BETA_cal_h_x_K = BETA_teorico_cal_h_x_K * coeff_BETA_sperimentale
        ' The calculated condensing temperature is ambient plus condenser heat in kcal/h over
        ' BETA, so MTDcalc_C on the next line is that rise alone; 1.2 kW with BETA 24 gives 1032 /
        ' 24 = 43 K.
        TC_calc_C = QCondCalc_kW * 860 / BETA_cal_h_x_K + Temperatura_Ambiente_C
        MTDcalc_C = TC_calc_C - Temperatura_Ambiente_C


        ' Specific humidities at dryer inlet, evaporator inlet and evaporator outlet use the same
        ' temperature, pressure and relative-humidity inputs as the three enthalpies at the top of
        ' this Sub.
        Umidità_specifica_ingresso_dryer_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN)
        Umidità_specifica_ingresso_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap)
        Umidità_specifica_uscita_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)

        ' Each stream's drop is CostanteDP1 times (flow / CostanteDP2) ^ 1.85 times (channels /
        ' CostanteDP3) ^ 1.85, scaled by 8 / (pressure + 1), which is 1 at 7 bar g and 2 at 3 bar
        ' g. For pack 1 at 33.5427 Nm3/h and 7 bar g, each term is 28 mbar.
        Dim Perdita_carico_lato_caldo_A_A_mbar = CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_A_A_lato_caldo / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1))
        Dim Perdita_carico_lato_freddo_A_A_mbar = CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_A_A_lato_freddo / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1))
        Dim Perdita_carico_lato_aria_EV_mbar = CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_EV / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1))

        ' The total is the sum of the three stream drops, which are equal for every pack defined
        ' here; the next line applies the model's correction, so the example above gives 3 × 28 ×
        ' 0.9 = 75.6 mbar for size 2 at 50 Hz.
        Perdite_di_Carico_Totali = Perdita_carico_lato_caldo_A_A_mbar + Perdita_carico_lato_freddo_A_A_mbar + Perdita_carico_lato_aria_EV_mbar
        Perdite_di_Carico_Totali = CorrezionePerditeDiCarico * Perdite_di_Carico_Totali
        ' The four ratios are rounded to 14 decimals before CalcolaErrore_SPL sees them; a value
        ' of 1 means the available conductance exactly meets the need.
        ARIA_ARIA_KS_necess_KS_disp = Math.Round(KS_necess_A_A_kcal_h_C / KS_disp_A_A_totale, 14)

        EVAPORATORE_KS_necess_KS_disp = Math.Round(KS_necess_EV_kcal_h_C / KS_disp_EV_kcal_h_C_totale, 14)

        ' The condenser ratio compares the real condensing rise with the rise implied by BETA;
        ' above 1 the assumed discharge pressure gives a hotter condenser than the heat balance
        ' supports.
        CONDENSATORE_MTDreale_MTDcalc = Math.Round(MTDcond_C / MTDcalc_C, 14)
        ' 860 converts kcal/h to kW; for example, an 860 kcal/h evaporator load against 1.1 kW of
        ' compressor capacity gives 0.909.
        COMPRESSORE_Qevap_Resa_calcolata = Math.Round((Q_evaporatore_kcal_h / 860) / Resa_frig_compress_Calcolata_kW, 14)
    End Sub

    ''' <summary>
    ''' Finds and publishes the operating point for size indice. Each pass copies inputs, loads
    ''' model and pack data and seeds first guesses. It then runs up to 10 rounds of the four
    ''' converge steps, each followed by two updates and an error check. When ControlloConvergenza
    ''' reports failure, the pass repeats with T_Ingr_Dryer lowered. On success, flow is corrected,
    ''' outputs are copied and the pressure drop is tested against a limit, which may reduce Flow or
    ''' clear DatiCoerenti.
    ''' </summary>
    Sub Calcola_SPL(ByVal indice As Integer, Optional ByVal T_Ambiente_ As Double = 0, Optional ByVal Par1 As Boolean = False)
        ' g grows by 0.2 after each failed pass and is subtracted from T_Ingr_Dryer each time, so
        ' the cumulative drop is 0.2, 0.6, 1.2 K and so on. T_Ingr_Dryer is a shared global and
        ' stays lowered after this Sub returns.
        Dim g As Double = 0
        Do
            Pressione_Aria_ingresso_dryer_bar_g = PRSC
            Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer

            Temperatura_Aria_scarico_condensa_C = DWPC
            Temperatura_Ambiente_C = T_Ambiente
            ' With Par1, the dryer inlet comes from T_Ambiente_ + 10 instead of T_Ingr_Dryer, so
            ' the retry decrement reaches only the first-guess evaporator inlet temperature. The
            ' first guesses still use the global T_Ambiente rather than T_Ambiente_.
            If Par1 = True Then
                Temperatura_Ambiente_C = T_Ambiente_
                Temperatura_Aria_ingresso_dryer_C = T_Ambiente_ + 10
                T_Asp_Compr_Aria = T_Ambiente
            End If

            UR = UR
            UMREL = UMREL
            ' The order is required: MODELLI_SPL sets Modello_Pacco, which the pack Sub reads, and
            ' the first guesses must exist before the update. Repeating these calls on every pass
            ' also discards whatever the converge steps changed in the previous pass.
            MODELLI_SPL(indice)
            Caratteristiche_geometriche_pacchi_SWEP(Modello_Pacco)
            Valori_Primo_Tentativo_SPL(indice)
            CalcolaUmiditàRelativaIN()

            ' The update always runs twice before each error check, here and after every converge
            ' step below.
            Aggiornamento_Calcolo_SPL()
            Aggiornamento_Calcolo_SPL()
            CalcolaErrore_SPL()
            ' Converge steps run only while some error exceeds 0.01. Each round tries the unknowns
            ' in a fixed order: evaporator pressure, discharge pressure, evaporator inlet
            ' temperature, then air flow. The loop stops early once all four errors are within
            ' 0.01, or after 10 rounds.
            If Not (err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01) Then

                For i As Integer = 1 To 10
                    If Not (err1 <= 0.01) Then
                        ' err1 is paired with the evaporator ratio and the evaporator inlet
                        ' pressure, the quantity this step is given to change.
                        Converge_SPL_EVAPORATORE(EVAPORATORE_KS_necess_KS_disp, Pressione_ingresso_evaporatore_bara, 0.1, 0.001, 1, 3, 1000, 1000)
                        Aggiornamento_Calcolo_SPL()
                        Aggiornamento_Calcolo_SPL()
                        CalcolaErrore_SPL()
                    End If
                    If Not (err2 <= 0.01) Then
                        ' err2 is paired with the condenser ratio and the compressor discharge
                        ' pressure.
                        Converge_SPL_MTD_calc(CONDENSATORE_MTDreale_MTDcalc, Pressione_mand_compress_bara, 1, 0.001, 1, 10, 1000, 1000)
                        Aggiornamento_Calcolo_SPL()
                        Aggiornamento_Calcolo_SPL()
                        CalcolaErrore_SPL()
                    End If
                    If Not (err3 <= 0.01) Then
                        ' err3 is paired with the air-air ratio and the evaporator inlet air
                        ' temperature.
                        Converge_SPL_ARIA_ARIA(ARIA_ARIA_KS_necess_KS_disp, Temperatura_Aria_ingresso_evaporatore_C, 0.1, 0.001, 1, 20, 1000, 1000)
                        Aggiornamento_Calcolo_SPL()
                        Aggiornamento_Calcolo_SPL()
                        CalcolaErrore_SPL()
                    End If
                    If Not (err4 <= 0.01) Then
                        ' err4 is paired with the compressor ratio and the air flow, so the flow
                        ' published later is the one found while balancing evaporator load against
                        ' compressor capacity.
                        Converge_SPL_COMPRESSORE(COMPRESSORE_Qevap_Resa_calcolata, Portata_Aria_Nm3_h, 0.1, 0.001, 1, 2, 1000, 1000)
                        Aggiornamento_Calcolo_SPL()
                        Aggiornamento_Calcolo_SPL()
                        CalcolaErrore_SPL()
                    End If
                    If err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01 Then Exit For
                Next
            End If
            ' On failure with g still below 5, the loop restarts. Otherwise control falls through
            ' to Exit Do with no outputs copied, leaving Flow and the other published values from
            ' earlier calls.
            ControlloConvergenza()
            If Not ConvergenzaRaggiunta Then
                g = g + 0.2
                T_Ingr_Dryer = T_Ingr_Dryer - g
                If g < 5 Then Continue Do

            Else
                ' The flow correction is applied only after convergence, so
                ' Perdite_di_Carico_Totali still reflects the uncorrected flow; for example, 0.992
                ' on 100 Nm3/h publishes 99.2.
                Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * CorrezionePortata
                Trasposizione_variabili_output_SPL()
                Dim VAR25_1 As Double
                ' The allowed drop is 15 % of the inlet pressure expressed in kPa, capped at 60: 3
                ' bar g gives 45 kPa, and 7 bar g gives 105 kPa, which is capped to 60.
                If 0.15 * PRSC * 100 > 60 Then
                    VAR25_1 = 60

                Else
                    VAR25_1 = 0.15 * PRSC * 100
                End If

                ' Dp is the total drop in mbar divided by 10, which puts it in kPa like the limit;
                ' Trasposizione_variabili_output_SPL has already assigned the same value.
                Dp = Perdite_di_Carico_Totali / 10

                If Dp > VAR25_1 Then
                    ' In automatic mode, the flow is scaled by (limit / Dp) ^ 0.5122950819672131.
                    ' A Dp of 80 against a limit of 60 gives 0.75 ^ 0.512 ≈ 0.863, a 13.7 % cut,
                    ' which is accepted because it is within 15 %. A larger cut, or any excess
                    ' outside automatic mode, clears DatiCoerenti instead.
                    If automatico = 1 Then
                        Dim FL As Double
                        FL = Flow * (VAR25_1 / Dp) ^ 0.5122950819672131

                        If (Flow - FL) / Flow > 0.15 Then

                            DatiCoerenti = False

                        Else

                            ' Only Flow is reduced here; Dp, TOTCOND and the other published
                            ' values still describe the flow before this reduction.
                            Flow = FL
                        End If
                    Else
                        DatiCoerenti = False

                    End If

                End If

            End If
            ' Every path that does not take Continue Do ends the loop here, so a successful pass
            ' never repeats.
            Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Seeds the four unknowns the converge steps adjust. Flow falls linearly with the global
    ''' T_Ambiente, discharge pressure is a per-size factor times a cubic in ambient, and evaporator
    ''' pressure is a fixed per-size value. Evaporator inlet air starts 10 K below T_Ingr_Dryer. An
    ''' unmatched index leaves every seed from the previous call.
    ''' </summary>
    Sub Valori_Primo_Tentativo_SPL(ByVal indice)
        Select Case indice
            Case 2
                ' At 25 °C ambient, flow is 11.2 × (1.3 − 0.3) = 11.2 Nm3/h and the cubic is
                ' 0.015625 + 0.125 + 0.37 + 0.4612 = 0.971825, so discharge pressure is 8.54 ×
                ' 0.971825 = 8.30. The flow factor reaches zero at about 108.3 °C.
                Portata_Aria_Nm3_h = 11.2 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.23
                Pressione_mand_compress_bara = 8.54 * (0.000001 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * T_Ambiente + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 4
                Portata_Aria_Nm3_h = 22 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.62
                Pressione_mand_compress_bara = 9.55 * (0.000001 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * T_Ambiente + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 6
                Portata_Aria_Nm3_h = 33 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.66
                Pressione_mand_compress_bara = 10.99 * (0.000001 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * T_Ambiente + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 9
                Portata_Aria_Nm3_h = 50 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.93
                Pressione_mand_compress_bara = 9.43 * (0.000001 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * T_Ambiente + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 12
                Portata_Aria_Nm3_h = 67 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 3.07
                Pressione_mand_compress_bara = 10.09 * (0.000001 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * T_Ambiente + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 18
                Portata_Aria_Nm3_h = 100 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.89
                ' From size 18 up, the cubic uses a second set of coefficients with a larger
                ' constant term, so at 25 °C it is 0.0078125 + 0.125 + 0.3475 + 0.5438 = 1.0241.
                Pressione_mand_compress_bara = 12.24 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 24
                Portata_Aria_Nm3_h = 134 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.84
                Pressione_mand_compress_bara = 11.27 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 30
                Portata_Aria_Nm3_h = 167 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.81
                Pressione_mand_compress_bara = 11.92 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 40
                Portata_Aria_Nm3_h = 223 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 3.0
                Pressione_mand_compress_bara = 10.8 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 50
                Portata_Aria_Nm3_h = 280 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.9
                Pressione_mand_compress_bara = 11.0 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 60
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.9
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 80
                ' Sizes 80 and 100 repeat the size-60 seeds exactly.
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.9
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 100
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente)
                Pressione_ingresso_evaporatore_bara = 2.9
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * T_Ambiente + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
        End Select
    End Sub

    ''' <summary>
    ''' Copies user inputs into the working fields exactly as the top of each Calcola_SPL pass does,
    ''' without the Par1 override of ambient and inlet temperature.
    ''' </summary>
    Sub Passaggio_variabili_input_SPL()
        Pressione_Aria_ingresso_dryer_bar_g = PRSC
        Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer

        Temperatura_Aria_scarico_condensa_C = DWPC
        Temperatura_Ambiente_C = T_Ambiente
        UR = UR
        UMREL = UMREL
    End Sub

    ''' <summary>
    ''' Publishes the solved values to the shared output globals. Absorbed power and evaporator
    ''' capacity are converted from kW to kcal/h by 860, TOTCOND is Flow times the difference of UID
    ''' and UUE, and Dp is in kPa. Calcola_SPL calls this after the flow correction, so Flow and
    ''' TOTCOND include CorrezionePortata while Dp does not.
    ''' </summary>
    Sub Trasposizione_variabili_output_SPL()
        Flow = Portata_Aria_Nm3_h
        T_Ingr_Evap = Temperatura_Aria_ingresso_evaporatore_C
        T_Uscita_Dryer = Temperatura_Aria_uscita_dryer_C
        Pass = Pot_ass_compress_Calcolata_kW * 860
        QAA = Q_A_A_in_kcal_h
        QEV = Resa_frig_compress_Calcolata_kW * 860
        TOTCOND = Flow * (UID - UUE)
        Dp = Perdite_di_Carico_Totali / 10
    End Sub
End Module
