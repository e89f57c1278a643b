' Records candidate dryer selections as rows of a shared results table, keeps the best three, and
' checks the input form for blank fields. A MEMO call appends the current calculation as the next
' row: DF(ITER) goes into DF_fin, and the unit-converted inputs and results go into alfa columns 0
' to 40. A SCALA call drops the row whose DF_fin is lowest among rows 1 to 3, moves the two
' survivors into rows 1 and 2, and jumps back into the MEMO branch to write the current candidate
' into row 3.
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Count of rows written by direct MEMO calls, used as the row index j; SCALA never changes it.
    ''' </summary>
    Private Nalt As Object

    ''' <summary>
    ''' azione selects the branch, ITER indexes DF for the value stored with the row, and indice is
    ''' written to column 36.
    ''' </summary>
    Private Sub auto_select(ByVal azione As Object, ByVal ITER As Object, ByVal indice As Object)

        ' Static scratch buffers keep their contents between calls; SCALA clears rows 1 to 3
        ' before reusing them.
        Static dfFinTemp(4)
        Static alfaTemp(4, 40)

        Dim j As Double

        ''''''''''''''''''''''''''''''''''''''''''ARIA''''''''''''''''''''''''''''''''''''''''''''''''

        'COSTRUZIONE MEMO
        ESSICCATORE_SELEZIONATO = New Essiccatore

        ' Only a direct MEMO call advances the row counter, because the re-entry from SCALA jumps
        ' to the label below. Example: after two MEMO calls Nalt is 2, so the third call writes
        ' row 3.
        If azione = "MEMO" Then

            Nalt = Nalt + 1
            j = Nalt
            DF_fin(j) = DF(ITER)

        End If

MEMO:
        Select Case azione

            Case "MEMO"

                ' The flags are checked in order, so if several equal 1 the last one wins; if none
                ' does, REFRIGERANTE keeps its earlier value.
                If R22 = 1 Then REFRIGERANTE = "R22"
                If R404 = 1 Then REFRIGERANTE = "R404A"
                If R134 = 1 Then REFRIGERANTE = "R134a"
                If R407 = 1 Then REFRIGERANTE = "R407C"

                Dim x, y, cons As Double
                Dim FlowDinamico As Double

                '------------conversione flusso--------------------------------
                If flussoaria = 0 Then
                    ' x is the flow in the unit selected by flussoaria, and codes outside 0 to 4
                    ' leave x at 0. Example: code 1 with Flow 10 gives 10 * 293.15 / 273.15 ≈
                    ' 10.73.
                    x = Flow 'l/m (NI)
                End If

                If flussoaria = 1 Then
                    x = Flow * 293.15 / 273.15 'm^3/min (NI)
                End If

                If flussoaria = 2 Then
                    x = Flow * 293.15 / 16389 'PCM (NI)
                End If

                If flussoaria = 3 Then
                    x = Flow / 1.607 'SCFM (NI)
                End If

                If flussoaria = 4 Then
                    x = Flow / 1.5830967040637491 'SCFM (ICN)
                End If

                '-----------------conversione DP------------------------
                If preseserc = 0 Or preseserc = 1 Or preseserc = 2 Then
                    ' Codes 0 to 2 keep the pressure drops as entered; codes 3 and 4 divide by a
                    ' fixed factor, e.g. Dp 0.2 with code 3 gives about 0.029.
                    y = Dp 'DP condensatore
                    cons = DPAC
                End If

                If preseserc = 3 Then
                    y = Dp / 6.89476 'DP condensatore
                    cons = DPAC / 6.89476
                End If

                If preseserc = 4 Then
                    y = Dp / 0.133322 'DP condensatore
                    cons = DPAC / 0.133322
                End If

                '---------------conversione temperature-------------------
                Dim w1, w3, w4, w5, w6 As Double
                ' Any nonzero code converts Celsius inputs to Fahrenheit, e.g. 20 becomes 20 * 1.8
                ' + 32 = 68.
                If temperaturain = 0 Then
                    w1 = T_Ingr_Evap
                    w3 = T_Uscita_Dryer
                    w4 = TAC
                    w5 = T_Ambiente
                    w6 = TUSAC
                Else
                    w1 = T_Ingr_Evap * 1.8 + 32
                    w3 = T_Uscita_Dryer * 1.8 + 32
                    w4 = TAC * 1.8 + 32
                    w5 = T_Ambiente * 1.8 + 32
                    w6 = TUSAC * 1.8 + 32
                End If

                ' Scales the pressure drop by the ratio of requested to converted flow raised to
                ' Dp_exp for the PGN range and 1.8 otherwise. Example: FlowRichiesto 1200, x 1000
                ' and y 0.2 give 1.2^1.8 * 0.2 ≈ 0.278.
                If GammaDryer = "PGN" Then
                    FlowDinamico = ((FlowRichiesto / x) ^ Dp_exp) * y
                Else
                    FlowDinamico = ((FlowRichiesto / x) ^ 1.8) * y
                End If

                ' Runs before the row is filled, so column 40 reads UmRelOut after this call; the
                ' pressure passed is PRSC less a hundredth of Dp.
                UmRelatOut(T_Uscita_Dryer, PRSC - Dp / 100, UUE, H)

                alfa(j, 0) = Modello
                alfa(j, 1) = x
                alfa(j, 2) = PRS
                alfa(j, 3) = TING
                alfa(j, 4) = w1 'T_in
                alfa(j, 5) = DWP
                alfa(j, 6) = w3 'TDRY
                alfa(j, 7) = y 'DP
                alfa(j, 8) = RAFF

                ' AIR 0 stores TAC in column 9 and AIR 1 stores the ambient temperature; other
                ' values leave column 9 as it was.
                If AIR = 0 Then
                    alfa(j, 9) = w4 'TAC
                End If

                If AIR = 1 Then
                    alfa(j, 9) = w5 'T_amb
                End If

                alfa(j, 10) = Pass / 860 'PO
                alfa(j, 11) = UMREL

                alfa(j, 12) = UID
                alfa(j, 13) = UUE
                alfa(j, 14) = TOTCOND

                ' Columns 15 to 17 are filled only for AIR 0 and are zeroed otherwise.
                If AIR = 0 Then
                    alfa(j, 15) = WH2O / 1000 ' 1004
                    alfa(j, 16) = cons '1005
                    alfa(j, 17) = TC '1006
                Else
                    alfa(j, 15) = 0
                    alfa(j, 16) = 0
                    alfa(j, 17) = 0
                End If

                alfa(j, 18) = PASP

                alfa(j, 19) = T_Asp_Compr_Aria
                alfa(j, 20) = Ff '1010
                alfa(j, 21) = w4 '1011
                alfa(j, 22) = REFRIGERANTE
                alfa(j, 23) = ALIMENTAZIONE
                alfa(j, 24) = PESO
                alfa(j, 25) = ALTEZZA
                alfa(j, 26) = LARGHEZZA
                alfa(j, 27) = PROFONDITA
                alfa(j, 28) = AIRCON
                alfa(j, 29) = WATCON
                alfa(j, 30) = (QAA / 860) '1022
                alfa(j, 31) = (QEV / 860) '1023
                alfa(j, 32) = UASP
                alfa(j, 33) = GammaDryer

                ' Column 34 is the sum of the quantities behind columns 31 and 10, each divided by
                ' 860.
                alfa(j, 34) = ((QEV + Pass) / 860)

                alfa(j, 35) = w6

                alfa(j, 36) = indice 'RIF

                ' Both outcomes store the same pair, so columns 37 and 38 hold the requested flow
                ' and FlowDinamico.
                If Math.Round(x, 1) >= FlowRichiesto Then
                    alfa(j, 37) = FlowRichiesto
                    alfa(j, 38) = FlowDinamico

                Else
                    alfa(j, 37) = FlowRichiesto
                    alfa(j, 38) = FlowDinamico
                End If

                alfa(j, 39) = HERTZ50
                alfa(j, 40) = UmRelOut

            Case "SCALA"

                Dim MINDF, DFdelmin, m, k2, m2 As Integer
                Dim indiceMin As Object

                ' 1000 is the starting ceiling, so only a DF_fin value below it can become the
                ' minimum.
                MINDF = 1000
                DFdelmin = 0
                For m = 1 To 3

                    dfFinTemp(m) = 0

                    For k2 = 0 To 40

                        alfaTemp(m, k2) = 0

                    Next

                Next

                ' Finds the row with the lowest DF_fin; because the test is strict, the first of
                ' several tied rows is chosen.
                For m = 1 To 3

                    If DF_fin(m) < MINDF Then

                        MINDF = DF_fin(m)
                        indiceMin = m

                    End If
                Next

                'get the next minimum value

                For j = 1 To 3

                    ' The two remaining rows are packed in order into temp slots 1 and 2. Example:
                    ' DF_fin values 5, 2 and 8 drop row 2 and keep rows 1 and 3 as slots 1 and 2.
                    If j <> indiceMin Then

                        DFdelmin = DFdelmin + 1

                        dfFinTemp(DFdelmin) = DF_fin(j)


                        For m2 = 0 To 40

                            alfaTemp(DFdelmin, m2) = alfa(j, m2)

                        Next

                    End If

                Next

                ' Copies the survivors back into rows 1 and 2, which frees row 3.
                For m = 1 To 2

                    DF_fin(m) = dfFinTemp(m)


                    For k2 = 0 To 40

                        alfa(m, k2) = alfaTemp(m, k2)

                    Next

                Next

                ' Row 3 takes the current candidate: j is forced to 3 and control re-enters the
                ' MEMO branch without changing Nalt.
                DF_fin(3) = DF(ITER)

                j = 3
                azione = "MEMO"
                GoTo MEMO
        End Select

    End Sub
    ''' <summary>
    ''' Returns True when any of the ten input boxes has empty text, and False only when all of them
    ''' are filled.
    ''' </summary>
    Public Function CampiVuoti() As Boolean
        CampiVuoti = False
        If txtAirFlow.Text = "" Or txtAirWorkPressure.Text = "" Or _
            txtCoeffSporCond.Text = "" Or txtDewPoint.Text = "" Or _
            txtPressAsp.Text = "" Or txtTempAirAcqRaffCond.Text = "" Or _
            txtTempAirIngEssic.Text = "" Or txtTempAsp.Text = "" Or _
            txtTempCond.Text = "" Or txtUMREL.Text = "" Then
            CampiVuoti = True
        End If
    End Function

End Class
