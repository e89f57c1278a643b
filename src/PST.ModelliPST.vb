' Maps a dryer size code, together with the module-wide brand string and frequency flags, to a
' commercial model name and a set of hardware constants, then derives correction factors and
' geometry from the same inputs. MODELLI_PST works through three Select Case blocks on indice in
' turn: one writes model, exchanger pack, compressor and condenser constants, one writes four
' empirical correction factors, and one writes manifold areas and widths. It then runs three
' helper routines, copies dimension and connection values into output variables and computes BETA
' from the condenser constants. All results go to module-level variables, so callers read them
' after the call and not from a return value.
Partial Module PST

#Region "Modelli Dryer"

    ''' <summary>
    ''' Reads BRAND, HERTZ50, HERTZ60, SCELTA_INIZIALE and AIR from module state, so these must be
    ''' set before the call, and indice picks the size. Every frequency test in the size blocks
    ''' checks HERTZ50 = 1 for the 50 Hz data and sends any other value to the 60 Hz data. A size
    ''' that is not listed matches no case in the first two Selects, so model, hardware and
    ''' correction values keep whatever earlier calls left. The manifold data, the helper calls and
    ''' the final copies still run for such a size.
    ''' </summary>
    Sub MODELLI_PST(ByVal indice As Object, ByVal TEV As Object, ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)

        '\\=========================================================
        '/* Questa Sub definisce, in base alle scelte effettuate sul 
        '\\modello di riferimanto e sulla tipologia di scambiatore scelta per
        '/*in input, e quelle che possono dipendere dal modello standard o da
        '\\fattori di correzione desunti delle prove sperimentali 
        '/* questo ultimo caso è quello delle dimensioni di deriva del condensatore o 
        '\\dell'evaporatore. Il diametro dei componenti che può cambiare in
        '/*base alla tipologia dell'applicazione di riferimento. Ad esempio in
        '\\caso di applicazione lato acqua, il diametro dei componenti viene scelto
        '/* unico e maggiorato rispetto a quello di applicazione lato aria 
        '\\(due file di tubi dell'evaporatore e quattro file del condensatore)
        '/* In questa SUB le variabili sono sia di tipo alfabetico (la selezione 
        '\\se ad esempio si sia scelta la tipologia di funzionamento lato acqua 
        '/* piuttosto che quella lato aria, espressa con 0 e 1 (booleano) 
        '\\o alfanumerici, come il tipo di Brand (s. Tornetor, Prisavel...) o il tipo 
        '/* di refrigerante utilizzato
        '*/============================================================

        Corr_Resa = 1 'coeff di correzione della Resa delle grandezze teoriche in modo da poter adattare
        'la macchina alla resa termica con Tin_lato primario e Tin_lato secondario e Temp evaporazione. Nel caso
        'dei modelli macchina le grandezze in gioco sono già adatte.

        Temp_Bubble_mandata_compress_C = CDbl(0)

        '*DS 75******
        Select Case indice
            '*DS 75******
            Case 75
                ' Each size case first picks Modello from the brand string with an exact,
                ' case-sensitive Select. This Select has no Case Else, so a brand string not
                ' listed here leaves Modello at its previous value. The hardware assignments after
                ' End Select run whatever the brand is. Several brand strings share one case
                ' because they take the same model name.
                Select Case BRAND
                    Case "PRISAVEL"
                        ' A HERTZ50 value of 1 selects the first name. Any other value, including
                        ' 0 or an unset flag, selects the second name, whatever HERTZ60 holds.
                        If HERTZ50 = 1 Then
                            Modello = "DS75"
                        Else
                            Modello = "PST 070"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 075" 'valido per frQ 50
                        Else
                            Modello = "PST 070"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD0455" 'valido per frQ 50
                        Else
                            Modello = "DRD0200"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS0455" 'valido per frQ 50
                        Else
                            Modello = "ASD0200"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-75" 'valido per frQ 50
                        Else
                            Modello = "SRL-200"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F76HS" 'valido per frQ 50
                        Else
                            Modello = "F200HS"
                        End If
                    Case "CHAMPION"
                        ' This brand case has no frequency test in any size, so it gets the same
                        ' model name at 50 Hz and at 60 Hz.
                        Modello = "CRDii075"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD76HS" 'valido per frQ 50
                        Else
                            Modello = "GDD200HS"
                        End If
                End Select
                ' Tipo_Pacco and Tipo_Scambiatore are set as a matching pair in every size case:
                ' pack number n goes with the string "HXn". If one is changed for a size, the
                ' other should change with it, or the two will disagree later in the run.
                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                ' Numero_Scambiatori rises with size. It is 1 up to size 350, 2 for 460 and 520, 2
                ' or 3 for 630 depending on frequency, 3 for 750 and 900, 4 for 1200 and 2400, 5
                ' for 1500 and 3000, and 6 for 1800 and 3600.
                Numero_Scambiatori = 1
                ' The compressor string is chosen separately from the model name, so it depends
                ' only on size and frequency, never on brand. For size 75 the two frequencies use
                ' different compressor strings.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "EMBRACO T7223GF" 'valido per frQ 50
                Else
                    COMPRESSORE = "CARLYLE EBB100111A"
                End If
                ' The three condenser values set here are multiplied together at the end of the
                ' Sub: BETA = coeff_BETA_teorico * BETA_teorico_cal_h_x_K * fatt_corr_cond. At 50
                ' Hz the base value comes from BetaCond(2) and the other two factors are 0.8 and
                ' 1, so BETA becomes 0.8 times BetaCond(2).
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(2)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz this size uses a fixed base value. Traced to the end of the Sub,
                    ' BETA = 1.15 * 150 * 1.05 = 181.125. The coefficient 1.15 is the only
                    ' coeff_BETA_teorico above 1 in the whole size Select.
                    BETA_teorico_cal_h_x_K = 150
                    coeff_BETA_teorico = 1.15
                    fatt_corr_cond = 1.05

                End If
                ' N_Dryer is 1 for every size up to 1800 and 2 only for sizes 2400, 3000 and 3600.
                ' In each case it is the last value assigned before the next size.
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                'DS 95******
                '************************************************************************************************    *
            Case 95
                ' Size 95 follows the same pattern as 75. Only the model strings differ, and the
                ' same brand groups share a case.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS95"
                        Else
                            Modello = "PST 095"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 095" 'valido per frQ 50
                        Else
                            Modello = "PST 090"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD0570" 'valido per frQ 50
                        Else
                            Modello = "DRD0250"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS0570" 'valido per frQ 50
                        Else
                            Modello = "ASD0250"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-95" 'valido per frQ 50
                        Else
                            Modello = "SRL-250"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F95HS"
                        Else
                            Modello = "F250HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii095"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD095HS" 'valido per frQ 50
                        Else
                            Modello = "GDD250HS"
                        End If
                End Select
                ' Sizes 75 and 95 are the only ones that use pack 2. Both have one exchanger, and
                ' neither assigns NPC or Sup_Cond.
                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                Numero_Scambiatori = 1

                ' The 95 compressor also changes with frequency. From size 140 upward, both
                ' branches of this test assign the same string.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "EMBRACO J7238GP" 'valido per frQ 50
                Else
                    COMPRESSORE = "MTZ18"
                End If
                ' The coefficient is 0.8 at both frequencies here, so only the base value and
                ' fatt_corr_cond differ. At 60 Hz, BETA = 0.8 * 265 * 1.05 = 222.6. At 50 Hz, BETA
                ' = 0.8 * BetaCond(2), the same result as size 75 at 50 Hz.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(2)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 265
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    
                'DRD 0265 variabile ma non compatibile per altezza circuiti evaporatore e condensatore per DRD
                '************************************************************************************************  

            Case 115
                ' Unlike every other size case, the 115 model names have no frequency test, and
                ' the hardware block below has none either.
                Select Case BRAND

                    Case "DH_US", "DH", "DH_AUS"
                        ' Only the DH and TORNETOR brand groups have a model at this size, and
                        ' their model name does not depend on frequency.
                        Modello = "DRD0265"
                    Case "TORNETOR_US", "TORNETOR"
                        Modello = "ASD0265"
                    Case Else
                        ' For size 115, any brand outside the DH and TORNETOR groups jumps
                        ' straight to Uscita. Modello, Tipo_Pacco, Tipo_Scambiatore,
                        ' Numero_Scambiatori, COMPRESSORE, the condenser values and N_Dryer are
                        ' then not assigned and keep their earlier values. The 115 correction
                        ' factors and CaratteristichePST(115) are still applied further down.
                        GoTo Uscita
                End Select
                ' Size 115 takes the values of size 120 at 60 Hz whatever the frequency: pack 3,
                ' one exchanger and base 485. Its BETA is always 0.9 * 485 * 1.05 = 458.325,
                ' including when HERTZ50 is 1.
                Tipo_Pacco = 3
                Tipo_Scambiatore = "HX3"
                Numero_Scambiatori = 1
                COMPRESSORE = "MTZ18"
                BETA_teorico_cal_h_x_K = 485
                coeff_BETA_teorico = 0.9
                fatt_corr_cond = 1.05
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 

                '************************************************************************************************    
                '*DS 120******
                '************************************************************************************************ 
            Case 120
                ' Size 120 restores the full brand list with frequency-dependent names, as in
                ' sizes 75 and 95.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS120"
                        Else
                            Modello = "PST 120"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 120" 'valido per frQ 50
                        Else
                            Modello = "PST 130"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD0720" 'valido per frQ 50
                        Else
                            Modello = "DRD0325"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS0720" 'valido per frQ 50
                        Else
                            Modello = "ASD0325"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-120" 'valido per frQ 50
                        Else
                            Modello = "SRL-325"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F120HS"
                        Else
                            Modello = "F325HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii120"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD120HS" 'valido per frQ 50
                        Else
                            Modello = "GDD325HS"
                        End If
                End Select
                ' Sizes 115, 120 and 140 share pack 3 with a single exchanger.
                Tipo_Pacco = 3
                Tipo_Scambiatore = "HX3"
                Numero_Scambiatori = 1
                ' The 60 Hz compressor string is the one used for sizes 95 and 115, while the 50
                ' Hz string matches size 140.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR22K3" 'valido per frQ 50
                Else
                    COMPRESSORE = "MTZ18"
                End If
                ' BetaCond(3) serves sizes 120, 140 and 180 at 50 Hz. With 0.8 and 1 here, BETA at
                ' 50 Hz is 0.8 * BetaCond(3). The 60 Hz values equal those of sizes 115 and 140,
                ' giving BETA = 458.325.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(3)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 140******
                '************************************************************************************************  
            Case 140
                ' Size 140 repeats the 120 pattern with its own model strings.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS140"
                        Else
                            Modello = "PST 140"

                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 140" 'valido per frQ 50
                        Else
                            Modello = "PST 150"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD0840" 'valido per frQ 50
                        Else
                            Modello = "DRD0400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS0840" 'valido per frQ 50
                        Else
                            Modello = "ASD0400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-140" 'valido per frQ 50
                        Else
                            Modello = "SRL-400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F140HS"
                        Else
                            Modello = "F400HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii140"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD140HS" 'valido per frQ 50
                        Else
                            Modello = "GDD400HS"
                        End If
                End Select

                Tipo_Pacco = 3
                Tipo_Scambiatore = "HX3"
                Numero_Scambiatori = 1
                ' Both branches assign the same compressor string. The test is kept, so a
                ' different string can be given to one frequency by editing a single branch.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR22K3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR22K3"
                End If
                ' The condenser values are identical to those of size 120 at both frequencies, so
                ' sizes 120 and 140 end with the same BETA.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(3)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 180******
                '************************************************************************************************  
            Case 180
                ' Size 180 keeps the brand and frequency pattern of the smaller sizes.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS180"
                        Else
                            Modello = "PST 180"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 180" 'valido per frQ 50
                        Else
                            Modello = "PST 175"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD1080" 'valido per frQ 50
                        Else
                            Modello = "DRD0500"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS1080" 'valido per frQ 50
                        Else
                            Modello = "ASD0500"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-180" 'valido per frQ 50
                        Else
                            Modello = "SRL-500"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F180HS"
                        Else
                            Modello = "F500HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii180"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD180HS" 'valido per frQ 50
                        Else
                            Modello = "GDD500HS"
                        End If
                End Select
                ' This is the only size that uses pack 4 and "HX4". It is still below the 220
                ' threshold used later for the manifold values, so it takes the smaller manifold
                ' set.
                Tipo_Pacco = 4
                Tipo_Scambiatore = "HX4"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR28K3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR28K3"
                End If
                ' At 50 Hz size 180 is the one case where fatt_corr_cond drops below 1 and
                ' coeff_BETA_teorico is exactly 1. BETA becomes 1 * BetaCond(3) * 0.9, which is
                ' 0.9 times BetaCond(3), while sizes 120 and 140 get 0.8 times BetaCond(3).
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(3)
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.9
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 220******
                '************************************************************************************************  
            Case 220
                ' Size 220 is the first size that reaches the larger manifold branch at the end of
                ' the Sub.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS220"
                        Else
                            Modello = "PST 220"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 220" 'valido per frQ 50
                        Else
                            Modello = "PST 250"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD1320" 'valido per frQ 50
                        Else
                            Modello = "DRD0700"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS1320" 'valido per frQ 50
                        Else
                            Modello = "ASD0700"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-220" 'valido per frQ 50
                        Else
                            Modello = "SRL-700"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F220HS"
                        Else
                            Modello = "F700HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii220"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD220HS" 'valido per frQ 50
                        Else
                            Modello = "GDD700HS"
                        End If
                End Select
                ' From 220 upward every size uses pack 5 with "HX5". Larger capacity comes from
                ' Numero_Scambiatori, NPC and Sup_Cond, not from a larger pack.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR28K3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR40K3"
                End If
                ' A fixed base of 739 serves both frequencies, and only the coefficient and
                ' fatt_corr_cond change. At 50 Hz, BETA = 0.77 * 739 * 1 = 569.03. At 60 Hz, BETA
                ' = 0.9 * 739 * 1.05 = 698.355.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 739 'valido per 60Hz
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                ' NPC and Sup_Cond are first assigned at size 220. Smaller sizes never write them,
                ' so for those sizes the two variables keep whatever value was there before the
                ' call, which may come from a previous call with a larger size.
                NPC = 34
                Sup_Cond = 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 260******
                '************************************************************************************************  
            Case 260
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS260"
                        Else
                            Modello = "PST 260"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 260" 'valido per frQ 50
                        Else
                            Modello = "PST 280"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD1560" 'valido per frQ 50
                        Else
                            Modello = "DRD0800"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS1560" 'valido per frQ 50
                        Else
                            Modello = "ASD0800"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-260" 'valido per frQ 50
                        Else
                            Modello = "SRL-800"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F260HS"
                        Else
                            Modello = "F800HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii260"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD260HS" 'valido per frQ 50
                        Else
                            Modello = "GDD800HS"
                        End If
                End Select
                ' Size 260 takes the 220 hardware unchanged except for the 50 Hz compressor string
                ' and the 50 Hz coefficient.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR40K3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR40K3"
                End If
                ' With coefficient 0.9 at both frequencies, BETA at 50 Hz is 0.9 * 739 * 1 =
                ' 665.1. The 60 Hz value is 698.355, the same as size 220.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 739 'valido per 60Hz
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                NPC = 34
                Sup_Cond = 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 300******
                '************************************************************************************************   
            Case 300
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS300"
                        Else
                            Modello = "PST 300"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 300" 'valido per frQ 50
                        Else
                            Modello = "PST 340"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD1810" 'valido per frQ 50
                        Else
                            Modello = "DRD1000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS1810" 'valido per frQ 50
                        Else
                            Modello = "ASD1000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-300" 'valido per frQ 50
                        Else
                            Modello = "SRL-1000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F300HS"
                        Else
                            Modello = "F1000HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii300"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD300HS" 'valido per frQ 50
                        Else
                            Modello = "GDD1000HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                ' Both frequency branches name the same compressor from here up to size 3600.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR48KC" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR48KC"
                End If
                ' The 50 Hz base comes from BetaCond(6), and the 60 Hz base is fixed. At 60 Hz,
                ' BETA = 0.77 * 1106 * 1.05 = 894.201.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(6)
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1106
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                ' Sizes 300 and 350 use NPC 50 with the single-exchanger area 0.031. Sizes 220 and
                ' 260 use NPC 34 with the same area.
                NPC = 50 ' non ha lo stesso numero di piastre condensatore del HX5  nominale
                Sup_Cond = 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 350******
                '************************************************************************************************   
            Case 350
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS350"
                        Else
                            Modello = "PST 350"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 350" 'valido per frQ 50
                        Else
                            Modello = "PST 390"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD2100" 'valido per frQ 50
                        Else
                            Modello = "DRD1200"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS2100" 'valido per frQ 50
                        Else
                            Modello = "ASD1200"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-350" 'valido per frQ 50
                        Else
                            Modello = "SRL-1200"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F350HS"
                        Else
                            Modello = "F1200HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii350"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD350HS" 'valido per frQ 50
                        Else
                            Modello = "GDD1200HS"
                        End If
                End Select
                ' Here the three pack assignments come in a different order from the other sizes.
                ' They are plain assignments with no dependence on each other, so the order has no
                ' effect.
                Numero_Scambiatori = 1
                Tipo_Scambiatore = "HX5"
                Tipo_Pacco = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR61KC" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR61KC"
                End If
                If HERTZ50 = 1 Then
                    ' At 60 Hz, BETA = 0.74 * 1374 * 1.05 = 1067.598. At 50 Hz the base comes from
                    ' BetaCond(8), scaled by 0.77.
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(8)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1.05
                End If
                NPC = 50
                Sup_Cond = 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    
                '*DS 460******
                '************************************************************************************************   
            Case 460
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS460"
                        Else
                            Modello = "PST 460"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 460" 'valido per frQ 50
                        Else
                            Modello = "PST 490"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD2760" 'valido per frQ 50
                        Else
                            Modello = "DRD1400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS2760" 'valido per frQ 50
                        Else
                            Modello = "ASD1400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-460" 'valido per frQ 50
                        Else
                            Modello = "SRL-1400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F460HS"
                        Else
                            Modello = "F1400HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii460"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD460HS" 'valido per frQ 50
                        Else
                            Modello = "GDD1400HS"
                        End If
                End Select

                Tipo_Pacco = 5
                ' Size 460 is the first with two exchangers while keeping pack 5.
                Numero_Scambiatori = 2
                Tipo_Scambiatore = "HX5"
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR61KC" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR61KC"
                End If
                ' The fixed base 1374 and the coefficient 0.74 apply at both frequencies, so BETA
                ' is 1016.76 at 50 Hz and 1067.598 at 60 Hz. The 60 Hz figure equals that of size
                ' 350.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1.05

                End If
                ' From 460 to 630, NPC returns to 34 but Sup_Cond is 0.063 instead of 0.031, so
                ' the plate count and the area do not scale together across sizes.
                NPC = 34 '2 * (ZR61KC)
                Sup_Cond = 0.063 '2 * 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 520******
                '************************************************************************************************   
            Case 520
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS520"
                        Else
                            Modello = "PST 520"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 520" 'valido per frQ 50
                        Else
                            Modello = "PST 560"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD3120" 'valido per frQ 50
                        Else
                            Modello = "DRD1600"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS3120" 'valido per frQ 50
                        Else
                            Modello = "ASD1600"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-520" 'valido per frQ 50
                        Else
                            Modello = "SRL-1600"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F520HS"
                        Else
                            Modello = "F1600HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii520"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD520HS" 'valido per frQ 50
                        Else
                            Modello = "GDD1600HS"
                        End If
                End Select

                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 2
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR72KC" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR72KC"
                End If
                ' Size 520 keeps the 460 condenser values at 50 Hz, giving BETA 1016.76. At 60 Hz
                ' it moves to a base of 1910 with coefficient 0.77: BETA = 0.77 * 1910 * 1.05 =
                ' 1544.235.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1910
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 34 '2 * (ZR61KC)
                Sup_Cond = 0.063 '2 * 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 630******
                '************************************************************************************************   
            Case 630
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS630"
                        Else
                            Modello = "PST 630"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 630" 'valido per frQ 50
                        Else
                            Modello = "PST 700"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD3780" 'valido per frQ 50
                        Else
                            Modello = "DRD2000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS3780" 'valido per frQ 50
                        Else
                            Modello = "ASD2000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-630" 'valido per frQ 50
                        Else
                            Modello = "SRL-2000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F630HS"
                        Else
                            Modello = "F2000HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii630"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD630HS" 'valido per frQ 50
                        Else
                            Modello = "GDD2000HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                ' Size 630 is the only size whose exchanger count depends on frequency: two at 50
                ' Hz and three otherwise. Code that reads Numero_Scambiatori for this size needs
                ' HERTZ50 set as it was during this call.
                If HERTZ50 = 1 Then
                    Numero_Scambiatori = 2
                Else
                    Numero_Scambiatori = 3
                End If
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR90KC" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR90KC"
                End If
                ' Both frequencies read BetaCond(10) with coefficient 0.77, so the 60 Hz BETA is
                ' exactly 1.05 times the 50 Hz BETA.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 34
                Sup_Cond = 0.063
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 750******
                '************************************************************************************************   
            Case 750
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS750"
                        Else
                            Modello = "PST 750"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 750" 'valido per frQ 50
                        Else
                            Modello = "PST 840"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD4500" 'valido per frQ 50
                        Else
                            Modello = "DRD2400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS4500" 'valido per frQ 50
                        Else
                            Modello = "ASD2400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-750" 'valido per frQ 50
                        Else
                            Modello = "SRL-2400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F750HS"
                        Else
                            Modello = "F2400HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii750"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD750HS" 'valido per frQ 50
                        Else
                            Modello = "GDD2400HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                ' Size 750 moves to three exchangers and keeps the 630 condenser values unchanged.
                Numero_Scambiatori = 3
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR11M3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR11M3"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05

                End If
                ' NPC 62 with Sup_Cond 0.063 serves sizes 750, 900, 1200 and 2400.
                NPC = 62 ' 3 * (ZR16M3)
                Sup_Cond = 0.063
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 900******
                '************************************************************************************************   
            Case 900
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS900"
                        Else
                            Modello = "PST 900"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 900" 'valido per frQ 50
                        Else
                            Modello = "PST 1020"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD5420" 'valido per frQ 50
                        Else
                            Modello = "DRD3000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS5420" 'valido per frQ 50
                        Else
                            Modello = "ASD3000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-900" 'valido per frQ 50
                        Else
                            Modello = "SRL-3000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F900HS"
                        Else
                            Modello = "F3000HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii900"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD900HS" 'valido per frQ 50
                        Else
                            Modello = "GDD3000HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 3
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR16M3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR16M3"
                End If
                ' At 50 Hz, sizes 630, 750 and 900 all take BetaCond(10) scaled by 0.77. At 60 Hz
                ' size 900 moves to a fixed base.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(10)  '*4902 prima
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz, BETA = 0.77 * 3325 * 1.05 = 2688.2625. Sizes 1200 and 2400 use the
                    ' same base and give the same figure.
                    BETA_teorico_cal_h_x_K = 3325 '1.4 * 2375 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 62 ' 3 * (ZR16M3)
                Sup_Cond = 0.063 '3 * 0.031
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 1200******
                '************************************************************************************************   
            Case 1200
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS1200"
                        Else
                            Modello = "PST 1200"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 1200" 'valido per frQ 50
                        Else
                            Modello = "PST 1320"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD7200" 'valido per frQ 50
                        Else
                            Modello = "DRD3800"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS7200" 'valido per frQ 50
                        Else
                            Modello = "ASD3800"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-1200" 'valido per frQ 50
                        Else
                            Modello = "SRL-3800"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F1210HS"
                        Else
                            Modello = "F3800HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii1200"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD1210HS" 'valido per frQ 50
                        Else
                            Modello = "GDD3800HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                ' Size 1200 uses four exchangers. Size 2400 later repeats this hardware with
                ' N_Dryer 2.
                Numero_Scambiatori = 4
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR19M3" 'valido per frQ 50 
                Else
                    COMPRESSORE = "ZR19M3"
                End If
                If HERTZ50 = 1 Then
                    ' The 50 Hz base is read from BetaCond(19), and the 60 Hz base is the same
                    ' fixed 3325 used for size 900.
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(19)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 3325 '1.4 * 2375 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 62 ' 4 * (ZR16M3, ZR19M3 e ZR25M3, stessa piastra condensatore)
                Sup_Cond = 0.063
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 1500******
                '************************************************************************************************   
            Case 1500
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS1500"
                        Else
                            Modello = "PST 1500"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 1500" 'valido per frQ 50
                        Else
                            Modello = "PST 1650"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD9000" 'valido per frQ 50
                        Else
                            Modello = "DRD5000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS9000" 'valido per frQ 50
                        Else
                            Modello = "ASD5000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-1500" 'valido per frQ 50
                        Else
                            Modello = "SRL-5000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F1500HS"
                        Else
                            Modello = "F5000HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii1500"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD1500HS" 'valido per frQ 50
                        Else
                            Modello = "GDD5000HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                ' Sizes 1500 and 3000 share five exchangers, NPC 100 and a Sup_Cond of 0.06, which
                ' is slightly below the 0.063 of the four-exchanger sizes.
                Numero_Scambiatori = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR250KCE" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR250KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    ' BetaCond(14) serves both frequencies, so, as for 630 and 750, the 60 Hz BETA
                    ' is 1.05 times the 50 Hz BETA.
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(14) 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 100 ' 5 * (ZR16M3, ZR19M3, ZR28K3, ZR40K3, ZR40K3),! 60 Hz
                Sup_Cond = 0.06
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 1800******
                '************************************************************************************************   
            Case 1800
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS1800"
                        Else
                            Modello = "PST 1800"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 1800" 'valido per frQ 50
                        Else
                            Modello = "PST 1980"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRD10800" 'valido per frQ 50
                        Else
                            Modello = "DRD6000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS10800" 'valido per frQ 50
                        Else
                            Modello = "ASD6000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            Modello = "SRL-1800" 'valido per frQ 50
                        Else
                            Modello = "SRL-6000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F1800HS"
                        Else
                            Modello = "F6000HS"
                        End If
                    Case "CHAMPION"
                        Modello = "CRDii1800"
                    Case "SOLVOTIA_BRAMERIX"
                        If HERTZ50 = 1 Then
                            Modello = "GDD1800HS" 'valido per frQ 50
                        Else
                            Modello = "GDD6000HS"
                        End If
                End Select
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                ' Six exchangers appear only for sizes 1800 and 3600.
                Numero_Scambiatori = 6
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR310KCE" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR310KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(15)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz, BETA = 0.77 * 5018 * 1.05 = 4057.053. At 50 Hz the base comes from
                    ' BetaCond(15).
                    BETA_teorico_cal_h_x_K = 5018 '1.4 * 3585 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 100 '6 * ZR28K3 e ZR40K3 condensatori 120 + 120piastre
                Sup_Cond = 0.06
                N_Dryer = 1 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 2400******
                '************************************************************************************************   
            Case 2400
                ' For sizes 2400, 3000 and 3600, only LANROTEC sets a model name. With any other
                ' brand, Modello keeps its previous value, while all the hardware values below are
                ' still assigned.
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 2400" 'valido per frQ 50
                        Else
                            Modello = "PST 2640"
                        End If
                End Select
                ' Apart from the model name and N_Dryer, every hardware value for 2400 equals the
                ' one for 1200. Later, the correction Select also groups 1200 with 2400.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 4
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR19M3" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR19M3"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(19)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 3325 '1.4 * 2375 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 62 ' 4 * (ZR16M3, ZR19M3 e ZR25M3, stessa piastra condensatore)
                Sup_Cond = 0.063
                ' The three largest sizes are the only ones that set N_Dryer to 2. Each of them
                ' mirrors a single-dryer size: 2400 mirrors 1200, 3000 mirrors 1500 and 3600
                ' mirrors 1800.
                N_Dryer = 2 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 3000******
                '************************************************************************************************   
            Case 3000
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 3000" 'valido per frQ 50
                        Else
                            Modello = "PST 3300"
                        End If
                End Select
                ' The size 3000 hardware matches size 1500 value for value. Only the model name
                ' and N_Dryer differ.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR250KCE" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR250KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(14) 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 100 ' 5 * (ZR16M3, ZR19M3, ZR28K3, ZR40K3, ZR40K3)
                Sup_Cond = 0.06
                N_Dryer = 2 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 
                '************************************************************************************************    *
                '*DS 3600******
                '************************************************************************************************   
            Case 3600
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "PST 3600" 'valido per frQ 50
                        Else
                            Modello = "PST 3960"
                        End If
                End Select
                ' The size 3600 hardware matches size 1800 value for value, including the 60 Hz
                ' base of 5018.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 6
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR310KCE" 'valido per frQ 50
                Else
                    COMPRESSORE = "ZR310KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(15)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 5018 '1.4 * 3585 'valido per 60Hz (condensatore R22)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 100 ' 6 * (ZR28K3, ZR40K3)condensatore 120 + 120piastre
                Sup_Cond = 0.06
                N_Dryer = 2 '*Attribuisci la scelta tra Dryer Singolo (1) o Dryer Doppio (2) 

        End Select

' Every listed size reaches this label by falling out of the size Select. Size 115 for a brand
' other than DH or TORNETOR also reaches it through the GoTo. The correction factors, manifold
' areas, pack data and CaratteristichePST below run in both cases.
Uscita:

        '************************************************************************************************
        'Correzioni per i modelli standard in base a scelte particelari
        '************************************************************************************************
        '************************************************************************************************

        Select Case indice
            ' Every leaf of this second Select assigns all four correction factors together, so
            ' for a listed size no factor keeps a stale value. For a size that is not listed, the
            ' Select has no Case Else and none of the four is written.
            Case 75
                ' Left takes the first two characters of BRAND, so any brand string that starts
                ' with "DH" or "ZA" goes to this branch, including the three DH strings used in
                ' the model Select. This prefix test applies only to size 75.
                If Left(BRAND, 2) = "DH" Or Left(BRAND, 2) = "ZA" Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.91
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9975882481911861
                        CorrezionePerditeDiCarico = 0.8496732026143792
                    Else
                        ' Within the 60 Hz branch, SCELTA_INIZIALE is compared with "CAGI" as an
                        ' exact string. At size 75 the CAGI factors are identical in both brand
                        ' branches, so brand only matters when that value does not match.
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852
                            CorrezionePerditeDiCarico = 0.903225806451613
                        Else
                            CorrezionePotenzaResa = 0.857
                            CorrezionePotenzaAssorbita = 1.24
                            CorrezionePortata = 1.0191701043436059
                            CorrezionePerditeDiCarico = 0.9577015163607342
                        End If
                    End If
                Else
                    ' Brands without a "DH" or "ZA" prefix get their own 50 Hz and non-CAGI 60 Hz
                    ' factors. The CAGI set repeats the one above.
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.9
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 0.9866257399693049
                        CorrezionePerditeDiCarico = 0.885
                    Else
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852
                            CorrezionePerditeDiCarico = 0.903225806451613
                        Else
                            CorrezionePotenzaResa = 0.88
                            CorrezionePotenzaAssorbita = 1.245
                            CorrezionePortata = 0.9933774834437086
                            CorrezionePerditeDiCarico = 0.9104704097116844
                        End If
                    End If
                End If
            ' Size 95 has no brand or AIR split. Only frequency decides, and at 60 Hz the CAGI
            ' test decides as well.
            Case 95
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.79
                    CorrezionePotenzaAssorbita = 0.86
                    CorrezionePortata = 0.9945908218461001
                    CorrezionePerditeDiCarico = 0.89
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.725
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1.0036130068245686
                        CorrezionePerditeDiCarico = 0.6666666666666667
                    Else
                        CorrezionePotenzaResa = 0.68
                        CorrezionePotenzaAssorbita = 0.93
                        CorrezionePortata = 0.996309963099631
                        CorrezionePerditeDiCarico = 0.8833100883310088
                    End If
                End If
            ' Size 115 ignores frequency here as it does in the hardware block: only the CAGI test
            ' picks between the two sets. These factors are applied even for brands that took the
            ' GoTo.
            Case 115
                If SCELTA_INIZIALE = "CAGI" Then
                    CorrezionePotenzaResa = 0.6
                    CorrezionePotenzaAssorbita = 0.7
                    CorrezionePortata = 0.9756995581737848
                    CorrezionePerditeDiCarico = 0.7291666666666666
                Else
                    CorrezionePotenzaResa = 0.68
                    CorrezionePotenzaAssorbita = 0.97
                    CorrezionePortata = 1.0045130295530644
                    CorrezionePerditeDiCarico = 0.8421052631578948
                End If

            ' Sizes 120 to 180 split on frequency and then, at 60 Hz, on CAGI, with no AIR test.
            Case 120  'prima 325
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.83
                    CorrezionePotenzaAssorbita = 0.87
                    CorrezionePortata = 1.0012515644555695
                    CorrezionePerditeDiCarico = 0.82
                Else

                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.796
                        CorrezionePotenzaAssorbita = 0.87
                        CorrezionePortata = 0.989345509893455
                        CorrezionePerditeDiCarico = 0.7142857142857143
                    Else
                        CorrezionePotenzaResa = 0.81
                        CorrezionePotenzaAssorbita = 0.96
                        CorrezionePortata = 0.9955328653477984
                        CorrezionePerditeDiCarico = 0.8658008658008658
                    End If
                End If
            ' At 50 Hz the power factor for size 140 is 1.045, so the correction for this size can
            ' raise the value it scales instead of lowering it.
            Case 140
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1.045
                    CorrezionePotenzaAssorbita = 0.82
                    CorrezionePortata = 0.9970326409495549
                    CorrezionePerditeDiCarico = 0.83
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.822
                        CorrezionePotenzaAssorbita = 0.99
                        CorrezionePortata = 0.9972575417601595
                        CorrezionePerditeDiCarico = 0.9178743961352658
                    Else
                        CorrezionePotenzaResa = 0.87
                        CorrezionePotenzaAssorbita = 0.94
                        CorrezionePortata = 1.004352192835621
                        CorrezionePerditeDiCarico = 0.8717310087173101
                    End If
                End If
            ' Size 180 at 50 Hz carries a pressure-drop factor of about 1.28, while its 60 Hz
            ' factors are all below 1.
            Case 180
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1.08
                    CorrezionePotenzaAssorbita = 0.78
                    CorrezionePortata = 1.0063361908311592
                    CorrezionePerditeDiCarico = 1.277777777777778
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.83
                        CorrezionePotenzaAssorbita = 0.875

                        CorrezionePortata = 1.002004008016032
                        CorrezionePerditeDiCarico = 0.8235294117647058
                    Else
                        CorrezionePotenzaResa = 0.81
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9982886480319453
                        CorrezionePerditeDiCarico = 0.9122006841505131
                    End If
                End If

            ' From size 220 upward, AIR is tested inside each frequency branch. Only AIR = 1 takes
            ' the first set, and any other value takes the second. At 50 Hz both sets share the
            ' pressure-drop factor 0.82.
            Case 220
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.02
                        CorrezionePotenzaAssorbita = 1.07
                        CorrezionePortata = 0.994275384151853
                        CorrezionePerditeDiCarico = 0.82
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 1.0007581501137226
                        CorrezionePerditeDiCarico = 0.82
                    End If
                Else
                    ' In the 60 Hz branch the CAGI test comes first and the AIR test second,
                    ' giving four leaves. The same nesting is used for every larger size.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.73
                            CorrezionePotenzaAssorbita = 0.98
                            CorrezionePortata = 0.992063492063492
                            CorrezionePerditeDiCarico = 0.8270676691729324
                        Else
                            CorrezionePotenzaResa = 0.6
                            CorrezionePotenzaAssorbita = 1.04
                            CorrezionePortata = 0.9912206173888416
                            CorrezionePerditeDiCarico = 0.8270676691729324
                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.69
                            CorrezionePotenzaAssorbita = 0.925
                            CorrezionePortata = 1.0004668845461215
                            CorrezionePerditeDiCarico = 0.8559201141226819
                        Else
                            CorrezionePotenzaResa = 0.673
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9919322840894061
                            CorrezionePerditeDiCarico = 0.8415147265077139
                        End If

                    End If
                End If
            ' Size 260 follows the 220 structure exactly, with its own figures in each of the six
            ' leaves.
            Case 260
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.9
                        CorrezionePotenzaAssorbita = 0.99
                        CorrezionePortata = 0.9969325153374233
                        CorrezionePerditeDiCarico = 0.85
                    Else
                        CorrezionePotenzaResa = 0.85
                        CorrezionePotenzaAssorbita = 1.025
                        CorrezionePortata = 1.0003847633705272
                        CorrezionePerditeDiCarico = 0.858085808580858
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.86
                            CorrezionePotenzaAssorbita = 0.957
                            CorrezionePortata = 0.9987515605493134
                            CorrezionePerditeDiCarico = 0.8771929824561404
                        Else
                            CorrezionePotenzaResa = 0.7
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9871668311944719
                            CorrezionePerditeDiCarico = 0.8742857142857143
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.81
                            CorrezionePotenzaAssorbita = 0.975
                            CorrezionePortata = 1.0047245978111357
                            CorrezionePerditeDiCarico = 0.8625646923519263
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.995142755597678
                            CorrezionePerditeDiCarico = 0.8625646923519263
                        End If

                    End If
                End If

            Case 300
                If HERTZ50 = 1 Then
                    Select Case BRAND
                        ' Only these exact brand strings take the first 50 Hz set. TALSANOR_US,
                        ' TALSANOR_AUS and all the other brands fall into Case Else. At 60 Hz,
                        ' size 300 does not depend on brand.
                        Case "LANROTEC", "CHAMPION", "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.96
                                CorrezionePotenzaAssorbita = 0.85
                                CorrezionePortata = 0.996401882092444
                                CorrezionePerditeDiCarico = 0.85
                            Else
                                CorrezionePotenzaResa = 0.875
                                CorrezionePotenzaAssorbita = 1.01
                                CorrezionePortata = 1.0049129075480125
                                CorrezionePerditeDiCarico = 0.8534136546184738
                            End If
                        Case Else
                            ' With AIR = 1, this Case Else set differs from the listed-brand set
                            ' only in the flow factor. With AIR not 1, the power and pressure-drop
                            ' factors differ too.
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.96
                                CorrezionePotenzaAssorbita = 0.85
                                CorrezionePortata = 1.0019374481040686
                                CorrezionePerditeDiCarico = 0.85
                            Else
                                CorrezionePotenzaResa = 0.88
                                CorrezionePotenzaAssorbita = 1.01
                                CorrezionePortata = 0.9985105091851934
                                CorrezionePerditeDiCarico = 0.7843137254901962
                            End If
                    End Select

                Else
                    ' At 60 Hz, size 300 splits by CAGI and AIR only. Brand plays no part, as the
                    ' comment above notes.
                    If SCELTA_INIZIALE = "CAGI" Then

                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.96
                            CorrezionePotenzaAssorbita = 0.88
                            CorrezionePortata = 0.9975062344139651
                            CorrezionePerditeDiCarico = 0.7865168539325843
                        Else
                            CorrezionePotenzaResa = 0.785
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 1.0026067776218168
                            CorrezionePerditeDiCarico = 0.8295454545454545
                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.89
                            CorrezionePotenzaAssorbita = 0.893
                            CorrezionePortata = 1.0039864166543628
                            CorrezionePerditeDiCarico = 0.7818608287724785
                        Else
                            CorrezionePotenzaResa = 0.84
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 0.9957048028114017
                            CorrezionePerditeDiCarico = 0.7818608287724785
                        End If

                    End If
                End If

            ' In the 60 Hz leaves for size 350, the pressure-drop factor is about 0.23 to 0.24,
            ' much lower than the 50 Hz value of 0.84 to 0.88 and than the neighbouring sizes. Any
            ' edit to these figures should keep that scale in mind.
            Case 350
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.86
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9931425868999764
                        CorrezionePerditeDiCarico = 0.88
                    Else
                        CorrezionePotenzaResa = 0.79
                        CorrezionePotenzaAssorbita = 1.023
                        CorrezionePortata = 1.0009055812401697
                        CorrezionePerditeDiCarico = 0.8440366972477065
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.92
                            CorrezionePotenzaAssorbita = 0.915
                            CorrezionePortata = 1.003092869681518
                            CorrezionePerditeDiCarico = 0.2433862433862434
                        Else
                            CorrezionePotenzaResa = 0.75
                            CorrezionePotenzaAssorbita = 1.027
                            CorrezionePortata = 0.9972575417601596
                            CorrezionePerditeDiCarico = 0.24281984334203657

                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.8
                            CorrezionePotenzaAssorbita = 0.91
                            CorrezionePortata = 1.000042736869097
                            CorrezionePerditeDiCarico = 0.23640661938534277
                        Else
                            CorrezionePotenzaResa = 0.764
                            CorrezionePotenzaAssorbita = 1
                            CorrezionePortata = 0.9933353143439319
                            CorrezionePerditeDiCarico = 0.23323615160349856
                        End If
                    End If
                End If

            ' Size 460 at 50 Hz with AIR = 1 has both power and pressure-drop factors above 1. At
            ' 60 Hz, both CAGI leaves share the pressure-drop factor 1.038.
            Case 460
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.05
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 0.9981555820765976
                        CorrezionePerditeDiCarico = 1.12
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 0.995
                        CorrezionePortata = 1.0002899391127864
                        CorrezionePerditeDiCarico = 0.9251471825063078
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 1
                            CorrezionePotenzaAssorbita = 0.883
                            CorrezionePortata = 0.9996429846483399
                            CorrezionePerditeDiCarico = 1.0381679389312977
                        Else
                            CorrezionePotenzaResa = 0.785
                            CorrezionePotenzaAssorbita = 1.005
                            CorrezionePortata = 1.002434483746241
                            CorrezionePerditeDiCarico = 1.0381679389312977
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.94
                            CorrezionePotenzaAssorbita = 0.89
                            CorrezionePortata = 0.9974554707379135
                            CorrezionePerditeDiCarico = 1.033210332103321
                        Else
                            CorrezionePotenzaResa = 0.87
                            CorrezionePotenzaAssorbita = 1.005
                            CorrezionePortata = 0.99942210286569
                            CorrezionePerditeDiCarico = 0.9629629629629629
                        End If

                    End If
                End If
            ' Size 520 keeps the six-leaf layout, and its pressure-drop factors lie close to 1 in
            ' every leaf.
            Case 520
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.06
                        CorrezionePotenzaAssorbita = 0.838
                        CorrezionePortata = 0.9985278115598797
                        CorrezionePerditeDiCarico = 1.1842105263157894
                    Else
                        CorrezionePotenzaResa = 0.945
                        CorrezionePotenzaAssorbita = 0.986
                        CorrezionePortata = 1.0017659335366833
                        CorrezionePerditeDiCarico = 0.9265387160820648
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.93
                            CorrezionePotenzaAssorbita = 0.922
                            CorrezionePortata = 0.9999375039060059
                            CorrezionePerditeDiCarico = 1.023391812865497
                        Else
                            CorrezionePotenzaResa = 0.79
                            CorrezionePotenzaAssorbita = 1.007
                            CorrezionePortata = 0.9964501463536152
                            CorrezionePerditeDiCarico = 1.0174418604651163
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.885
                            CorrezionePotenzaAssorbita = 0.938
                            CorrezionePortata = 0.9965890553166247
                            CorrezionePerditeDiCarico = 0.9620826259196377
                        Else
                            CorrezionePotenzaResa = 0.863
                            CorrezionePotenzaAssorbita = 1
                            CorrezionePortata = 0.9996132448754945
                            CorrezionePerditeDiCarico = 0.9675583380762663
                        End If

                    End If
                End If
            ' At 60 Hz size 630 has pressure-drop factors between about 2.19 and 2.29, more than
            ' double its 50 Hz values of 0.90 to 1.18.
            Case 630
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.035
                        CorrezionePotenzaAssorbita = 0.895
                        CorrezionePortata = 1.0015632866113775
                        CorrezionePerditeDiCarico = 1.1770031688546854
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 0.992
                        CorrezionePortata = 1.0011653776883145
                        CorrezionePerditeDiCarico = 0.9049773755656108
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.96
                            CorrezionePotenzaAssorbita = 0.94
                            CorrezionePortata = 1.0032605969400552
                            CorrezionePerditeDiCarico = 2.288135593220339
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.008
                            CorrezionePortata = 0.9962640099626401
                            CorrezionePerditeDiCarico = 2.2583333333333333
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.92
                            CorrezionePotenzaAssorbita = 0.88
                            CorrezionePortata = 0.9966540898412471
                            CorrezionePerditeDiCarico = 2.18978102189781
                        Else
                            CorrezionePotenzaResa = 0.84
                            CorrezionePotenzaAssorbita = 1.008
                            CorrezionePortata = 0.998834692858332
                            CorrezionePerditeDiCarico = 2.2004889975550124
                        End If

                    End If
                End If

            ' Size 750 uses the six-leaf layout with no brand test. In the non-CAGI 60 Hz branch,
            ' both AIR leaves share the pressure-drop factor 0.9065.
            Case 750
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.846
                        CorrezionePortata = 1.0008896797153024
                        CorrezionePerditeDiCarico = 1.1428571428571428
                    Else
                        CorrezionePotenzaResa = 0.889
                        CorrezionePotenzaAssorbita = 0.995
                        CorrezionePortata = 0.9990453566591923
                        CorrezionePerditeDiCarico = 0.8534850640113798
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 1.05
                            CorrezionePotenzaAssorbita = 0.83
                            CorrezionePortata = 0.9863554167351637
                            CorrezionePerditeDiCarico = 0.9257142857142858
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.011
                            CorrezionePortata = 1.0033025375193345
                            CorrezionePerditeDiCarico = 0.9647058823529412
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.974
                            CorrezionePotenzaAssorbita = 0.816
                            CorrezionePortata = 0.9972101857897547
                            CorrezionePerditeDiCarico = 0.906515580736544
                        Else
                            CorrezionePotenzaResa = 0.845
                            CorrezionePotenzaAssorbita = 1.011
                            CorrezionePortata = 0.9977036978383086
                            CorrezionePerditeDiCarico = 0.906515580736544
                        End If
                    End If
                End If

            Case 900
                If HERTZ50 = 1 Then
                    Select Case BRAND

                        ' The brand match is on exact strings, as for size 300. TALSANOR_US and
                        ' TALSANOR_AUS take the Case Else factors.
                        Case "LANROTEC", "CHAMPION", "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.925
                                CorrezionePotenzaAssorbita = 0.723
                                CorrezionePortata = 0.9963651124600993
                                CorrezionePerditeDiCarico = 1.1352418558736426
                            Else
                                CorrezionePotenzaResa = 0.774
                                CorrezionePotenzaAssorbita = 0.993
                                CorrezionePortata = 0.9985207100591716
                                CorrezionePerditeDiCarico = 0.7928642220019821
                            End If

                        Case Else
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.938
                                CorrezionePotenzaAssorbita = 0.83
                                CorrezionePortata = 0.9980664763833901
                                CorrezionePerditeDiCarico = 1.1307767944936087
                            Else
                                CorrezionePotenzaResa = 0.77
                                CorrezionePotenzaAssorbita = 0.993
                                CorrezionePortata = 1.0082220320696453
                                CorrezionePerditeDiCarico = 0.9027081243731193
                            End If
                    End Select
                Else
                    ' The 60 Hz part for size 900 does not look at brand. Only CAGI and AIR pick
                    ' one of four sets.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.87
                            CorrezionePotenzaAssorbita = 0.877
                            CorrezionePortata = 0.9940028494748352
                            CorrezionePerditeDiCarico = 0.9067164179104478
                        Else
                            CorrezionePotenzaResa = 0.696
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 1.002171371304493
                            CorrezionePerditeDiCarico = 0.9242424242424242
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.8
                            CorrezionePotenzaAssorbita = 0.862
                            CorrezionePortata = 0.9917355371900827
                            CorrezionePerditeDiCarico = 0.8778625954198473
                        Else
                            CorrezionePotenzaResa = 0.745
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 0.9988575159131712
                            CorrezionePerditeDiCarico = 0.8778625954198473
                        End If
                    End If
                End If

            ' Sizes 1200 and 2400 share one case because their hardware is the same. This keeps
            ' the two sizes on identical correction factors, and an edit here changes both.
            Case 1200, 2400
                If HERTZ50 = 1 Then
                    Select Case BRAND
                        ' This brand list differs from the one used for sizes 300 and 900.
                        ' LANROTEC and CHAMPION fall into Case Else here.
                        Case "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.945
                                CorrezionePotenzaAssorbita = 0.9425
                                CorrezionePortata = 0.9993530359133894
                                CorrezionePerditeDiCarico = 1
                            Else
                                CorrezionePotenzaResa = 0.839
                                CorrezionePotenzaAssorbita = 0.929
                                CorrezionePortata = 0.9980316597820964
                                CorrezionePerditeDiCarico = 1
                            End If
                        Case Else
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.925
                                CorrezionePotenzaAssorbita = 0.776
                                CorrezionePortata = 1.0029531398005238
                                CorrezionePerditeDiCarico = 1.15
                            Else
                                CorrezionePotenzaResa = 0.849
                                CorrezionePotenzaAssorbita = 0.929
                                CorrezionePortata = 0.9980316597820964
                                CorrezionePerditeDiCarico = 0.8910891089108911
                            End If
                    End Select
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.93
                            CorrezionePotenzaAssorbita = 0.79
                            CorrezionePortata = 0.9974538677586162
                            CorrezionePerditeDiCarico = 0.966804979253112
                        Else
                            CorrezionePotenzaResa = 0.71
                            CorrezionePotenzaAssorbita = 0.9435
                            CorrezionePortata = 1.0022947274022103
                            CorrezionePerditeDiCarico = 0.9665271966527197
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.86
                            CorrezionePotenzaAssorbita = 0.759
                            CorrezionePortata = 1.0000883916507772
                            CorrezionePerditeDiCarico = 0.9465020576131687
                        Else
                            CorrezionePotenzaResa = 0.777
                            CorrezionePotenzaAssorbita = 0.9435
                            CorrezionePortata = 0.9996844430419691
                            CorrezionePerditeDiCarico = 0.9465020576131687
                        End If

                    End If
                End If

            ' Sizes 1500 and 3000 share their factors for the same reason. This case has no brand
            ' test at either frequency.
            Case 1500, 3000
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.88
                        CorrezionePotenzaAssorbita = 0.85
                        CorrezionePortata = 0.9999222282711344
                        CorrezionePerditeDiCarico = 0.9940357852882703
                    Else
                        CorrezionePotenzaResa = 0.805
                        CorrezionePotenzaAssorbita = 1.021
                        CorrezionePortata = 0.9983361064891847
                        CorrezionePerditeDiCarico = 0.9415262636273538
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.94
                            CorrezionePotenzaAssorbita = 0.784
                            CorrezionePortata = 0.9977849174831872
                            CorrezionePerditeDiCarico = 1.0150375939849625
                        Else
                            CorrezionePotenzaResa = 0.715
                            CorrezionePotenzaAssorbita = 1.0345
                            CorrezionePortata = 0.9956589270779401
                            CorrezionePerditeDiCarico = 1.0111940298507462
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.821
                            CorrezionePotenzaAssorbita = 0.829
                            CorrezionePortata = 0.9965372845868901
                            CorrezionePerditeDiCarico = 0.9807928075194116
                        Else
                            CorrezionePotenzaResa = 0.737
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9994144844434575
                            CorrezionePerditeDiCarico = 0.9724473257698542
                        End If

                    End If
                End If

            ' Sizes 1800 and 3600 share one set. At 50 Hz with AIR = 1 the pressure-drop factor is
            ' about 1.33, the highest in this group.
            Case 1800, 3600
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.85
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 0.9968433294567203
                        CorrezionePerditeDiCarico = 1.3339920948616601
                    Else
                        CorrezionePotenzaResa = 0.765
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 0.9977366160099773
                        CorrezionePerditeDiCarico = 1.0390895596239484
                    End If
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.917
                            CorrezionePotenzaAssorbita = 0.7974
                            CorrezionePortata = 1.0010511036588419
                            CorrezionePerditeDiCarico = 1.150943396226415
                        Else
                            CorrezionePotenzaResa = 0.68
                            CorrezionePotenzaAssorbita = 1.0152
                            CorrezionePortata = 1.001318402563375
                            CorrezionePerditeDiCarico = 1.1660377358490566
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.797
                            CorrezionePotenzaAssorbita = 0.855
                            CorrezionePortata = 0.9905613180802454
                            CorrezionePerditeDiCarico = 1.0904684975767367
                        Else
                            CorrezionePotenzaResa = 0.7
                            CorrezionePotenzaAssorbita = 1.0152
                            CorrezionePortata = 0.9994111213931185
                            CorrezionePerditeDiCarico = 1.1508425811755036
                        End If

                    End If
                End If

        End Select

        '************************************************************************************************    
        Coeff_corr_CEps_A_A_disp = 1 '*Fattore di correzione dell'area di scambio lato accumulo, 
        '/ CEps_A_A per tenere in conto le alette antiriscaldamento, i collettori accumulo maggiorati
        '\ nel caso di macchine di grande taglia
        Coeff_corr_CEvap_disp = 1 '*Fattore di correzione dell'area di scambio lato evaporazione, 
        '/ CEvap per il 'CAGI

        'Parametri ottenuti dal disegno del collettore reale della macchina DS 180 con Tubo per aria compressa 3/4 poll
        'in PRISAVEL in uscita dall'Essiccatore DS 180 DH - DRD-A e TORNETOR, BELRANOR AS-ASD

        Select Case indice
            ' The manifold Select uses ranges instead of listed sizes, so every numeric indice
            ' falls into one of the two branches, including sizes the earlier Selects do not list.
            ' Sizes 75 to 180 take this smaller set.
            Case Is < 220
                inLetArManif_lato_1_m2 = 0.022461260000000004 'Carico aria assegnato prendendo una tipologia specifica
                inLetArManif_lato_2_m2 = 0.019981290000000002 'Carico acqua assegnato prendendo una tipologia specifica
                ArConn_m2 = 0.0025652066129310796
                ' Both manifold widths get the same figure in each branch, in line with the
                ' constant-section note beside them.
                LarghcollettoreSboccoLato1_m = 0.09843 'collettore sezione costante
                LarghcollettoreUscitaLato2_m = 0.09843 'collettore sezione costante
            Case Is >= 220
                ' Sizes 220 and above take this larger set. Each value here is larger than its
                ' counterpart in the branch above.
                inLetArManif_lato_1_m2 = 0.03808648434782609 'Carico aria assegnato prendendo una tipologia specifica
                inLetArManif_lato_2_m2 = 0.033881317826086964 'Carico acqua assegnato prendendo una tipologia specifica
                ArConn_m2 = 0.004071504079052367
                LarghcollettoreSboccoLato1_m = 0.16690304347826088
                LarghcollettoreUscitaLato2_m = 0.16690304347826088


        End Select

        'Match caratteristiche del Pacco dello Scambiatore utilizzando Tipo_Scambiatore (HX2, HX3, ecc) come input

        Caratteristiche_Pacco_Scambiatore()

        'Match caratteristiche del Dryer sulla base di costanti comuni

        Costanti_Comuni()

        '*************************************************************************************************************** *
        '*Attribuisce il valore della frequenza (50 o 60 Hz) in funzione della scelta di ELECTRIC TYPE
        '*************************************************************************************************************** *
        If HERTZ50 = 1 Then
            ' Freq is set from the frequency flags separately from the size blocks, which test
            ' only HERTZ50. If neither flag is 1, Freq keeps its previous value.
            Freq = "50Hz"
        End If

        ' This test runs after the 50 Hz one, so if both flags are 1, Freq ends as "60Hz" while
        ' the size blocks above have used the 50 Hz data.
        If HERTZ60 = 1 Then
            Freq = "60Hz"
        End If
        '*************************************************************************************************************** *
        '*Richiamo sub CaratteristichePST che attribuisce le caratteristiche in funzione della grandezza della macchina selezionata
        '*************************************************************************************************************** *
        CaratteristichePST(indice)
        ' These copies read the Dim values after CaratteristichePST(indice) returns, so whatever
        ' that call leaves in them is what ends up in the output variables. Moving the copies
        ' above the call would copy earlier values.
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità  ' in mm
        AIRCON = AttacchiAria
        ' WATCON is assigned only when AIR is 0. For any other AIR value it keeps its previous
        ' content, so callers that read it must check AIR first.
        If AIR = 0 Then WATCON = AttacchiAcqua
        ALIMENTAZIONE = Alim
        ' The height is the difference of two lengths as they stand after the helper calls above.
        ' If the second length exceeds the first, the result is negative, and nothing here clamps
        ' it.
        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm
        ' This line combines the three condenser values set in the size Select. For example, size
        ' 75 at 60 Hz gives 1.15 * 150 * 1.05 = 181.125. For size 115 with a brand that jumped to
        ' Uscita, the 115 values are never assigned, so the product uses whatever the three
        ' variables already held.
        BETA = coeff_BETA_teorico * BETA_teorico_cal_h_x_K * fatt_corr_cond

    End Sub

#End Region

End Module
