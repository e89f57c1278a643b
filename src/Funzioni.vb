''' <summary>
''' Drives coupled calculations toward balance by adjusting one input at a time. Each Converge
''' routine steps one input (Temperatura_Aria_ingresso_evaporatore_C,
''' Pressione_ingresso_evaporatore_bara, Pressione_mand_compress_bara or Portata_Aria_Nm3_h), reruns
''' Aggiornamento_Calcolo_PST or Aggiornamento_Calcolo_SPL, and reads back one result ratio until
''' that ratio sits near ValoreConvergenza. None of the routines return a value: what they leave
''' behind is the input value they last wrote and the results of the last recompute.
''' CalcolaErrore_PST or CalcolaErrore_SPL then turns the four ratios into err1 to err4, and
''' ControlloConvergenza must run after one of them to set ConvergenzaRaggiunta.
''' </summary>
Module Funzioni

    ''' <summary>
    ''' Loop-pass counters for the SPL routines: slots 0 to 3 are bumped once per pass by
    ''' Converge_SPL_EVAPORATORE, Converge_SPL_MTD_calc, Converge_SPL_ARIA_ARIA and
    ''' Converge_SPL_COMPRESSORE. Nothing here resets them, so they accumulate across calls.
    ''' </summary>
    Public nn(4) As Integer
    ''' <summary>
    ''' Step search on Temperatura_Aria_ingresso_evaporatore_C that moves ARIA_ARIA_e_necess_e_disp
    ''' toward ValoreConvergenza. The caller must pass the current ratio as ParametroConfronto and
    ''' the current temperature as ParametroVariabile. The first trial step is judged against
    ''' ParametroConfronto, not against a fresh recompute. Because every parameter is ByVal, the
    ''' caller's arguments stay unchanged; the outcome lives only in the temperature variable and
    ''' the recomputed results.
    ''' </summary>
    Public Sub Converge_ARIA_ARIA(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                                Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)

        ' variabili in gioco: parametroconfronto ->ARIA_ARIA_e_necess_e_disp,
        '    ParametroVariabile -> Temperatura_Aria_ingresso_evaporatore_C
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer

        ' i counts loop passes for the 3000-pass cap below.
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        ' The trial value is written before the recompute because Aggiornamento_Calcolo_PST reads
        ' its input from this variable, not from a parameter.
        Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
        ' The recompute runs twice after every change to the input, and the ratio is read only
        ' after the second run; every routine in this module keeps this paired call.
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - ARIA_ARIA_e_necess_e_disp) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            ' If the trial step moved the ratio further from the target, the step's sign is
            ' flipped. The temperature keeps the trial value, so the loop's first pass walks back.
            ' For example, starting at 20 with Passo 1, the trial 21 is worse, Passo becomes -1,
            ' and the first pass returns to 20.
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        ' The loop ends once the step has shrunk below PassoFinale. With Passo 1 and PassoFinale
        ' 0.001, the step goes 1, -0.1, 0.01, -0.001, and the loop stops when it reaches 0.0001.
        ' If |Passo| is already below PassoFinale, the loop never runs and the trial value stays
        ' in place. With PassoFinale 0, only the tolerance test or the cap can end it.
        While (Math.Abs(Passo) >= PassoFinale)
            ' Snapshots the ratio and input before the step, so the result after the step can be
            ' judged against them and the input restored.
            ParametroConfrontoAppoggio = ARIA_ARIA_e_necess_e_disp
            ParametroVariabileAppoggio = Temperatura_Aria_ingresso_evaporatore_C
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()

            Call Aggiornamento_Calcolo_PST()


            ' Stops as soon as the ratio is within 0.01 of the target, leaving the just-tried
            ' value in place.
            If Math.Abs(ValoreConvergenza - ARIA_ARIA_e_necess_e_disp) <= 0.01 Then Exit Sub
            ' Equal distance also counts as no improvement. The input is put back to the snapshot
            ' and recomputed so the results match it again; then the search turns around with a
            ' tenth of the step.
            If Math.Abs(ValoreConvergenza - ARIA_ARIA_e_necess_e_disp) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                ' For example, a step of 0.5 that overshoots becomes -0.05, so the search backs up
                ' with a finer step.
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            ' Hard stop after 3000 passes, each costing two or four recomputes. The input is left
            ' wherever that pass put it.
            If i = 3000 Then Exit Sub
        End While
    End Sub


    ''' <summary>
    ''' Same step search as Converge_ARIA_ARIA, but it writes Pressione_ingresso_evaporatore_bara
    ''' and tracks EVAPORATORE_e_necess_e_disp through Aggiornamento_Calcolo_PST. The same
    ''' preconditions on ParametroConfronto and ParametroVariabile apply.
    ''' </summary>
    Public Sub Converge_EVAPORATORE(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                                    Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)

        ' variabili in gioco: parametroconfronto ->EVAPORATORE_e_necess_e_disp,
        '    ParametroVariabile -> Pressione_ingresso_evaporatore_bara
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Pressione_ingresso_evaporatore_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - EVAPORATORE_e_necess_e_disp) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            ParametroConfrontoAppoggio = EVAPORATORE_e_necess_e_disp
            ParametroVariabileAppoggio = Pressione_ingresso_evaporatore_bara
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Pressione_ingresso_evaporatore_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            ' The 0.01 tolerance matches the one used by ControlloConvergenza on err2 when the
            ' target is 1.
            If Math.Abs(ValoreConvergenza - EVAPORATORE_e_necess_e_disp) <= 0.01 Then Exit Sub
            If Math.Abs(ValoreConvergenza - EVAPORATORE_e_necess_e_disp) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Pressione_ingresso_evaporatore_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub

    ''' <summary>
    ''' Same step search, writing Pressione_mand_compress_bara and tracking
    ''' CONDENSATORE_MTDcalc_MTDreale through Aggiornamento_Calcolo_PST.
    ''' </summary>
    Public Sub ConvergeMTD_calc(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                                   Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)

        ' variabili in gioco: parametroconfronto ->CONDENSATORE_MTDcalc_MTDreale,
        '    ParametroVariabile -> Pressione_mand_compress_bara
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Pressione_mand_compress_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            ParametroConfrontoAppoggio = CONDENSATORE_MTDcalc_MTDreale
            ParametroVariabileAppoggio = Pressione_mand_compress_bara
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Pressione_mand_compress_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            If Math.Abs(ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale) <= 0.01 Then Exit Sub
            If Math.Abs(ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Pressione_mand_compress_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                ' A refused step reverses and shrinks tenfold, so the pressure is bracketed from
                ' alternating sides.
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub

    ''' <summary>
    ''' Same step search, writing Portata_Aria_Nm3_h and tracking COMPRESSORE_Qevap_Resa_calcolata
    ''' through Aggiornamento_Calcolo_PST.
    ''' </summary>
    Public Sub ConvergeCOMPRESSORE(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                               Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)

        ' variabili in gioco: parametroconfronto ->COMPRESSORE_Qevap_Resa_calcolata,
        '    ParametroVariabile -> Portata_Aria_Nm3_h
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Portata_Aria_Nm3_h = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            ParametroConfrontoAppoggio = COMPRESSORE_Qevap_Resa_calcolata
            ParametroVariabileAppoggio = Portata_Aria_Nm3_h
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Portata_Aria_Nm3_h = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            If Math.Abs(ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata) <= 0.01 Then Exit Sub
            If Math.Abs(ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Portata_Aria_Nm3_h = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub


    ''' <summary>
    ''' Sets ConvergenzaRaggiunta from err1 to err4, so one of the CalcolaErrore routines must run
    ''' first. Any error of 0.01 or more clears the flag. For example, err values 0.004, 0.009, 0.02
    ''' and 0.001 give False when AIR is 1 and True otherwise.
    ''' </summary>
    Public Sub ControlloConvergenza()

        ConvergenzaRaggiunta = True
        If err1 >= 0.01 Then ConvergenzaRaggiunta = False
        If err2 >= 0.01 Then ConvergenzaRaggiunta = False

        ' err3 counts only when AIR is 1. After CalcolaErrore_PST it holds the CONDENSATORE
        ' ratio's error, and after CalcolaErrore_SPL the ARIA_ARIA one, so which check AIR
        ' switches depends on which error routine ran last.
        If AIR = 1 And err3 >= 0.01 Then ConvergenzaRaggiunta = False


        If err4 >= 0.01 Then ConvergenzaRaggiunta = False

    End Sub

    ''' <summary>
    ''' Errors are distances of each PST ratio from 1, so a ratio of 0.995 gives 0.005 and one of
    ''' 1.02 gives 0.02.
    ''' </summary>
    Public Sub CalcolaErrore_PST()
        err1 = Math.Abs(1 - ARIA_ARIA_e_necess_e_disp)
        err2 = Math.Abs(1 - EVAPORATORE_e_necess_e_disp)
        err3 = Math.Abs(1 - CONDENSATORE_MTDcalc_MTDreale)
        err4 = Math.Abs(1 - COMPRESSORE_Qevap_Resa_calcolata)
    End Sub

    ''' <summary>
    ''' SPL form of the search on Pressione_ingresso_evaporatore_bara, tracking
    ''' EVAPORATORE_KS_necess_KS_disp through Aggiornamento_Calcolo_SPL. It differs from the PST
    ''' routines in where and how tightly it tests convergence.
    ''' </summary>
    Public Sub Converge_SPL_EVAPORATORE(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                                Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)
        '***************  Converge_SPL_EVAPORATORE ********************
        ' variabili in gioco: parametroconfronto ->EVAPORATORE_KS_necess_KS_disp,
        '    ParametroVariabile -> Pressione_ingresso_evaporatore_bara
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Pressione_ingresso_evaporatore_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - EVAPORATORE_KS_necess_KS_disp) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            ' Counts every pass, including the one that exits on the tolerance test.
            nn(0) = nn(0) + 1
            ParametroConfrontoAppoggio = EVAPORATORE_KS_necess_KS_disp
            ParametroVariabileAppoggio = Pressione_ingresso_evaporatore_bara
            ' The tolerance is tested before stepping, on the ratio left by the previous pass, and
            ' is 0.005 rather than 0.01. If the trial step already landed within 0.005, the first
            ' pass exits without moving the input again.
            If Math.Abs(ParametroConfrontoAppoggio - ValoreConvergenza) < 0.005 Then Exit Sub
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Pressione_ingresso_evaporatore_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()

            Call Aggiornamento_Calcolo_SPL()


            ' If the step did not bring the ratio closer, the input is restored and recomputed
            ' before the step reverses and drops to a tenth.
            If Math.Abs(ValoreConvergenza - EVAPORATORE_KS_necess_KS_disp) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Pressione_ingresso_evaporatore_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub
    ''' <summary>
    ''' SPL search on Pressione_mand_compress_bara, tracking CONDENSATORE_MTDreale_MTDcalc. The
    ''' ratio name differs from the one used by ConvergeMTD_calc.
    ''' </summary>
    Public Sub Converge_SPL_MTD_calc(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                            Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)
        '***************  Converge_SPL_MTD_calc ********************
        ' variabili in gioco: parametroconfronto ->CONDENSATORE_MTDreale_MTDcalc,
        '    ParametroVariabile -> Pressione_mand_compress_bara
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Pressione_mand_compress_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - CONDENSATORE_MTDreale_MTDcalc) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            nn(1) = nn(1) + 1
            ParametroConfrontoAppoggio = CONDENSATORE_MTDreale_MTDcalc
            ParametroVariabileAppoggio = Pressione_mand_compress_bara
            ' Exits on the previous pass's ratio, before any new step, when it is within 0.005 of
            ' the target.
            If Math.Abs(ParametroConfrontoAppoggio - ValoreConvergenza) < 0.005 Then Exit Sub
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Pressione_mand_compress_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()

            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs(ValoreConvergenza - CONDENSATORE_MTDreale_MTDcalc) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Pressione_mand_compress_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub
    ''' <summary>
    ''' SPL search on Temperatura_Aria_ingresso_evaporatore_C, tracking ARIA_ARIA_KS_necess_KS_disp.
    ''' Its pass count goes to nn(2).
    ''' </summary>
    Public Sub Converge_SPL_ARIA_ARIA(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                            Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)
        '***************  Converge_SPL_ARIA_ARIA ********************
        ' variabili in gioco: parametroconfronto ->ARIA_ARIA_KS_necess_KS_disp,
        '    ParametroVariabile -> Temperatura_Aria_ingresso_evaporatore_C
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - ARIA_ARIA_KS_necess_KS_disp) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            nn(2) = nn(2) + 1
            ParametroConfrontoAppoggio = ARIA_ARIA_KS_necess_KS_disp
            ParametroVariabileAppoggio = Temperatura_Aria_ingresso_evaporatore_C
            ' Same pre-step 0.005 test as the other SPL routines.
            If Math.Abs(ParametroConfrontoAppoggio - ValoreConvergenza) < 0.005 Then Exit Sub
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()

            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs(ValoreConvergenza - ARIA_ARIA_KS_necess_KS_disp) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            If i = 3000 Then Exit Sub
        End While
    End Sub

    ''' <summary>
    ''' SPL search on Portata_Aria_Nm3_h. It tracks the same COMPRESSORE_Qevap_Resa_calcolata ratio
    ''' as ConvergeCOMPRESSORE, but recomputes through Aggiornamento_Calcolo_SPL.
    ''' </summary>
    Public Sub Converge_SPL_COMPRESSORE(ByVal ParametroConfronto, ByVal ParametroVariabile, ByVal Passo, ByVal PassoFinale, ByVal ValoreConvergenza, Optional ByVal ValoreDiRipartenzaXErrore = 0, _
                               Optional ByVal NumCicli = 1000, Optional ByVal NumCicliMassimo = 1000)
        '***************  Converge_SPL_COMPRESSORE ********************
        ' variabili in gioco: parametroconfronto ->COMPRESSORE_Qevap_Resa_calcolata,
        '    ParametroVariabile -> Portata_Aria_Nm3_h
        Dim ParametroConfrontoAppoggio, ParametroVariabileAppoggio As Double, i As Integer
        i = 0
        ParametroConfrontoAppoggio = ParametroConfronto
        ParametroVariabileAppoggio = ParametroVariabile
        ParametroVariabile = (ParametroVariabile) + (Passo) ' potrebbe essere un valore negativo su maxsim
        ParametroVariabileAppoggio = ParametroVariabile
        Portata_Aria_Nm3_h = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        'Riscrivo nella variabile che sto modificando la somma del suo valore pari ad un passo

        If Math.Abs(ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata) > Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
            Passo = -Passo 'potrebbe essere un valore negativo su maxsim
            ParametroVariabile = ParametroVariabileAppoggio
        End If


        While (Math.Abs(Passo) >= PassoFinale)
            nn(3) = nn(3) + 1
            ParametroConfrontoAppoggio = COMPRESSORE_Qevap_Resa_calcolata
            ParametroVariabileAppoggio = Portata_Aria_Nm3_h
            If Math.Abs(ParametroConfrontoAppoggio - ValoreConvergenza) < 0.005 Then Exit Sub
            ParametroVariabile = (ParametroVariabile) + (Passo)
            Portata_Aria_Nm3_h = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()

            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs(ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata) >= Math.Abs(ValoreConvergenza - ParametroConfrontoAppoggio) Then
                ParametroVariabile = ParametroVariabileAppoggio
                Portata_Aria_Nm3_h = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = (-Passo) / 10
            End If
            i = 1 + i
            ' As in every routine here, the cap counts passes, not recomputes, and leaves the last
            ' tried flow in place.
            If i = 3000 Then Exit Sub
        End While
    End Sub


    ''' <summary>
    ''' Fills err1 to err4 from the SPL ratios as distances from 1, in a slot order different from
    ''' CalcolaErrore_PST: slot 1 is the evaporator and slot 3 is the air-to-air ratio.
    ''' </summary>
    Public Sub CalcolaErrore_SPL()
        err1 = Math.Abs(1 - EVAPORATORE_KS_necess_KS_disp)
        err2 = Math.Abs(1 - CONDENSATORE_MTDreale_MTDcalc)
        err3 = Math.Abs(1 - ARIA_ARIA_KS_necess_KS_disp)
        ' err4 uses the same compressor ratio in both error routines, so its meaning does not
        ' change between PST and SPL.
        err4 = Math.Abs(1 - COMPRESSORE_Qevap_Resa_calcolata)
    End Sub
End Module
