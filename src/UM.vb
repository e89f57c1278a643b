''' <summary>
''' Factors multiply a metric value into the North American unit, e.g. 2 kW × Kw_BTUmin ≈ 113.7
''' Btu/min.
''' </summary>
Module UM
    'Costanti globali

    Public Const Kw_BTUmin As Double = 56.86902722
    'pounds
    Public Const Gr_Lb As Double = 0.002204622622
    'Ounce
    Public Const Gr_Ounce As Double = 0.03527396195
    'feet
    Public Const M3_Ft3 As Double = 35.31466672
    'SCFM
    Public Const NM3_SCF As Double = 37.88

    ' USGPM
    Public Const M3h_Galmin As Double = 4.402867539
    ''' <summary>
    ''' Goes from grams of water per hour to gallons per hour: 1000 g/h × Grh_Galh ≈ 0.264 gal/h.
    ''' </summary>
    Public Const Grh_Galh As Double = 0.0002641720524

    'Lt
    Public Const Grh_Lth As Double = 0.001


    'Metodo usato per verificare che le unità di misura usate nei moduli di inserimento siano corrette
    Public Sub ControllaUnitàDiMisura()

        'Se ho come standard ISO controllo che l'unità di misura usata nell'inserimento dei dati sia corretta e sia in grassetto
        'in caso contrario creo una variabile pubblica che andrà ad aggiungersi alle etichette in Grassetto usate in tutto il programma
        'Questo variabile verrà inserita a puro scopo di visualizzazione
        If standard = "Nominal ISO" Or standard = "Free Mode" And TemperaturaScelta = " °C" Then
            '  'Setto tutte le variabili per le unità di misura in illuistrazione delle spese
            UMHeat = "kW"
            ' And binds before Or, so Nominal ISO takes the metric labels whatever the
            ' temperature, while Free Mode needs " °C" with its leading space.
            UMCond = "gr/Nm³"
            UMCondwater = "m³/h"
            UMTotal = "lt/h"

        End If
        'Se ho come standard American Stadard controllo che l'unità di misura usata nell'inserimento dei dati sia corretta e sia in grassetto
        'in caso contrario creo una variabile pubblica che andrà ad aggiungersi alle etichette in Grassetto usate in tutto il programma 
        'Questo variabile verrà inserita a puro scopo di visualizzazione
        If standard = "N.A. Standard" Or standard = "Free Mode" And TemperaturaScelta = " °F" Then
            'Setto tutte le variabili per le unità di misura in illuistrazione delle spese
            UMCond = "oz/scf"
            ' Free Mode with any other temperature text matches no block, so the four labels keep
            ' their previous values.
            UMHeat = "Btu/min"
            UMCondwater = "gal/min"
            UMTotal = "gal/h"

        End If
        'Se ho come standard metrico pratico controllo che l'unità di misura usata nell'inserimento dei dati sia corretta e sia in grassetto
        'in caso contrario creo una variabile pubblica che andrà ad aggiungersi alle etichette in Grassetto usate in tutto il programma 
        'Questo variabile verrà inserita a puro scopo di visualizzazione
        If standard = "Nominal PSH" Then
            'Setto tutte le variabili per le unità di misura in illuistrazione delle spese
            UMHeat = "kW"
            UMCond = "gr/Nm³"
            UMCondwater = "m³/h"
            UMTotal = "lt/h"

        End If



    End Sub
End Module
