Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' id selects the row of alfa. idPot is stored rounded to one decimal as ScartoPortata.
    ''' </summary>
    Public Sub GeneraListaSelezionati(ByVal id As Integer, ByVal idPot As Double)

        'Salva nelle variabili pubbliche le grandezze dell'essiccatore selezionato tramite doppio click
        ESSICCATORE_SELEZIONATO = New Essiccatore

        ' Values rounded with Math.Round go to the even neighbour at a midpoint, so 0.25 becomes
        ' 0.2 at one decimal.
        With ESSICCATORE_SELEZIONATO
            .Modello = alfa(id, 0)
            .FlowRichiesto = alfa(id, 37)
            .Dp_reale = Math.Round(alfa(id, 38), 2)
            .FlowCalcolato = Math.Round(alfa(id, 1), 1)
            .PRS = Math.Round(alfa(id, 2), 1)
            .TING = Math.Round(alfa(id, 3), 1)
            .T_Ingr_Evap_m = Math.Round(alfa(id, 4), 1)
            .DWP = Math.Round(alfa(id, 5), 1)
            .T_Uscita_Dryer_m = Math.Round(alfa(id, 6), 1)
            .dp_m = Math.Round(alfa(id, 7), 2)
            'le grandezze air e wat su excel sono invertite, ie. se l'essiccatore sta in air il calore agisce sullo scambiatore in wat
            'e viceversa. 
            .TypeRaff = alfa(id, 8)
            If AIR = 0 Then
                'il fluido raffreddante è aria per HCT e acqua per WCT e sono valori diversi di temperatura
                .TempFluidRaffrCond = Math.Round(alfa(id, 9), 1)
            End If
            If AIR = 1 Then
                .TempFluidRaffrCond = Math.Round(alfa(id, 9), 1)
            End If
            .Pass = Math.Round(alfa(id, 10), 2)
            .ReqCondCapacity = Math.Round(alfa(id, 34), 2)
            .UASP = Math.Round(alfa(id, 32), 1)

            .UID = Math.Round(alfa(id, 12), 1)
            .UUE = Math.Round(alfa(id, 13), 1)
            .UmRelOut = Math.Round(alfa(id, 40), 2)
            .TOTCOND = Math.Round(alfa(id, 14), 1)
            .Indice = alfa(id, 36)
            .GammaDryer = alfa(id, 33)

            ' When AIR is not 0, the three water values are set to zero instead of being read from
            ' the row.
            If AIR = 0 Then 'solo per air-cooled getta il flusso d'aria e la perdita di carico
                .WaterFlow = Math.Round(alfa(id, 15), 3)
                .WaterPressureDrop = Math.Round(alfa(id, 16), 2)
                .TempCond = alfa(id, 17)
            Else
                .WaterFlow = 0
                .WaterPressureDrop = 0
                .TempCond = 0
            End If

            .UMREL = alfa(id, 11)
            .TUSAC_m = Math.Round(alfa(id, 35), 2)
            'la temperatura di ingresso dell'aria compressa e la TinD è lo stesso valore
            .PASP = alfa(id, 18)
            .T_Asp_Compr_Aria = alfa(id, 19)

            'Coefficiente Sporco
            .CoeffSporc = alfa(id, 20)
            'esempio di inversione : visualizza l'ultima colonna ,questo è il vecchio campo AXDAP
            .Refrigerante = alfa(id, 22)

            'questa vuol dire se l'essiccatore è in SA,PT o HV
            .Alimentazione = alfa(id, 23)
            .QAA = Math.Round(alfa(id, 30), 1)
            .QEV = Math.Round(alfa(id, 31), 1)
            .ScartoPortata = Math.Round(idPot, 1)
            .ListPosition = MyListOfDryerGen.Count 'posizione nella lista (ordine degli slot)
        End With

        ' The record is added only after every field is filled.
        MyListOfDryerGen.Add(ESSICCATORE_SELEZIONATO)

    End Sub

End Class
