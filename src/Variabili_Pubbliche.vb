''' <summary>
''' Program-wide state shared by every form and calculation; values stay until overwritten, so a new
''' rating starts from whatever the last one left.
''' </summary>
Module Variabili_Pubbliche
    Public programma As String = "DryRating"
    Public revisione As String = "17.3"
    '---SETUP----

    'inserire nome del Brand
    Public BRAND As String
    '---SETUP----

    'inserire nome ditta
    Public DITTA As String



    '---SETUP----

    'Inserire la lingua
    Public language_2_option As String

    ''' <summary>
    ''' Default "I" is kept when the config file is missing or its language node is empty. The value
    ''' is also placed in SQL as a column name, so it must hold only letters, digits or underscores.
    ''' </summary>
    Public language As String = "I"
    '----------
    Public N_Dryer As Integer
    Public MODEL As String
    Public AttacchiAria As String
    Public AttacchiAcqua As String
    Public Alim As String
    Public Alim2 As String
    Public Alim3 As String
    Public Freq As String
    Public R22 As Integer
    Public R404 As Integer
    Public R134 As Integer
    Public R407 As Integer
    Public HERTZ50 As Integer
    Public HERTZ60 As Integer

    Public RIFERIMENTO As String
    Public CLIENTE As String
    Public RAFF As String
    Public NC_aria_A_A_out As Double
    Public NC_R407c_evap As Double
    Public PESO As String
    Public ALTEZZA As String
    Public LARGHEZZA As String
    Public PROFONDITA As String
    Public ALIMENTAZIONE As String
    Public REFRIGERANTE As String

    Public DimLarghezza As String
    Public DimAltezza As String
    Public DimProfondità As String
    Public DimPeso As String
    Public AIRCON As String
    Public WATCON As String

    Public SCELTA_INIZIALE As String
    ''' <summary>
    ''' Correction factors start at 0, not 1, so a product using one before it is set comes out 0.
    ''' </summary>
    Public CorrezionePotenzaResa As Double
    Public CorrezionePotenzaAssorbita As Double

    Public CorrezionePortata As Double
    Public EnergySavingVar As Boolean = False

    Public BETA As Double
    'unità di misura delle variabili di output
    Public UMHeat As String
    Public UMCond As String
    Public UMCondwater As String
    Public UMTotal As String
    ''' <summary>
    ''' Conversion factors start at 0, so any product with one that was never assigned comes out 0.
    ''' </summary>
    Public Conv_Btu As Double
    Public Conv_Oz As Double
    Public Conv_Galhr As Double
    Public Conv_Galmin As Double
    Public Conv_Lth As Double
    Public SimboloMoneta As String
    Public ListaUSA As Boolean

    'Variabili GLOBLATI
    Public Const PI_GRECO As Double = 3.14159265358979
    ''' <summary>
    ''' Declared without As, so it is Object, starts as Nothing and is used late bound; the same
    ''' holds for the other untyped variables below.
    ''' </summary>
    Public automatico
    Public portata As String
    Public g As Double
    Public W As Double
    Public N_Compressori As Double

    'costante UI paramentri ingreso
    Public PrintingFields As List(Of Integer)
    ''' <summary>
    ''' Stays Nothing until assigned; reading a member before then throws NullReferenceException.
    ''' </summary>
    Public ESSICCATORE_SELEZIONATO As Essiccatore

    'Variabili di traduzione
    Public labelGeneric As String

    '----------VARIABILI OUT---
    'RICAVATI DA RIFERMENTO A DATI DI MACCHIANA ED UNA LISTA DI NUMERI CHIAVE "PRINT-NR" CHE
    'RIFERISCONO AD UN DETERMINATO PUNTO DELL'ELENCO NEL QUALE SI TROVANO LE VARIE VARIABILI

    Public Numero_Riga(210)
    Public Cond_alta As Double = 0
    ''' <summary>
    ''' Object holding a boxed Integer 0, not a Double, so arithmetic with it is resolved at run
    ''' time.
    ''' </summary>
    Public Dp_alta As Object = 0
    Public Vel_Alta As Double = 0
    Public Dp_acqua As Double = 0
    ''' <summary>
    ''' Upper bound 12, so indexes 0 to 12: thirteen Object slots each.
    ''' </summary>
    Public PR(12)
    Public PA(12)
    ''' <summary>
    ''' Each text array has upper bound 100, so 101 slots. The loaders fill them from index 0, one
    ''' per database row; a row past index 100 throws, and the loader swallows the error.
    ''' </summary>
    Public MsgError(100) As String
    Public StampaRow(100) As String
    Public Stampa2Row(100) As String
    Public Stampa2Lang(100) As String
    ''' <summary>
    ''' Upper bound 2: only three general strings fit, and a fourth row ends the loading quietly.
    ''' </summary>
    Public ElemGen(2) As String
    ''' <summary>
    ''' Created once with the module; nothing here clears them between ratings.
    ''' </summary>
    Public MyListOfDryerGen As New List(Of Essiccatore)
    Public MyListOfDryerTable As New List(Of Essiccatore)

    'NUMERO CANALI

    Public Numero_Canali_Aria_A_A_lato_caldo As Double
    Public Numero_Canali_Aria_A_A_lato_freddo As Double
    Public Numero_Canali_Aria_EV As Double
    Public Numero_Canali_Freon_EV As Double

    'COEFFICIENTI FISICI LATO CALDO A_A
    Public h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim
    Public h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim

    'COEFFICIENTI FISICI LATO FREDDO EVAPORATORE
    Public h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim
    Public h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim

    'FATTORI DI SPORCAMENTO
    Public Coeff_KS_Disponibile_A_A As Double
    Public Coeff_KS_Disponibile_EV As Double
    Public Modello_Pacco As Integer

    'valore per coefficiente BETA per raddrizzamento formula
    Public coeff_BETA_sperimentale As Double

    Public Perdite_di_Carico_Totali As Double
    Public ARIA_ARIA_KS_necess_KS_disp
    Public EVAPORATORE_KS_necess_KS_disp
    Public CONDENSATORE_MTDreale_MTDcalc

    'coefficienti equazioni perdita di carico
    'aria-aria e evaporatore
    Public Costante_Flow_A_A
    Public Costante_Flow_EV_1
    Public Costante_Flow_EV_2

    Public CostanteDP1 As Double
    Public CostanteDP2 As Double
    Public CostanteDP3 As Double

    'RICAVATO CON LISTA N. CHIAVE RIFERIANTESI ALLA COSTANTE
    'PRESA E CONDENSATORE

    Public PGN_indice As Integer    'Indice di PGN nel DB
    Public RC As Double             'Rapporto di compressione
    Public H As Double              'Compressioni disponibili per singolo compressore
    Public PRESA As Double          'Pressione di mandata compressore
    Public CAPCON As Double         'Capacità condensatore
    Public R4 As Double             'Tipo di refrigerante
    Public R9 As Double             'Tipo di refrigerante

    'Perdite di Carico tra EVAPORATORE E CONDENSATORE
    Public NComp
    Public NCond
    Public Dp_exp As Double
    Public Nalt As Double

    '----------VARIABILI DI OUT, FLUSHI FOND--------------

    'FLOW RICHIESTO

    'PORTATA UNITA' A RICHIESTO
    Public FlowRichiesto As Double              'Valore utente rilevato dal programma
    ''' <summary>
    ''' Requested conditions start at 0 and keep the last rating's values until overwritten.
    ''' </summary>
    Public TING As Double                       'Temperatura di ingresso a richiesto
    Public PRS As Double                        'Pressione a richiesto
    Public DWP As Double                        'Dwp a richiesto
    Public T_Ambiente As Double                 'Temperatura ambiente a richiesta

    'VARIABILI TOGLIERE UN GIORNO

    Public UMREL As Double
    Public PASP As Double                       'Pressione di aspirazione compressore
    Public T_Ingr_Evap As Double                'Temperatura di ingresso Evaporatore
    Public T_Uscita_Dryer As Double             'Temperatura di uscita Dryer
    Public UID As Double                        'Umidità specifica di ingresso
    Public UUE As Double                        'Umidità specifica in uscita
    Public TOTCOND As Double
    Public T_Asp_Compr_Aria As Double
    Public TEV As Double
    Public TC As Double
    Public TAC As Double
    Public WH2O As Double
    Public Dp As Double
    Public Ff As Double
    Public DPAC As Double

    'PUNTO PER CONFRONTO CON RICHIESTO (CONDIZIONI NOMINALI)
    Public TUSAC As Double
    Public FLOWC As Double                     'Portata d'aria utilizzata per confronto rispetto al Flow a richiesto
    Public TAMBC As Double
    Public PASPC As Double                     'Pressione di aspirazione utilizzata per confronto con PRS a richiesto        
    Public TASPC As Double
    Public PES As Double                       'Pressione di scarico
    Public PESC As Double
    Public FFC As Double

    '------------------------------SCHEDA COMPRESSORE PRELIEVO DATI-----------------------
    Public Tmedia As Double
    Public Tempout As Double
    Public Tuar As Double
    Public condensato As Double
    Public indice As Integer


    Public GammaDryer As String


    Public UASP As Double
    ''' <summary>
    ''' These inputs are Integer, so an assigned Double is rounded to even: 12.5 becomes 12 and 13.5
    ''' becomes 14.
    ''' </summary>
    Public temperaturain As Integer     'Temperatura di ingresso aria
    Public flussoaria As Integer        'Portata aria
    Public preseserc As Integer         'Pressione di scarico
    Public presaspira As Integer        'Pressione di aspirazione
    Public tempaspira As Integer        'Temperatura aria di aspirazione
    Public cooltemp As Integer          'Temperatura dell'acqua raffreddata
    Public fouling As Integer           'Fattore di sporcamento
    Public condtemp As Double           'Temperatura di condensazione del refrigerante
    Public puntorugiada As Double       'Punto di rugiada all'uscita del dryer  
    Public temp_raffr As Double         'Temperatura acqua raffreddata calcolata
    Public flowrc As Double             'Portata d'aria ricalcolata
    Public T_Ingr_Dryer As Double       'Temperatura ingresso dryer calcolata
    Public PRSC As Double               'Pressione di scarico ricalcolata
    Public DWPC As Double               'Punto di rugiada di uscita dryer ricalcolato
    Public TCC As Double                'Temperatura ingresso all'acqua di raffreddamento condensatore ricalcolata
    Public UR As Double                 'Umidità relativa all'evaporatore Percentuale

    ''' <summary>
    ''' Unit label strings start as Nothing; joining Nothing with &amp; yields the other text
    ''' unchanged.
    ''' </summary>
    Public umpor As String
    Public umpor1 As String
    Public umpr As String
    Public umpras As String
    Public umting As String
    Public umdwp As String
    Public umtas As String
    Public umtc As String
    Public umff As String

    Public Udeltapi As String
    Public Udeltapvero As String
    Public ucondtemp As String
    Public ucontumidita As String
    Public ucondensa As String
    Public uportataacqua As String

    'VARIABILI DI OUT (Calcoli_Studio_AcquaCH)

    'INGRESSI
    Public Pressione_Aria_ingresso_dryer_bar_g As Double
    Public Temperatura_Aria_ingresso_dryer_C As Double
    Public Temperatura_Aria_scarico_condensa_C As Double
    Public Temperatura_Ambiente_C As Double
    Public Surriscaldamento_C As Double
    Public Sottoraffreddamento_C As Double
    Public Portata_Aria_Nm3_h As Double
    Public Pressione_mand_compress_bara As Double
    Public Pressione_ingresso_evaporatore_bara As Double
    Public Temperatura_Aria_ingresso_evaporatore_C As Double
    Public Umidità_Relativa_IN As Double
    Public Umidità_Relativa_OUTevap As Double
    Public Portata_Aria_m3_min As Double
    Public Portata_Aria_kg_h As Double
    Public Entalpia_Aria_ingresso_dryer_kcal_Nm3 As Double
    Public Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 As Double
    Public Entalpia_Aria_uscita_evaporatore_kcal_Nm3 As Double
    Public Umidità_Relativa_INevap As Double
    Public Q_A_A_in_kcal_h As Double
    Public MTDcond_C As Double
    Public Dti_evaporatore_C As Double
    Public DTi_A_A_C As Double

    'USCITE
    Public Temperatura_Aria_uscita_dryer_C As Double
    Public Q_A_A_OUT_kcal_h As Double
    Public Entalpia_Aria_uscita_dryer_kcal_Nm3 As Double
    Public Q_evaporatore_kcal_h As Double
    Public Q_condensatore_kcal_h As Double
    Public Temp_Dew_aspiraz_compress_C As Double
    Public Temp_Bubble_aspiraz_compress_C As Double
    Public TempIngresso_evap_C As Double
    Public Temp_media_aspiraz_tra_Dew_e_Bubble_C As Double
    Public Temp_Dew_mandata_compress_C As Double
    Public Temp_Bubble_mandata_compress_C As Double
    Public Temp_Media_Mandata_tra_Dew_e_Bubble_C As Double
    Public ATD_evaporatore_C As Double
    Public Resa_frig_compress_Calcolata_kW As Double
    Public Pot_ass_compress_Calcolata_kW As Double
    Public Epsilon_necessario_A_A_kcal_h_C As Double
    Public Epsilon_necessario_Evaporatore_kcal_h_C As Double
    Public Epsilon_A_A_disponibile_kcal_h_C As Double
    Public Epsilon_Evaporatore_disponibile_kcal_h_C As Double
    Public Delta_p_evaporatore_bar As Double
    Public dp_condensatore_bar As Double

    Public err1 As Double
    Public err2 As Double
    Public err3 As Double
    Public err4 As Double

    ''' <summary>
    ''' Starts False; nothing in this module resets it between ratings.
    ''' </summary>
    Public ConvergenzaRaggiunta As Boolean

    'ESITI (Output in bianco da riportare su PDF e su interfaccia)
    Public ARIA_ARIA_e_necess_e_disp
    Public EVAPORATORE_e_necess_e_disp
    Public CONDENSATORE_MTDcalc_MTDreale
    Public COMPRESSORE_Qevap_Resa_calcolata

    Public Coeff_corr_CEps_A_A_disp As Double
    Public Coeff_corr_CEvap_disp As Double


    'VARIABILI DI OUT (Calcoli_Geometria_Studio)

    'PERDITE DI CARICO
    Public altezza_demister_mm As Double
    Public larghezza_demister_mm As Double
    Public profondità_demister_mm As Double
    Public coefficiente_demister As Double
    Public velocità_demister_Nm_s As Double
    Public Umidità_specifica_ingresso_dryer_gr_Nm3 As Double
    Public Umidità_specifica_ingresso_evaporatore_gr_Nm3 As Double
    Public Umidità_specifica_uscita_evaporatore_gr_Nm3 As Double
    Public Dp_connessione_meno_collettore_mbar As Double
    Public Dp_imbocco_lato1_mbar As Double
    Public Dp_core_lato1_mbar As Double
    Public Dp_sbocco_lato1_mbar As Double
    Public Dp_imbocco_più_core_più_sbocco_lato1_mbar As Double
    Public Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar As Double
    Public Dp_demister_mbar As Double
    Public Dp_imbocco_lato2_mbar As Double
    Public Dp_core_lato2_mbar As Double
    Public Dp_sbocco_lato2_mbar As Double
    Public Dp_imbocco_più_core_più_sbocco_lato2_mbar As Double
    Public Dp_outlet_mbar As Double
    Public Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar As Double
    Public Totale_mbar As Double
    Public Totale_per_progetto_mbar As Double


    'GEOMTRIA EVAPORATORE E ACCESSORI

    Public NC_aria_A_A_più_in_evap As Double
    Public Altezza_circuiti_evap_Lato_aria_mm As Double
    Public Altezza_circuiti_evap_Lato_Refr_mm As Double
    Public Larghezza_circuiti_mm As Double
    Public Lunghezza_circuiti_aria_lato_1_mm As Double
    Public Lunghezza_circuiti_A_A_lato_1_mm As Double
    Public Altezza_circuiti_A_A_lato_2_mm As Double

    'COEFFICIENTI BETA

    Public QCondCalc_kW As Double
    Public BETA_teorico_cal_h_x_K As Double
    Public BETA_cal_h_x_K As Double
    Public TC_calc_C As Double
    Public MTDcalc_C As Double
    Public BETA_reale_cal_h_x_K As Double

    'DIMENSIONAMENTO CONDENSATORE

    Public ArConn_m2 As Double
    Public inLetArManif_lato_1_m2 As Double
    Public inLetArManif_lato_2_m2 As Double
    Public LarghcollettoreSboccoLato1_m As Double
    Public LarghcollettoreUscitaLato2_m As Double

    Public Numero_Scambiatori As Double
    Public Tipo_Scambiatore As String
    Public Tipo_Pacco As Integer


    'FLUSSO D'aria

    Public MODCP As Double      'Modello Dryer
    Public Modello As String
    Public AIR As Integer       'Flusso d'aria Dryer

    'Page_Flow
    Public Flow As Double            'Variabile assegnata flow richiesto calcolo convergenza


    'Temperature Selzionata in gradi Celsius o Fahrenheit 
    'in scheda inserimento dati (in fondo)
    Public TemperaturaScelta As String 'Scelta dell'utente Celsius,Fahrenheit

    Public COMPRESSORE As String

    'DB AccSizing
    Public Conf1_A_A
    Public Conf2_A_A
    Public Config_A_A
    Public Deflusso_A_A
    Public Conf1_Evap
    Public Conf2_Evap
    Public Config_Evap
    Public Deflusso_Evap

    'Public COEFFICIENTI BETA
    Public Inletfreon_mm As Double
    Public Outletfreon_mm As Double
    Public Inletfreonopen_mm As Double
    Public Outletfreonopen_mm As Double
    Public fcEvap As Double
    Public fcAa As Double
    Public coeff_BETA_teorico As Double
    Public fatt_corr_cond As Double


    'VARIABILI DI ACCESSORI
    Public NPC As Double
    Public Sup_Cond As Double
    Public CorrezionePerditeDiCarico As Double


    Public DatiCoerenti As Boolean
    ''' <summary>
    ''' Compared literally with "Nominal ISO", "N.A. Standard", "Free Mode" and "Nominal PSH"; any
    ''' other text leaves the unit labels unchanged.
    ''' </summary>
    Public standard As String 'utilizzata per la scelta dello standard
    ''' <summary>
    ''' Starts at 1, so multiplying a flow by it changes nothing until a conversion factor is set.
    ''' </summary>
    Public FattConvPortAria As Double = 1

    'in FUNCTION aereae

    Public Pass As Double                           'Dinamica NAT ENTRO ASSORBIMENTO comp.

    Public QAA As Double
    Public QEV As Double
    Public Corr_Resa As Double
End Module
