Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the automatic selection. It validates the inputs, computes each model's performance in
    ''' its pressure range, then lists up to three models whose relative flow lies within ±60% of
    ''' flowrc. The early exits (empty fields, first input check, nothing stored, nothing in band)
    ''' skip the Uscita block.
    ''' </summary>
    Private Sub SceltaAutomatica()

        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim poss1 As Object
        Dim poss2 As Object
        Dim poss3 As Object
        Dim j As Double
        Dim f As Double
        Dim m As Double
        Dim deltapc As Double
        Dim azione As String

        RecuperaMessaggiDiErrore()

        ' INIZIALIZZA LA LISTA GENERALE DEGLI OGGETTI FRA I QUALI SCEGLIERE
        MyListOfDryerGen = New List(Of Essiccatore)

        Dim test As Boolean
        test = CampiVuoti()
        If test Then Exit Sub

        MemorizzaMaskEdBox()
        UASP = 999
        ' A model that reaches the margin step while Flow is still 0 is marked excluded.
        Flow = 0
        DatiCoerenti = True
        UNITMIS()

        ' CONTROLLA SE IL MODELLO SELEZIONATO TI TIPO AIR E SE LA TEMP
        ' AMBIENTE E' MAGGIORE DI 48°
        test = T_Ambiente > 48 And AIR = 1


        ' Variabili_Pubbliche.automatico e' una variabile globale
        ' imposta a 0 se input da tastiera
        '             a 1 se input da programma
        automatico = 0

        ' Verifica input
        test = Not ControlloInput(65, 30, 50, 2, 10, 3, 50, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10)
        ' The same limits are checked twice: first with automatico 0 (keyboard input, per the note
        ' above), then with 1. A failure in this first pass leaves before Uscita, so automatico
        ' stays 0.
        If test Then Exit Sub

        automatico = 1

        ' Verifica input
        test = Not ControlloInput(65, 30, 50, 2, 10, 3, 50, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10)
        If test Then GoTo Uscita

        ' DatiCoerenti was set True above, so only something after that point can send the run to
        ' Uscita here.
        test = Not DatiCoerenti
        If test Then GoTo Uscita

        azione = ""

        Nalt = 0

        ' INIZIALIZZA A 100 LA VARIABILE DELTAP FINALE PER 
        ' AZZERARE LE PRESTAZIONI DEI MODELLI NON DIPONIBILI 
        For i1 = 1 To NumeroModelli
            ' 100 is the "no result" value. It lies far outside the ±0.6 band and fails every pos
            ' < 100 check, so unevaluated models are never listed.
            DF(i1) = 100
            DF_fin(i1) = 100

            ' INIZIALIZZA A ZERO LA VARIABILE NAM PER AZZERARE 
            ' L'EFFETTUAZINONE DEL CALCOLO DELLE PRESTAZIONI 
            ' SUCCESSIVE ALLA PRIMA
            NAM(i1) = 0
        Next
        ' Slot 0 holds no candidate, yet with two stored entries and the second the best the window
        ' below starts there (ind(1) = 0), so it reads the same "no result" value.
        DF_fin(0) = 100

        ' CALCOLO DELLE PRESTAZIONI
        ' ciclo 'For' inizializzato ad 1 essendo la cella 0 riservata alle intestazioni
        ' conclude ad un numero conosciuto associato alla costante globale
        ' statica NumeroModelli riempita all'apertura della form selezione
        For i2 = 1 To NumeroModelli

            ' VARIABILE ASSOCIATA AL CICLO PER IL CALCOLO DELLE PRESTAZIONI
            indice = MDL(i2)

            ' [11/03/2014]
            ' 0 -> se selezionato un modello NON presente tra i dati disponibili
            test = ( indice = 0 )
            ' MDL gives 0 for a model absent from the data, so that model is skipped.
            If test Then GoTo Continua_1

            ' This is cleared for each model so that a result from the previous model cannot carry
            ' over.
            ConvergenzaRaggiunta = False

            ' CERCA I MODELLI DISPONIBILI IN UN CAMPO
            ' GAMMA_1 [Pressione richiesta <= 16bar]

            test = ( PRSC <= 16 )
                        
            ' Come in VB6, relativamente alla 132, 132x e 802 parto da i2 = 1 e proseguo fino a i2 = 13
            ' poiché in Access gli indici che riguardano le 132/132x e 802 vanno dal 1 al 13
            '
            ' cosi in Access gli indici da 14 a 16 e così via
            If test Then
                'Modifiche 2020
                test = (i2 >= 1 And (i2 <= 13) And (AIR = 1) And (R134 = 1) And _
                         ControlloInput(65, 30, 16.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))
                If test Then
                    Call SPL(indice)
                    test = Not ConvergenzaRaggiunta
                    If test Then GoTo Continua_1
                    GoTo Continua_2
                End If

            End If
            ' CERCA I MODELLI DISPONIBILI IN UN CAMPO
            ' GAMMA_1 [Pressione richiesta <= 14bar]

            test = ( PRSC <= 14 )
                       
            If test Then
                ''aggiornamento 2020
                test = (i2 >= 14 And (i2 <= 16) And (AIR = 1) And (R407 = 1) And _
                         ControlloInput(65.0F, 30, 14.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))

                If test Then

                    Call PST(indice)
                    ' indice 115 is skipped when HERTZ60 is 0, even if PST converged.
                    test = Not ConvergenzaRaggiunta Or (indice = 115 And HERTZ60 = 0)
                    If test Then GoTo Continua_1
                    GoTo Continua_2

                ElseIf (i2 >= 17 And (i2 <= 32) And (R407 = 1) And _
                    ControlloInput(65.0F, 30, 14.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10)) Then

                    ' Models 17–20 are excluded when AIR is 0. Clearing ConvergenzaRaggiunta makes
                    ' Continua_2 skip them without calling PST.
                    test = (i2 <= 20 And (AIR = 0))
                    If test Then
                        ConvergenzaRaggiunta = False
                        GoTo Continua_2
                    End If

                    Call PST(indice)
                    test = Not ConvergenzaRaggiunta
                    If test Then GoTo Continua_1
                    GoTo Continua_2

                End If

            End If

            test = PRSC > 14 And PRSC <= 40

            ' Vuol dire che la pressione richiesta e' maggiore di 14e minore di 40 bar
            If test Then

                ' CERCA I MODELLI DISPONIBILI IN UN CAMPO
                ' GAMMA_1 [14 < Pressione richiesta <= 40bar]

                'aggiornamento 2020
                test = (i2 >= 33 And (i2 < 41) And (AIR = 1) And (R407 = 1) And _
                        ControlloInput(65, 30, 50, 2, 10, 3, 50, -0.2, 50, 0, 50, 15, 48, 10, 58, 40, 10))

                ' There is no jump here for models 33–40. None of the later range tests can match
                ' them, so they still reach Continua_2 with ConvergenzaRaggiunta True.
                If test Then
                    Call PSH(indice)
                    ConvergenzaRaggiunta = True
                End If

                'Aggiornamento 2020

                test = (i2 >= 41 And (i2 <= 47) And (R407 = 1) And _
                        ControlloInput(65, 30, 50, 2, 10, 3, 50, -0.2, 50, 0, 50, 15, 48, 10, 58, 40, 10))

                If test Then
                    Call PSH(indice)
                    ConvergenzaRaggiunta = True
                    GoTo Continua_2
                End If

            End If

            'modifiche 11_05_2020
            test = (i2 >= 48 And (i2 <= 58) And (R407 = 1) And (AIR = 1) And (HERTZ60 = 1) And _
                    ControlloInput(65.0F, 30, 14.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))
            ' Models in this and the following nested ranges are accepted on range, refrigerant,
            ' AIR and frequency checks alone. No performance routine is called for them here.
            If test Then
                ConvergenzaRaggiunta = True

            Else

                ' Ranges 59–70 and 63–70 overlap, so the AIR = 0 test below is reached only when
                ' this one fails.
                test = (i2 >= 59 And (i2 <= 70) And (R407 = 1) And (AIR = 1) And (HERTZ60 = 1) And _
                        ControlloInput(60.0F, 30, 12.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))
                If test Then
                    ConvergenzaRaggiunta = True

                Else
                    'modifica 11 05 2020

                    test = (i2 >= 63 And (i2 <= 70) And (R407 = 1) And (AIR = 0) And (HERTZ60 = 1) And _
                            ControlloInput(60.0F, 30, 12.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))
                    If test Then
                        ConvergenzaRaggiunta = True

                    Else

                        test = (i2 >= 71 And (i2 <= 76) And (AIR = 1) And (R134 = 1) And (HERTZ60 = 1) And _
                                ControlloInput(93.0F, 30, 16.0F, 2, 15.555555F, 3, 16.3155, -0.2, 90, 0, 46.0F, 15, 48, 10, 58, 40, 10))
                        If test Then
                            ConvergenzaRaggiunta = True

                        Else

                            test = PRSC > 14 And PRSC <= 40
                            If test Then
                                'aggiornamento 2020
                                test = (i2 >= 74 And (i2 <= 77) And (AIR = 1) And (R134 = 1) And _
                                         ControlloInput(60.0F, 30, 16.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))

                                If test Then
                                    Call NGB(indice)
                                    ConvergenzaRaggiunta = True
                                    GoTo Continua_2

                                End If

                            End If

                            ' Models 74–77 overlap the ranges tested above. They get here only
                            ' when those tests failed.
                            test = PRSC > 14 And PRSC <= 40
                            If test Then
                                'vecchio 
                                'aggiornamento 2020
                                test = (i2 >= 74 And (i2 <= 77) And (AIR = 1) And (R134 = 1) And _
                                         ControlloInput(60.0F, 30, 50, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))

                                If test Then
                                    Call NGB(indice)
                                    ConvergenzaRaggiunta = True
                                    GoTo Continua_2

                                End If

                            End If

                            ' Inserito in versione 6.0
                            ' E' necessario valutare tutti i modelli ELEBERASPA
                            ' e BERENYI con pressione richiesta < 14bar
                            test = PRSC > 0 And PRSC <= 14
                            If test Then
                                'aggiornamento 2020
                                test = (i2 >= 100 And (i2 <= 102) And (R407 = 1) And _
                                         ControlloInput(65.0F, 30, 14.0F, 2, 10, 3, 16.3155, -0.2, 90, 0, 50, 15, 48, 10, 58, 40, 10))

                                If test Then
                                    Call PST(indice)
                                    ConvergenzaRaggiunta = True
                                    GoTo Continua_2

                                End If

                            End If

                            ' Models 103–107 accept PRSC up to 50 bar, beyond the 40-bar limit of
                            ' the other high-pressure ranges.
                            test = PRSC > 14 And PRSC <= 50
                            If test Then
                                'aggiornamento 2020
                                test = (i2 >= 103 And i2 <= 107 And (AIR = 1) And (R407 = 1) And _
                                         ControlloInput(65, 30, 50, 2, 10, 3, 50, -0.2, 50, 0, 50, 15, 48, 10, 58, 40, 10))

                                If test Then
                                    Call PSH(indice)
                                    ConvergenzaRaggiunta = True
                                End If
                            End If

                        End If

                    End If

                End If

            End If

Continua_2:
            ' VERIFICA CONVERGENZA RAGGIUNTA
            test = Not ConvergenzaRaggiunta
            If test Then GoTo Continua_1

            ' GLI ITEMS DEL'ARRAY NAM INDICANO SE SI DEBBA
            ' EFFETTUARE LE CALCOLO PRESTAZIONEL PER IL MODELLO
            test = (NAM(i2) = 1)
            ' NAM(i2) = 1 marks the model as excluded for the rest of the run, because of zero
            ' flow or excessive pressure drop. The loop before this one resets it to 0.
            If test Then GoTo Continua_1

            ' CALCOLA LE PRESTAZIONI DEL MODELLO

            ' CALCOLA IL DELTA-P RELATIVO [DFScambiatore % rispetto al delta-p dello scambiatore richiesto dall'applicazione] 
            ' DEL MODELLO E LO COLLOCA IN UN ARRAY AVENTE ITEMS SCORRENDO IL QUALE VIENE REGISTRATO 
            ' L'INDICE CORRISPONDENTE AI RISULTATI COERENTI ESTRAENDO UNO QUALSIASI PER VALORE ASSOCIATO
            '
            ' To select am item of weighted availability of heat transfer area item 
            ' above 100% of the weighted availability of heat transfer area 
            ' item which is the smallest one or the last one which has the heat transfer 
            ' area item below 100%

            test = Not (Flow = 0)
            If test Then
                ' Relative flow margin, worked from values rounded to one decimal by CLng, which
                ' rounds half to even. Flow 120.04 and flowrc 100 give (120.0 − 100.0) / 100 =
                ' 0.2. A negative result means Flow is below flowrc.
                DF(i2) = (CLng(Flow * 10) / 10 - CLng(flowrc * 10) / 10) / (CLng(flowrc * 10) / 10)
            Else
                NAM(i2) = 1
                GoTo Continua_1
            End If

            If GammaDryer = "PoleStar" Then
                j = Dp_exp
            Else
                j = 1.8
            End If

            ' VARIABILE DI PROGETTO DELTA-P IN [KPa] INTRODOTTA DA STANDARD O REVISIONATA
            test = (Dp / 100 * ((Flow / flowrc) ^ j) > (PRSC - 1))
            If test Then
                NAM(i2) = 1
            Else

                ' The first three valid models are always stored with MEMO. After that, a
                ' non-negative margin is stored with MEMO. A negative one goes through SCALA only
                ' if it is closer to zero than at least one of DF_fin(1..3).
                test = (Nalt = 0 Or Nalt = 1 Or Nalt = 2) ' Inserito in versione 6.0
                If test Then
                    Call auto_select("MEMO", i2, indice)

                Else
                    test = (DF(i2) < 0)
                    If test Then
                        test = (DF(i2) > DF_fin(1)) Or (DF(i2) > DF_fin(2)) Or (DF(i2) > DF_fin(3))
                        If test Then
                            Call auto_select("SCALA", i2, indice)
                        End If
                    End If

                    test = DF(i2) >= 0
                    If test Then
                        Call auto_select("MEMO", i2, indice)

                    End If

                End If

            End If

Continua_1:
        Next i2
        ' pos and range start at the 100 sentinel, so any real margin replaces them. An ind of 0
        ' means no model is in that slot.
        For i3 = 1 To 3
            pos(i3) = 100
            ind(i3) = 0
            ind1(i3) = 0
            segno(i3) = 0
            range(i3) = 100
        Next i3
        ind(4) = 0

        ' This is the band for the relative flow margin: ±0.6 means within 60% of flowrc.
        deltapc = 0.6
        If Nalt >= 1 Then
            Dim trovato As Boolean
            trovato = False
            For poss1 = 1 To Nalt
                ' If no candidate falls within the band, the run leaves with nothing listed.
                test = Math.Abs(DF_fin(poss1)) <= deltapc
                If test Then trovato = True
            Next
            If Not trovato Then Exit Sub

            ' This picks the in-band entry closest to zero. The strict comparison keeps the
            ' earliest one on ties.
            For poss2 = 1 To Nalt
                test = Math.Abs(DF_fin(poss2)) <= deltapc
                If test Then
                    test = Math.Abs(DF_fin(poss2)) < Math.Abs(pos(2))
                    If test Then
                        pos(2) = DF_fin(poss2)
                        ind(2) = poss2
                        If DF_fin(poss2) >= 0 Then
                            segno(2) = 1
                        Else
                            segno(2) = -1
                        End If
                    End If
                End If
            Next

            ' The best entry sits inside the list, so its two neighbours complete the window. For
            ' example, best 4 of 6 gives 3, 4, 5.
            test = (ind(2) > 1 And ind(2) < Nalt)
            If test Then
                ind(3) = ind(2) + 1
                pos(3) = DF_fin(ind(3))
                If DF_fin(ind(2) + 1) >= 0 Then
                    segno(3) = 1
                Else
                    segno(3) = -1
                End If

                ind(1) = ind(2) - 1
                pos(1) = DF_fin(ind(1))
                If DF_fin(ind(2) - 1) >= 0 Then
                    segno(1) = 1
                Else
                    segno(1) = -1
                End If
            Else
                test = (ind(2) = 1)
                If test Then
                    ind(1) = ind(2)
                    pos(1) = pos(2)
                    segno(1) = segno(2)

                    ind(2) = ind(1) + 1
                    pos(2) = DF_fin(ind(2))
                    segno(2) = IIf(DF_fin(ind(2)) >= 0, 1, -1)

                    ind(3) = ind(1) + 2
                    pos(3) = DF_fin(ind(3))
                    If DF_fin(ind(3)) >= 0 Then
                        segno(3) = 1
                    Else
                        segno(3) = -1
                    End If
                Else
                    ' The best entry is the last one, so the window becomes the last three
                    ' entries. For example, Nalt 5 gives 3, 4, 5.
                    ind(3) = ind(2)
                    pos(3) = pos(2)
                    segno(3) = segno(2)

                    ind(2) = ind(2) - 1
                    pos(2) = DF_fin(ind(2))

                    If DF_fin(ind(2)) >= 0 Then
                        segno(2) = 1
                    Else
                        segno(2) = -1
                    End If

                    ind(1) = ind(3) - 2
                    pos(1) = DF_fin(ind(1))

                    If DF_fin(ind(1)) >= 0 Then
                        segno(1) = 1
                    Else
                        segno(1) = -1
                    End If

                End If
            End If
            ' Neighbours outside ±0.6 get the 100 sentinel, so the later pos < 100 checks drop
            ' them. pos(2) is a neighbour too when the best entry is the first or the last.
            test = Math.Abs(pos(3)) > deltapc
            If test Then pos(3) = 100
            test = Math.Abs(pos(2)) > deltapc
            If test Then pos(2) = 100
            test = Math.Abs(pos(1)) > deltapc
            If test Then pos(1) = 100

            ' The comparison is signed, so a negative margin ranks ahead of any positive one. The
            ' three passes order the window from lowest to highest pos.
            For i1 = 1 To 3
                test = pos(i1) < range(1)
                If test Then
                    range(1) = pos(i1)
                    ind1(1) = i1
                    test = (alfa(ind(i1), 33) = "PoleStar")
                    If test Then
                        m = ((FlowRichiesto / alfa(ind(i1), 1)) ^ Dp_exp) * alfa(ind(i1), 7)
                    Else
                        m = ((FlowRichiesto / alfa(ind(i1), 1)) ^ 1.8) * alfa(ind(i1), 7)
                    End If
                End If
            Next

            test = ind(1) > 0 And pos(1) < 100
            If test Then
                ' pos × 1000 / 10 equals pos × 100, a percentage, so 0.25 becomes 25.
                Call GeneraListaSelezionati(ind(1), (pos(1) * 1000 / 10))
            End If

            ' This pass skips the slot taken by the first pass.
            For i2 = 1 To 3
                test = i2 <> ind1(1)
                If test Then
                    test = pos(i2) < range(2)
                    If test Then
                        range(2) = pos(i2)
                        ind1(2) = i2
                        test = (alfa(ind(i2), 33) = "PoleStar")
                        If test Then
                            m = ((FlowRichiesto / alfa(ind(i2), 1)) ^ Dp_exp) * alfa(ind(i2), 7)
                        Else
                            m = ((FlowRichiesto / alfa(ind(i2), 1)) ^ 1.8) * alfa(ind(i2), 7)
                        End If
                    End If

                End If

            Next

            test = ind(2) > 0 And pos(2) < 100
            If test Then
                Call GeneraListaSelezionati(ind(2), (pos(2) * 1000 / 10))
            End If

            For i3 = 1 To 3
                test = i3 <> ind1(1) And i3 <> ind1(2)
                If test Then
                    test = pos(i3) < range(3)
                    If test Then
                        range(3) = pos(i3)
                        ind1(3) = i3
                        test = (alfa(ind(i3), 33) = "PoleStar")
                        If test Then
                            m = ((FlowRichiesto / alfa(ind(i3), 1)) ^ Dp_exp) * alfa(ind(i3), 7)
                        Else
                            m = ((FlowRichiesto / alfa(ind(i3), 1)) ^ 1.8) * alfa(ind(i3), 7)
                        End If
                    End If

                End If

            Next

            test = ind(3) > 0 And pos(3) < 100
            If test Then
                Call GeneraListaSelezionati(ind(3), (pos(3) * 1000 / 10))
            End If

            f = 100

            ' When all three listed models are undersized, the other candidates are searched for
            ' the smallest non-negative margin. Its index is kept in ind(4).
            test = (segno(1) = -1 And segno(2) = -1 And segno(3) = -1)
            If test Then
                For poss3 = 1 To Nalt
                    test = (poss3 <> ind(1) And poss3 <> ind(2) And poss3 <> ind(3))
                    If test Then

                        test = (DF_fin(poss3) >= 0 And DF_fin(poss3) < f)
                        If test Then
                            f = DF_fin(poss3)
                            ind(4) = poss3
                            test = (alfa(poss3, 33) = "PoleStar")
                            If test Then
                                m = ((FlowRichiesto / alfa(poss3, 1)) ^ Dp_exp) * alfa(poss3, 7)
                            Else
                                m = ((FlowRichiesto / alfa(poss3, 1)) ^ 1.8) * alfa(poss3, 7)
                            End If

                        End If

                    End If

                Next
            End If

        Else

            ' No candidate was stored, so there is nothing to rank.
            Exit Sub

        End If

Uscita:
        ' This is reached after the second input check or after the ranking. automatico is set to
        ' 1 when the automatic option is checked.
        test = optAutomatico.Checked
        If test Then
            automatico = 1

        End If

    End Sub

End Class
