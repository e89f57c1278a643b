Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

#Region "Eventi Form"

    ''' <summary>
    ''' Lancia il Calcolo (manuale/automatico) delle prestazioni e crea una tabella x il Write file Excel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BbtnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click

        DisabilitaSceltaUnitàMisure()

        RichTextBox1.Text = ""

        ' Cleared on every click so the four values printed after a manual run come from this run
        ' only.
        nn(0) = 0
        nn(1) = 0
        nn(2) = 0
        nn(3) = 0

        'se si effettua scelta manuale ma senza selezioare modello allora segnala errore
        If cmbModel.SelectedIndex < 0 And automatico = 0 Then

            ' This Italian text stays when language matches none of the cases below.
            Dim Msg As String = "Selezionare un modello."
            '+++++++++++++++++ TRADUCIAMO ++++++++++++++++++++++++
            Select Case Variabili_Pubbliche.language
                Case "D" 'german
                    Msg = "bitte wähle ein Modell."
                Case "UK" 'english
                    Msg = "Please, select a model."
                Case "E" 'spanish
                    Msg = "Por favor, seleccionar modelo."
                Case "F" 'french
                    Msg = "Merci de sélectionner un modèle."
            End Select

            MessageBox.Show(Msg, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        ' Needs an item selected in cmbTempAirIngEssic; with none, SelectedItem is Nothing and
        ' ToString throws.
        TemperaturaScelta = Me.cmbTempAirIngEssic.SelectedItem.ToString

        If Me.optManuale.Checked Then

            ' Reset before the calculation so the check below reads only this run's result.
            ConvergenzaRaggiunta = False
            ' MEMO sets it again only for a dryer rated in this run (input accepted, SPL/PST converged).
            ESSICCATORE_SELEZIONATO = Nothing
            SceltaManuale()
            Me.RichTextBox1.Text = nn(0) & vbCrLf
            Me.RichTextBox1.Text = Me.RichTextBox1.Text & nn(1) & vbCrLf
            Me.RichTextBox1.Text = Me.RichTextBox1.Text & nn(2) & vbCrLf
            Me.RichTextBox1.Text = Me.RichTextBox1.Text & nn(3) & vbCrLf
            ' Only for PST and SPL does a failed convergence stop here, before output and the tab
            ' switch; other ranges go on to output even when ConvergenzaRaggiunta is still False.
            If ConvergenzaRaggiunta = False And (optPST.Checked = True Or optSPL.Checked = True) Then Exit Sub
            If ESSICCATORE_SELEZIONATO Is Nothing Then Exit Sub


            ' The output sheet is built only while the grid has at most two columns, so later
            ' manual runs reuse the existing sheet; the automatic branch always rebuilds it.
            If Me.dataResult.ColumnCount <= 2 Then CreaSchedaOutput(False)
            'genera file Excel/Word con risultati prestazioni
            GeneraOutput()

        Else

            SceltaAutomatica()
            ' An empty automatic selection shows message 46 and stops before any output is
            ' created.
            If MyListOfDryerGen.Count = 0 Then
                MessageBox.Show(MsgError(46), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            CreaSchedaOutput(True)
            'genera file Excel/Word con risultati prestazioni
            GeneraOutputAutomatico()

        End If

        'passiamo alla tab successiva dove vengono riportate le prestazioni
        SSTab1.SelectedTab = SSTab1.TabPages(1)

        'visualizza menu stampa e calcolo CO2
        If RIFERIMENTO = "ACCOUNT MANAGER" Then

            tsbWordExport.Visible = True
        Else
            tsbWordExport.Visible = False

        End If

        pnlComandi.Visible = True

        Me.Text = programma & " - " & _results

    End Sub

#End Region

#Region "Calcolo Prestazioni"

    ''' <summary>
    ''' Calcolo Prestazioni in funzione di PST
    ''' se il calcolo per raggiungere la PST richiede più tempo del dovuto allora esce
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SceltaManuale()

        ' Come CampiVuoti in SceltaAutomatica, ma la portata puo' restare vuota (vale 0): un campo vuoto
        ' fermerebbe CDbl in MemorizzaMaskEdBox, per cui il calcolo non parte e compare la nota Label1.
        If {txtAirWorkPressure, txtTempAirIngEssic, txtDewPoint, txtPressAsp, txtTempAsp, txtUMREL, txtTempCond, txtCoeffSporCond, txtTempAirAcqRaffCond}.Any(Function(c) c.Text = "") Then Label1.Visible = True : Exit Sub

        MemorizzaMaskEdBox()

        Call RecuperaMessaggiDiErrore()

        ' A GammaDryer value matching no case runs no calculation and leaves ConvergenzaRaggiunta
        ' False.
        Select Case GammaDryer

            Case "SPL"
                '-- CHIAREZZA -- CLEARNESS (SUPERACCIAIO)
                SPL(indice)

            Case "NGB"
                '-- CONDOR PLUS -- DELUXE -- CONDOR
                NGB(indice)

            Case "PST"
                '-- POMERIO
                PST(indice)

            Case "PSH"
                '-- POMERIO-HT
                PSH(indice)

            Case "ZENMEREX"
                '-- BRENTA e CORSICA 
                ZENMEREX(indice)

        End Select


    End Sub


    ''' <summary>
    ''' Memorizza la mask Edit Text Box (inserimento manuale valori input) 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MemorizzaMaskEdBox()

        ' CDbl throws on empty or non-numeric text, so every field here must hold a number.
        PRS = CDbl(Me.txtAirWorkPressure.Text)
        TING = CDbl(Me.txtTempAirIngEssic.Text)
        DWP = CDbl(Me.txtDewPoint.Text)
        T_Asp_Compr_Aria = CDbl(Me.txtTempAsp.Text)
        UMREL = CDbl(Me.txtUMREL.Text)
        PASP = CDbl(Me.txtPressAsp.Text)

        ' Both start at zero so that, when AIR is not 0, no fouling value is left over from an
        ' earlier run.
        Ff = 0
        FFC = 0


        If AIR = 0 Then
            Ff = CDbl(Me.txtCoeffSporCond.Text)
            TC = CDbl(Me.txtTempCond.Text)
            TAC = CDbl(Me.txtTempAirAcqRaffCond.Text)
        End If

        If AIR = 1 Then
            T_Ambiente = Me.txtTempAirAcqRaffCond.Text
        End If

        ' Dots become the culture's decimal mark, e.g. "12.5" becomes "12,5" in Italian, and the
        ' changed text is written back to the box.
        Me.txtAirFlow.Text = Me.txtAirFlow.Text.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' An empty flow field is taken as "0".
        FlowRichiesto = IIf(Me.txtAirFlow.Text = "", "0", Me.txtAirFlow.Text)


    End Sub


#End Region


End Class
