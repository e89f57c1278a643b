Imports System.Data.OleDb
Public Class EnergySaving

    ''' <summary>
    ''' The worker thread cannot set txtRisparmio itself. Both calculations hand the result to
    ''' AddText through this delegate with Me.Invoke, which runs it on the UI thread and waits for
    ''' it. Int rounds down, so 123.9 shows as 123.
    ''' </summary>
    Private MethodDelegateAddText As DelegateAddText = New DelegateAddText(AddressOf AddText)

    ''' <summary>
    ''' Order matters here. LoadUserProfile must run before the radio buttons are set, because
    ''' ListaUSA and RigaCittàSelezionata come from it. Checking a radio button fills the city list,
    ''' and only after that can the saved city index be selected. That index counts the placeholder
    ''' as 0 and must lie within the loaded list.
    ''' </summary>
    Private Sub EnergySaving_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Traduzione della form
        TraduciForm()

        ' titolo della form
        Me.Text = programma & " - " & "Energy Saving"
        ' Hidden until btnCalculate starts the worker.
        ProgressIndicator1.Visible = False

        'diamo un valore predefinito
        If temperaturain = 0 Then
            ' temperaturain 0 means Celsius; any other value means Fahrenheit.
            TextBox10.Text = "°C"
        Else
            TextBox10.Text = "°F"
        End If

        ' preseserc, memorizziamo le pressioni predefinite come kPa
        'riporta il valore alle unità di misura originali
        If (preseserc = 0) Then TextBox5.Text = "barg"
        ' Values of preseserc outside 0 to 4 leave TextBox5 empty.
        If (preseserc = 1) Then TextBox5.Text = "ate"
        If (preseserc = 2) Then TextBox5.Text = "kPag"
        If (preseserc = 3) Then TextBox5.Text = "psig"
        If (preseserc = 4) Then TextBox5.Text = "mmHg"
        ' puntorugiada
        If puntorugiada = 0 Then TextBox8.Text = "°C" Else TextBox8.Text = "°F"
        ' assegna l'unità di misura della portata
        TextBox3.Text = umpor


        ' visualizzazione dei dati del modello nell'intestazione
        txtModelDryer.Text = ESModel(0)
        ' ESModel indexes 3 to 6 hold flow, pressure, dew point and inlet temperature. Index 0 is
        ' the model name tested for "SPE".
        txtMaxAirFlow.Text = ESModel(3)
        txtWorkingPressure.Text = ESModel(4)
        txtDewPoint.Text = ESModel(5)
        txtTempInDryer.Text = ESModel(6)

        ' Stays disabled until a calculation has been started.
        btnCompare.Enabled = False      ' disabilita il tasto Compare


        '*** elaborazione del risparmio energetico
        SceltePercentualiUtilizzo = False


        'istruzioni destinate a caricare le impostazioni salvate dall'utente
        LoadUserProfile()


        'cambiamento setting nazioni
        If Strings.Right(BRAND, 2) = "US" Then
            ' A brand ending in "US" forces the US city list whatever the profile says.
            ListaUSA = True
        End If

        ' Checking a radio button raises its CheckedChanged, which reloads cmbCountry.
        If ListaUSA = True Then
            optUS.Checked = True
        Else
            optWorld.Checked = True
        End If

        'Unita monetarie
        cbUMMonetarie.Items.Clear()
        ' Item order matters: index 0 is euro and index 1 is dollar. The first character of the
        ' item becomes the currency symbol.
        cbUMMonetarie.Items.Add("€/kWh")
        cbUMMonetarie.Items.Add("$/kWh")
        ' impostazione di default
        If Strings.Right(BRAND, 2) = "US" Then
            cbUMMonetarie.SelectedIndex = 1
        Else
            cbUMMonetarie.SelectedIndex = 0
        End If


        'periodi di operatività dell'impianto                        ' Inverno,primavera,estate,autunno
        cmbCountry.SelectedIndex = RigaCittàSelezionata
        ' These lines only ever tick boxes; they never clear them.
        If PeriodiFunzionamento(0) = True Then chkStagioneInver.Checked = True
        If PeriodiFunzionamento(1) = True Then chkStagionePrimav.Checked = True
        If PeriodiFunzionamento(2) = True Then chkStagioneEstiva.Checked = True
        If PeriodiFunzionamento(3) = True Then chkStagioneAutun.Checked = True

        ' giorni lavorativi stagionali
        txtGiorniInverno.Text = GiorniLavoroStagionali(0)
        txtGiorniPrimavera.Text = GiorniLavoroStagionali(1)
        txtGiorniEstate.Text = GiorniLavoroStagionali(2)
        txtGiorniAutunno.Text = GiorniLavoroStagionali(3)
        '***
        'dati economici
        txtCostoEnergia.Text = CostoEnergia * 100 / 100
        Label1.Text = Strings.Left(cbUMMonetarie.SelectedItem, 1).ToString ' visualizza solo il primo carattere
        SimboloMoneta = Label1.Text

    End Sub
    ''' <summary>
    ''' Fires both for the button being checked and for the one being unchecked; only the checked
    ''' state loads. The placeholder at index 0 shifts every city by one. Selecting it raises
    ''' cmbCountry_SelectedIndexChanged, whose lookup finds no row. A database error is swallowed,
    ''' and if it occurs before the list is cleared, the old list stays.
    ''' </summary>
    Private Sub optWorld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWorld.CheckedChanged
        Dim SQLstring As String


        ' General settings
        If optWorld.Checked = True Then
            Try
                Dim conn As New OleDbConnection
                conn.ConnectionString = My.Settings.Temperature97ConnectionString
                'Apre la connessione
                conn.Open()
                '' crea una tabella
                Dim dataTable As New DataTable
                'query per estrarre le citta una sola volta dal DataBase
                SQLstring = "SELECT DISTINCT City FROM TemperatureMedie "
                Dim dataAdapter As New OleDbDataAdapter(SQLstring, conn)

                'crea la tabella con il risultato della query
                dataAdapter.Fill(dataTable)
                'chiude la connessione
                conn.Close()

                'svuota il campo combobox
                cmbCountry.Items.Clear()
                cmbCountry.Items.Add(" - nessuno - ")
                cmbCountry.SelectedIndex = 0
                For i = 0 To dataTable.Rows.Count - 1
                    cmbCountry.Items.Add(dataTable.Rows.Item(i).Item(0).ToString) ' e scorre quindi 

                Next

            Catch ex As Exception
            End Try
        End If
        'end general setting
    End Sub
    ''' <summary>
    ''' Order matters here. AggiornaSettaggi copies the form into the shared variables the worker
    ''' reads, so it must run before RunWorkerAsync. RunWorkerAsync needs an idle worker, so a click
    ''' while a calculation is still running is ignored.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        If BackgroundWorker1.IsBusy Then Exit Sub
        Dim Flag As Boolean
        ' chiamata a funzione di controllo sui campi immessi
        Flag = ControlloDegliInput()
        If (Flag = False) Then  ' esce se qualche campo è vuoto
            Exit Sub
        End If

        ' Faccio il salvataggio dei dati 
        Try
            AggiornaSettaggi()
        Catch ex As Exception
            ' a blank or non-numeric day count or temperature
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' visualizza il motifica di attendere
        ProgressIndicator1.Visible = True
        ProgressIndicator1.Start()

        'fa partire il BackGroundWorker che esegue il calcolo del risparmio energetico
        BackgroundWorker1.RunWorkerAsync()

        ' Compare is enabled as soon as the run starts, not when it finishes.
        btnCompare.Enabled = True 'abilita il bottone COMPARE 


    End Sub
    ''' <summary>
    ''' Only the energy cost is checked. Zero, a negative value, blank or non-numeric text marks the
    ''' field and returns False.
    ''' </summary>
    Function ControlloDegliInput() As Boolean
        Dim Flag As Boolean = True
        If Not IsNumeric(txtCostoEnergia.Text) OrElse CDbl(txtCostoEnergia.Text) <= 0 Then
            txtCostoEnergia.BackColor = Color.FromArgb(255, 221, 221)
            Label6.Visible = True
            Label8.Visible = True
            Flag = False
        End If
        Return Flag
    End Function
    ''' <summary>
    ''' Copies the form state into shared variables. Indexes 0 to 3 are winter, spring, summer and
    ''' autumn. These match quarters 1 to 4 on screen and January–March to October–December in the
    ''' report.
    ''' </summary>
    Private Sub AggiornaSettaggi()

        'Periodi di funzionamento
        If chkStagioneInver.Checked = True Then
            PeriodiFunzionamento(0) = True  ' winter
        Else
            PeriodiFunzionamento(0) = False
        End If
        If chkStagionePrimav.Checked = True Then
            PeriodiFunzionamento(1) = True ' spring
        Else
            PeriodiFunzionamento(1) = False
        End If
        If chkStagioneEstiva.Checked = True Then
            PeriodiFunzionamento(2) = True ' summer
        Else
            PeriodiFunzionamento(2) = False
        End If
        If chkStagioneAutun.Checked = True Then
            PeriodiFunzionamento(3) = True ' autumn
        Else
            PeriodiFunzionamento(3) = False
        End If

        'temperatura las e medie stagionali
        TemperaturaAmbienteMedia(0) = txtAverageAmbientTemperatureInvernale.Text   ' inverno
        TemperaturaAmbienteMedia(1) = txtAverageAmbientTemperaturePrimavera.Text   ' primavera
        TemperaturaAmbienteMedia(2) = txtAverageAmbientTemperatureEstiva.Text      ' estate
        TemperaturaAmbienteMedia(3) = txtAverageAmbientTemperatureAutunnale.Text   ' autunno
        'giorni lavorativi stagionali e località scelta
        GiorniLavoroStagionali(0) = txtGiorniInverno.Text
        GiorniLavoroStagionali(1) = txtGiorniPrimavera.Text
        GiorniLavoroStagionali(2) = txtGiorniEstate.Text
        GiorniLavoroStagionali(3) = txtGiorniAutunno.Text
        RigaCittàSelezionata = cmbCountry.SelectedIndex

        'costi
        Moneta = cbUMMonetarie.SelectedItem.ToString
        CostoEnergia = txtCostoEnergia.Text

    End Sub
    ''' <summary>
    ''' Classic (non-SPE) saving. It runs on the worker thread and reads only shared variables,
    ''' never the controls. The seasonal figures of unchecked seasons are not reset, so they keep
    ''' the previous run's values; the report prints only checked seasons.
    ''' </summary>
    Private Sub CalcoloRisparmioEnergetico()

        ' Inizializzazioni
        CostoMassimoAnnuale = 0
        RisparmioAnnuale = 0
        OreAnno = 0

        '*************************
        '     CALCOLI SPD 
        '*************************

        ' invernale
        If PeriodiFunzionamento(0) = True Then   ' controllo se stagione è selezionata nei periodi di funzionamento
            ' Each season sets the shared temperature variables before calling CALCOLA_PST, so the
            ' call sees that season's values.
            T_Ambiente = TemperaturaAmbienteMedia(0)  ' asseggno la temperatura media trimestrale da PRIMAry a PST come  T ambiente            
            ' A seasonal average of 8 is used as 15, which gives a dryer inlet of 25.
            If T_Ambiente < 15 Then T_Ambiente = 15 'controllo se è minore di 15 e lo setto a 15 
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10

            '---
            UMREL = 100
            ' Pass is zeroed before the call and read right after it as this season's result.
            Pass = 0
            CALCOLA_PST(IndiceModello, 3, 0, 0, 0)
            ' Pass 1720 gives 2.
            P_max_invernale_H = Pass / 860  ' calcolo della potenza massima giornaliera invernale in kw/h 
            '---            
            Dim SumPercentualiUso As Integer   ' Compressori in servizio invernale/8 Ore
            ' Integer sum of the season's usage row. Multiplied by the working days it gives the
            ' season's hours.
            For i = 0 To 10
                SumPercentualiUso = SumPercentualiUso + PercentualiUtilizzo(0, i)
            Next
            Dim PmaxInvernaleEquivalente As Object
            Dim prodInverno As Object              ' variabile di appoggio per calcolo
            Dim PercentINV, SommaRisparmio, P As Double
            PmaxInvernaleEquivalente = P_max_invernale_H * SumPercentualiUso * CostoEnergia
            PercentINV = 0
            SommaRisparmio = 0
            P = 0
            ' Row i of the usage table stands for i × 10 percent flow, so the 11 entries cover 0%
            ' to 100% in steps of ten.
            For i = 0 To 10
                If PercentualiUtilizzo(0, i) > 0 Then
                    PercentINV = CDbl(PercentualiUtilizzo(0, i))
                    Dim K As Integer = i * 10
                    prodInverno = P_max_invernale_H * P_equivalente_Perc_PST(IndiceModello, K) / 100
                    ' The saving per load step is the power not drawn, times that step's usage,
                    ' times the price. Example: P_max 2, step 50% (76.46%), usage 4 and price 0.2
                    ' give (2 − 1.529) × 4 × 0.2 ≈ 0.38 per day.
                    P = (P_max_invernale_H - prodInverno) * PercentINV * CostoEnergia
                    ' A step can never add a negative saving to the season.
                    If P < 0 Then
                        P = 0
                    End If
                    SommaRisparmio = SommaRisparmio + P
                End If
            Next

            '--- Calcolo delle ore invernali
            TotaleOreInvernali = GiorniLavoroStagionali(0) * SumPercentualiUso

            ' The maximum cost assumes full power for every usage unit: P_max × usage sum × price
            ' × days.
            CostoMassimoInvernale = PmaxInvernaleEquivalente * (GiorniLavoroStagionali(0))  ' giorni invernali
            RisparmioInvernale = SommaRisparmio * GiorniLavoroStagionali(0)
            CostoEffettivoInvernale = CostoMassimoInvernale - RisparmioInvernale
            ' The effective cost is the maximum minus the saving, so this equals P_max minus the
            ' daily saving per usage unit at the given price. With zero working days or an
            ' all-zero usage row the divisor is zero.
            PotenzaEquivalenteInvernale = CostoEffettivoInvernale / ((GiorniLavoroStagionali(0)) * SumPercentualiUso * (CostoEnergia))
            ' Fraction of the maximum power actually paid for; 1 means no saving at all.
            CoefficienteDiRiduzioneInvernale = PotenzaEquivalenteInvernale / P_max_invernale_H
            ' This assigns rather than adds. It matches a running total only because both totals
            ' were zeroed at the top, so this block must stay the first season.
            RisparmioAnnuale = RisparmioInvernale
            CostoMassimoAnnuale = CostoMassimoInvernale
            OreAnno = OreAnno + (SumPercentualiUso * (GiorniLavoroStagionali(0)))  ' il ProgressBar sara diviso per le ore di funzionamento annuali

        End If
        ' primaverile
        If PeriodiFunzionamento(1) = True Then
            T_Ambiente = TemperaturaAmbienteMedia(1)
            If T_Ambiente < 15 Then T_Ambiente = 15 'controllo se è minore di 15 e lo setto a 15 per la stagione primaverile
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10

            '---
            UMREL = 100
            Pass = 0
            CALCOLA_PST(IndiceModello, 3, 0, 0, 0)
            P_max_primaverile_H = Pass / 860 ' calcolo della potenza massima giornaliera per la primavera 
            '---

            Dim SumPercentualiUsoPrimavera As Integer   ' Compressori in servizio primaverile/8 Ore
            For i = 0 To 10
                SumPercentualiUsoPrimavera = SumPercentualiUsoPrimavera + PercentualiUtilizzo(1, i)
            Next
            Dim PmaxPrimaverileEquivalente As Object
            Dim prodPrimaverile As Object              ' variabile di appoggio per calcolo
            Dim PercentPRI, SommaRisparmio, P As Double
            PmaxPrimaverileEquivalente = P_max_primaverile_H * SumPercentualiUsoPrimavera * CostoEnergia
            PercentPRI = 0
            SommaRisparmio = 0
            P = 0
            For i = 0 To 10
                If PercentualiUtilizzo(1, i) > 0 Then
                    PercentPRI = CDbl(PercentualiUtilizzo(1, i))
                    Dim K As Integer = i * 10
                    prodPrimaverile = P_max_primaverile_H * P_equivalente_Perc_PST(IndiceModello, K) / 100
                    P = (P_max_primaverile_H - prodPrimaverile) * PercentPRI * (CostoEnergia)
                    If P < 0 Then
                        P = 0
                    End If
                    SommaRisparmio = SommaRisparmio + P
                End If
            Next


            '--- Calcolo delle ore primaverili
            TotaleOrePrimaverili = GiorniLavoroStagionali(1) * SumPercentualiUsoPrimavera

            CostoMassimoPrimaverile = PmaxPrimaverileEquivalente * (GiorniLavoroStagionali(1))
            RisparmioPrimaverile = SommaRisparmio * (GiorniLavoroStagionali(1))
            CostoEffettivoPrimaverile = CostoMassimoPrimaverile - RisparmioPrimaverile
            PotenzaEquivalentePrimaverile = CostoEffettivoPrimaverile / ((GiorniLavoroStagionali(1)) * SumPercentualiUsoPrimavera * (CostoEnergia))
            CoefficienteDiRiduzionePrimaverile = PotenzaEquivalentePrimaverile / P_max_primaverile_H
            RisparmioAnnuale = RisparmioAnnuale + RisparmioPrimaverile
            CostoMassimoAnnuale = CostoMassimoAnnuale + CostoMassimoPrimaverile
            OreAnno = OreAnno + SumPercentualiUsoPrimavera * (GiorniLavoroStagionali(1))  ' il ProgressBar sara diviso per le ore di funzionamento annuali
        End If

        ' estivo
        If PeriodiFunzionamento(2) = True Then
            T_Ambiente = TemperaturaAmbienteMedia(2)
            If T_Ambiente < 15 Then T_Ambiente = 15 'controllo se è minore di 15 e lo setto a 15 per la stagione estive
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10

            '---
            UMREL = 100
            Pass = 0
            CALCOLA_PST(IndiceModello, 3, 0, 0, 0)
            P_max_estiva_H = Pass / 860
            '---

            Dim SumPercentualiUsoEstive As Integer   ' Compressori in servizio estivo/8 Ore
            For i = 0 To 10
                SumPercentualiUsoEstive = SumPercentualiUsoEstive + PercentualiUtilizzo(2, i)
            Next
            Dim PmaxEstivaEquivalente As Object
            Dim prodEstivo As Object              ' variabile di appoggio per calcolo
            Dim PercentEST, SommaRisparmio, P As Double
            PmaxEstivaEquivalente = P_max_estiva_H * SumPercentualiUsoEstive * CostoEnergia
            PercentEST = 0
            SommaRisparmio = 0
            P = 0
            For i = 0 To 10
                If PercentualiUtilizzo(2, i) > 0 Then
                    PercentEST = CDbl(PercentualiUtilizzo(2, i))
                    Dim K As Integer = i * 10
                    prodEstivo = P_max_estiva_H * P_equivalente_Perc_PST(IndiceModello, K) / 100
                    P = (P_max_estiva_H - prodEstivo) * PercentEST * CostoEnergia
                    If P < 0 Then
                        P = 0
                    End If
                    SommaRisparmio = SommaRisparmio + P
                End If
            Next

            '--- Calcolo delle ore estive
            TotaleOreEstive = GiorniLavoroStagionali(2) * SumPercentualiUsoEstive

            CostoMassimoEstivo = PmaxEstivaEquivalente * (GiorniLavoroStagionali(2))
            RisparmioEstivo = SommaRisparmio * GiorniLavoroStagionali(2)
            CostoEffettivoEstivo = CostoMassimoEstivo - RisparmioEstivo
            PotenzaEquivalenteEstiva = CostoEffettivoEstivo / ((GiorniLavoroStagionali(2)) * SumPercentualiUsoEstive * (CostoEnergia))
            CoefficienteDiRiduzioneEstivo = PotenzaEquivalenteEstiva / P_max_estiva_H
            RisparmioAnnuale = RisparmioAnnuale + RisparmioEstivo
            CostoMassimoAnnuale = CostoMassimoAnnuale + CostoMassimoEstivo
            OreAnno = OreAnno + SumPercentualiUsoEstive * (GiorniLavoroStagionali(2))  ' il ProgressBar sara diviso per le ore di funzionamento annuali


        End If

        ' Autunnale
        If PeriodiFunzionamento(3) = True Then
            T_Ambiente = TemperaturaAmbienteMedia(3)
            If T_Ambiente < 15 Then T_Ambiente = 15 'controllo se è minore di 15 e lo setto a 15 per la stagione autunnale
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10

            '---
            UMREL = 100
            Pass = 0
            CALCOLA_PST(IndiceModello, 3, 0, 0, 0)
            P_max_autunnale_H = Pass / 860
            '---

            Dim SumPercentualiUsoAutunnale As Integer   ' Compressori in servizio autunnale/8 Ore
            For i = 0 To 10
                SumPercentualiUsoAutunnale = SumPercentualiUsoAutunnale + PercentualiUtilizzo(3, i)
            Next
            Dim PmaxAutunnaleEquivalente As Object
            Dim ProdAutunnale As Object              ' variabile di appoggio per calcolo
            Dim PercentAUT, SommaRisparmio, P As Double
            PmaxAutunnaleEquivalente = P_max_autunnale_H * SumPercentualiUsoAutunnale * CostoEnergia
            PercentAUT = 0
            SommaRisparmio = 0
            P = 0
            For i = 0 To 10
                If PercentualiUtilizzo(3, i) > 0 Then
                    PercentAUT = CDbl(PercentualiUtilizzo(3, i))
                    Dim K As Integer = i * 10
                    ProdAutunnale = P_max_autunnale_H * P_equivalente_Perc_PST(IndiceModello, K) / 100
                    P = (P_max_autunnale_H - ProdAutunnale) * PercentAUT * CostoEnergia
                    If P < 0 Then
                        P = 0
                    End If
                    SommaRisparmio = SommaRisparmio + P
                End If
            Next

            '--- Calcolo delle ore su base impianto
            TotaleOreAutunnali = GiorniLavoroStagionali(3) * SumPercentualiUsoAutunnale


            CostoMassimoAutunnale = PmaxAutunnaleEquivalente * (GiorniLavoroStagionali(3))
            RisparmioAutunnale = SommaRisparmio * GiorniLavoroStagionali(3)
            CostoEffettivoAutunnale = CostoMassimoAutunnale - RisparmioAutunnale
            PotenzaEquivalenteAutunnale = CostoEffettivoAutunnale / ((GiorniLavoroStagionali(3)) * SumPercentualiUsoAutunnale * (CostoEnergia))
            CoefficienteDiRiduzioneAutunnale = PotenzaEquivalenteAutunnale / P_max_autunnale_H
            RisparmioAnnuale = RisparmioAnnuale + RisparmioAutunnale
            CostoMassimoAnnuale = CostoMassimoAnnuale + CostoMassimoAutunnale
            OreAnno = OreAnno + (SumPercentualiUsoAutunnale * (GiorniLavoroStagionali(3)))  ' il ProgressBar sara diviso per le ore di funzionamento annuali

        End If
        '--- rieovoca funzione in delegate per Aggiornare il campo con il contenuto della variabile RisparmioAnnuale
        Me.Invoke(MethodDelegateAddText, New Object() {Int(RisparmioAnnuale).ToString})

    End Sub
    ''' <summary>
    ''' Saving for models whose name starts with "SPE". Like the classic path, it runs on the worker
    ''' thread and reads only shared variables; its message is shown on the form's thread. It
    ''' overwrites all four seasonal savings, and unchecked seasons get 0.
    ''' </summary>
    Private Sub CalcolaRisparmioEnergeticoSPE()
        '***********************
        '   CALCOLI SPI SPE

        Dim MaxTempAmbien As Double = 50
        Dim MinTempAmbien As Double = 5
        Dim Msg As String = ""
        Dim control As Boolean = True

        '---Controllo per i valori estremi delle temperature medie 
        For i = 0 To 3
            ' All four seasons are tested, checked or not. The first one above 50 °C shows an
            ' error and ends the calculation, so txtRisparmio keeps its previous value.
            If (TemperaturaAmbienteMedia(i) > MaxTempAmbien) Then
                If (temp_raffr = 0) Then
                    Msg = FormatNumber(MaxTempAmbien, 1) & "°C "
                End If
                If (temp_raffr = 1) Then
                    ' In Fahrenheit the limit is shown as 50 × 1.8 + 32 = 122.0.
                    Msg = FormatNumber(MaxTempAmbien * 1.8 + 32, 1) & "°F "
                End If
                Me.Invoke(New MethodInvoker(Sub() MessageBox.Show(MsgError(26) & " " & Msg & vbCr & " " & MsgError(12) & " " & DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)))
                control = False 'se la temperatura è maggiore il calcolo non viene eseguito
            End If

            ' Averages below 5 are raised to 5 in the shared array itself, so the stored value
            ' changes as well.
            If (TemperaturaAmbienteMedia(i) < MinTempAmbien) Then
                TemperaturaAmbienteMedia(i) = MinTempAmbien  ' correggiamo la temperatura a 5 gradi centigradi 
            End If
            If (control = False) Then ' esce da loop e dalla subroutine se non passa il controllo 
                Exit Sub
            End If
        Next
        '---

        Dim MaxCoeffDiRid As Double = ESModel(2)
        'Calcolo Coeff di Riduz
        Dim CoeffRid(10) As Double
        ' Reduction coefficient per usage row. For rows 1 to 8 it is 5.74 × (10·n)^0.6397 / 100:
        ' row 1 ≈ 0.25, row 5 ≈ 0.70, row 8 ≈ 0.95. Rows 0, 9 and 10 are fixed below.
        For CountMR = 1 To 8
            CoeffRid(CountMR) = (5.74 * ((CountMR * 10) ^ 0.6397)) / 100 '      Coeff di riduzione in cui scala: 1-Ottimo; 0-Pessimo
        Next
        ' Row 0 is fixed at 0.4, higher than row 1.
        CoeffRid(0) = 0.4
        CoeffRid(9) = 1
        CoeffRid(10) = 1

        'dimension..: Costo annuale e Kw ass.
        Dim CostoEngFlowPercSPE(4, 11) As Double
        Dim KW_AssFlowPercSPE(4, 11) As Double
        Dim SommaCostoAnnoSPE(3) As Double
        Dim SommaKw_AssSPE(3) As Double

        Dim SumRisparmio As Double
        For CountSouth = 0 To 3
            If PeriodiFunzionamento(CountSouth) = True Then ' stagione selezionata
                T_Ambiente = TemperaturaAmbienteMedia(CountSouth)
                If T_Ambiente < 15 Then T_Ambiente = 15 'controllo se è minore di 15 e lo setto a 15 per la stagione oprative

                ' Here the compressor intake is ten degrees above ambient, while the classic path
                ' uses the ambient value itself.
                T_Asp_Compr_Aria = T_Ambiente + 10
                T_Ingr_Dryer = T_Ambiente + 10

                Calcola_SPL(IndiceModello, 0, False)
                ' For each season, the power Calcola_SPL leaves in Pot_ass_compress_Calcolata_kW
                ' replaces the model value before it is used.
                MaxCoeffDiRid = Pot_ass_compress_Calcolata_kW
                For CountPercWin = 0 To 10 '                     ' ciclo sulle 11 percentuali di utilizzo per la potenza assorbita
                    ' Reduced consumption is usage × coefficient × kW. Full consumption is usage ×
                    ' kW. The difference is the energy saved.
                    CostoEngFlowPercSPE(CountSouth, CountPercWin) = (PercentualiUtilizzo(CountSouth, CountPercWin) * CoeffRid(CountPercWin) * MaxCoeffDiRid) 'Kw
                    KW_AssFlowPercSPE(CountSouth, CountPercWin) = (PercentualiUtilizzo(CountSouth, CountPercWin) * MaxCoeffDiRid)

                    SommaCostoAnnoSPE(CountSouth) += CostoEngFlowPercSPE(CountSouth, CountPercWin)
                    SommaKw_AssSPE(CountSouth) += KW_AssFlowPercSPE(CountSouth, CountPercWin)
                Next
            End If
        Next

        ' The day counts are those AggiornaSettaggi copied from the text boxes. Example: usage 4 at
        ' 50%, 3 kW and 60 days give (12 − 8.41) × 60 ≈ 215 kWh.
        SommaCostoAnnoSPE(0) = SommaCostoAnnoSPE(0) * GiorniLavoroStagionali(0)
        SommaKw_AssSPE(0) = SommaKw_AssSPE(0) * GiorniLavoroStagionali(0)
        SommaCostoAnnoSPE(1) = SommaCostoAnnoSPE(1) * GiorniLavoroStagionali(1)
        SommaKw_AssSPE(1) = SommaKw_AssSPE(1) * GiorniLavoroStagionali(1)
        SommaCostoAnnoSPE(2) = SommaCostoAnnoSPE(2) * GiorniLavoroStagionali(2)
        SommaKw_AssSPE(2) = SommaKw_AssSPE(2) * GiorniLavoroStagionali(2)
        SommaCostoAnnoSPE(3) = SommaCostoAnnoSPE(3) * GiorniLavoroStagionali(3)
        SommaKw_AssSPE(3) = SommaKw_AssSPE(3) * GiorniLavoroStagionali(3)

        SumRisparmio = 0
        For CountYear = 0 To 3
            SumRisparmio += SommaKw_AssSPE(CountYear) - SommaCostoAnnoSPE(CountYear)
            Select Case CountYear
                Case 0
                    ' At price 0.2 the 215 kWh above become about 43.
                    RisparmioInvernale = (SommaKw_AssSPE(CountYear) - SommaCostoAnnoSPE(CountYear)) * CostoEnergia
                Case 1
                    RisparmioPrimaverile = (SommaKw_AssSPE(CountYear) - SommaCostoAnnoSPE(CountYear)) * CostoEnergia
                Case 2
                    RisparmioEstivo = (SommaKw_AssSPE(CountYear) - SommaCostoAnnoSPE(CountYear)) * CostoEnergia
                Case 3
                    RisparmioAutunnale = (SommaKw_AssSPE(CountYear) - SommaCostoAnnoSPE(CountYear)) * CostoEnergia
            End Select
        Next
        RisparmioAnnuale = RisparmioInvernale + RisparmioPrimaverile + RisparmioEstivo + RisparmioAutunnale
        '--- rieovoca funzione in delegate per Aggiornare il campo con il contenuto della variabile RisparmioAnnuale
        Me.Invoke(MethodDelegateAddText, New Object() {Int(RisparmioAnnuale).ToString})
    End Sub
    ''' <summary>
    ''' Cubic fit giving the percentage of full power drawn at a given flow percentage, capped at
    ''' 100. At 0% it gives 10. At 50% it gives 7.5 − 44.5 + 103.46 + 10 = 76.46. At 100% the
    ''' polynomial gives 98.92, so the exact-100 check forces the full value.
    ''' </summary>
    Private Function P_equivalente_Perc_PST(ByVal indice As Double, ByVal FlowPerc As Double) As Double
        Dim P_eq_perc_flow As Double = 0.00006 * (FlowPerc ^ 3) - 0.0178 * (FlowPerc ^ 2) + 2.0692 * FlowPerc + 10
        If P_eq_perc_flow > 100 Then
            P_eq_perc_flow = 100
        End If
        If FlowPerc = 100 Then P_eq_perc_flow = 100
        Return P_eq_perc_flow
    End Function
    ''' <summary>
    ''' Reads the four quarterly averages of the selected city from the table that matches the
    ''' checked radio button.
    ''' </summary>
    Private Sub cmbCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCountry.SelectedIndexChanged

        Dim SQLstring As String
        Dim SQLstring_us As String


        ' General settings
        If optWorld.Checked = True Then
            Try
                Dim conn As New OleDbConnection
                'Imposta la stringa di connessione
                conn.ConnectionString = My.Settings.Temperature97ConnectionString
                'Apre la connessione
                conn.Open()
                ' creal la tabella
                Dim dataTable As New DataTable
                'query per estrarre le temperature della città selezionata
                SQLstring = "SELECT Trimestre1, Trimestre2, Trimestre3, Trimestre4 FROM TemperatureMedie where City = ?"
                Dim dataAdapter As New OleDbDataAdapter(SQLstring, conn)
                ' OLE DB binds "?" by position; the parameter name is not used.
                dataAdapter.SelectCommand.Parameters.AddWithValue("City", cmbCountry.SelectedItem.ToString)
                'crea la tabella con il risultato della query
                dataAdapter.Fill(dataTable)
                'chiude la connessione
                conn.Close()

                ' Only the first row is used; Trimestre1 to 4 go to winter, spring, summer and
                ' autumn. For the placeholder, or a city with no row, Rows.Item(0) throws. The
                ' catch swallows it and the boxes keep their previous temperatures.
                txtAverageAmbientTemperatureInvernale.Text = dataTable.Rows.Item(0).Item(0).ToString
                txtAverageAmbientTemperaturePrimavera.Text = dataTable.Rows.Item(0).Item(1).ToString
                txtAverageAmbientTemperatureEstiva.Text = dataTable.Rows.Item(0).Item(2).ToString
                txtAverageAmbientTemperatureAutunnale.Text = dataTable.Rows.Item(0).Item(3).ToString

            Catch ex As Exception
            End Try
        End If

        '*********** US SETTING
        If optUS.Checked = True Then
            Try
                Dim conn As New OleDbConnection
                'Imposta la stringa di connessione
                conn.ConnectionString = My.Settings.Temperature97ConnectionString
                'Apre la connessione
                conn.Open()
                ' creal la tabella
                Dim dataTable As New DataTable
                'query per estrarre le temperature della città selezionata dal DataBase US
                SQLstring_us = "SELECT Trimestre1, Trimestre2, Trimestre3, Trimestre4 FROM TemperatureMedie_US where City = ?"
                Dim dataAdapter As New OleDbDataAdapter(SQLstring_us, conn)
                dataAdapter.SelectCommand.Parameters.AddWithValue("City", cmbCountry.SelectedItem.ToString)
                'crea la tabella con il risultato della query
                dataAdapter.Fill(dataTable)
                'chiude la connessione
                conn.Close()

                txtAverageAmbientTemperatureInvernale.Text = dataTable.Rows.Item(0).Item(0).ToString
                txtAverageAmbientTemperaturePrimavera.Text = dataTable.Rows.Item(0).Item(1).ToString
                txtAverageAmbientTemperatureEstiva.Text = dataTable.Rows.Item(0).Item(2).ToString
                txtAverageAmbientTemperatureAutunnale.Text = dataTable.Rows.Item(0).Item(3).ToString
            Catch ex As Exception
            End Try
            'End US setting
        End If
    End Sub
    ''' <summary>
    ''' Modal; this form waits until the dialog closes.
    ''' </summary>
    Private Sub btnPercUso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPercUso.Click
        Dim PercentOfUsage As New FormPercentOfUsage
        PercentOfUsage.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same steps as optWorld_CheckedChanged, but reading from TemperatureMedie_US.
    ''' </summary>
    Private Sub optUS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUS.CheckedChanged
        Dim SQLstring As String


        ' General settings
        If optUS.Checked = True Then
            Try
                Dim conn As New OleDbConnection
                conn.ConnectionString = My.Settings.Temperature97ConnectionString
                'Apre la connessione
                conn.Open()
                ' crea una tabella
                Dim dataTable As New DataTable
                'query per estrarre le citta una sola volta dal DataBase
                SQLstring = "SELECT DISTINCT City FROM TemperatureMedie_US "
                Dim dataAdapter As New OleDbDataAdapter(SQLstring, conn)

                'crea la tabella con il risultato della query
                dataAdapter.Fill(dataTable)
                'chiude la connessione
                conn.Close()

                'svuota il campo combobox
                cmbCountry.Items.Clear()
                cmbCountry.Items.Add(" - nessuno - ")
                cmbCountry.SelectedIndex = 0
                For i = 0 To dataTable.Rows.Count - 1
                    cmbCountry.Items.Add(dataTable.Rows.Item(i).Item(0).ToString) ' e scorre quindi 
                Next
            Catch ex As Exception
            End Try
        End If
        'end general setting
    End Sub
    ''' <summary>
    ''' Stores the current entries in shared state before closing, so the edits outlive the form.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        AggiornaSettaggi()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same "SPE" prefix test as DoWork, so the comparison matches the formula that was used.
    ''' </summary>
    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompare.Click
        Dim str As String 'variabile di appoggio
        str = ESModel(0).ToString.Substring(0, 3)
        If str = "SPE" Then
            ' gestione del risparmio per il modello SPE      
            Dim comparazioneSPE As New frmCostComp
            comparazioneSPE.ShowDialog()
        Else
            ' gestione classica
            Dim comparazione As New EnergySaving_2
            comparazione.ShowDialog()
        End If
    End Sub
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim infoForm As New FormESHelp
        infoForm.ShowDialog()
    End Sub
    ''' <summary>
    ''' AggiornaSettaggi runs first, so the saved profile holds what is on screen.
    ''' </summary>
    Private Sub btnSaveUserProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUserProfile.Click
        ' salva dati utente input
        Try
            AggiornaSettaggi()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        SaveUserProfile()
        UserSettings = True
        FactorySettings = False
    End Sub
    ''' <summary>
    ''' Repeats the Load sequence: profile, then radio button (which reloads the cities), then the
    ''' saved city index. If the radio button is already checked, no event fires and the current
    ''' list is kept.
    ''' </summary>
    Private Sub btnLoadUserProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadUserProfile.Click

        '  carica le impostazioni  nella form
        LoadUserProfile()
        UserSettings = True
        FactorySettings = False

        'cambiamento impostazioni nazioni visualizzate (luogo standard)

        If ListaUSA = True Then
            optUS.Checked = True
        Else
            optWorld.Checked = True
        End If

        'Periodi di funzionamento
        cmbCountry.SelectedIndex = RigaCittàSelezionata
        chkStagioneInver.Checked = PeriodiFunzionamento(0)
        chkStagionePrimav.Checked = PeriodiFunzionamento(1)
        chkStagioneEstiva.Checked = PeriodiFunzionamento(2)
        chkStagioneAutun.Checked = PeriodiFunzionamento(3)

        ' giorni lavorativi stagionali
        txtGiorniInverno.Text = GiorniLavoroStagionali(0)
        txtGiorniPrimavera.Text = GiorniLavoroStagionali(1)
        txtGiorniEstate.Text = GiorniLavoroStagionali(2)
        txtGiorniAutunno.Text = GiorniLavoroStagionali(3)


        'dati economici
        txtCostoEnergia.Text = CostoEnergia * 100 / 100
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. The first three letters of the model name choose the formula; a
    ''' name shorter than three characters makes Substring throw. btnCompare_Click uses the same
    ''' test to pick the matching comparison form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' il calcolo viene eseguito nel thread fatto partire con il comando RunWorkerAsync del BackGroundWorker
        'controllo sul tipo di modello in utilizzo per gestione calcolo
        ' chiama la function relativa alla gestione di condizioni operavito particiali
        Dim str As String 'variabile di appoggio
        str = ESModel(0).ToString.Substring(0, 3)
        If str = "SPE" Then
            ' gestione del risparmio per il modello SPE      
            CalcolaRisparmioEnergeticoSPE()
        Else
            ' gestione classica
            CalcoloRisparmioEnergetico()
        End If
    End Sub
    ''' <summary>
    ''' Raised on the UI thread even when DoWork threw, so the indicator always stops; an error
    ''' clears the saving and is shown.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressIndicator1.Stop()
        ProgressIndicator1.Visible = False
        If e.Error IsNot Nothing Then
            txtRisparmio.Text = ""
            MessageBox.Show(e.Error.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Delegate Sub DelegateAddText(ByVal str As String)
    Private Sub AddText(ByVal str As String)
        txtRisparmio.Text = str
    End Sub
    ''' <summary>
    ''' PrintDoc.Print raises PrintPage on this thread. Exceptions from drawing, such as an unlisted
    ''' BRAND or an over-long value, end up here and nothing prints.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try
            Dim prnDialog As New PrintDialog ' variabile per aprire la dialog box
            prnDialog.Document = PrintDoc
            Dim DialogResult As DialogResult
            DialogResult = prnDialog.ShowDialog
            If DialogResult = Windows.Forms.DialogResult.OK Then
                PrintDoc.PrinterSettings = prnDialog.PrinterSettings
                PrintDoc.Print()
            End If
        Catch ex As Exception

        End Try


    End Sub
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ScalaStampa(e.Graphics)

        Dim xPos As Int32 = e.MarginBounds.X
        Dim yPos As Int32 = e.MarginBounds.Y
        Dim Contatore As Integer
        Dim Stringa As String
        Dim contr As Image
        Contatore = 0

        ' Fills StampaRow, which the header lines below read.
        RecuperaRigheDiStampa()

        'carica nella variabile contr il logo della ditta indicata nella variabile che legge il contenuto del config file
        Select Case BRAND
            ' A BRAND not listed leaves contr as Nothing, and DrawImage then throws. The first
            ' logo path is resolved against the current directory; the others against the program
            ' folder.
            Case "LANROTEC"
                contr = Image.FromFile("logo_seldelio2.png")
            Case "PRISAVEL"
                contr = Image.FromFile(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\prisavel.png"))
            Case "TALSANOR"
                contr = Image.FromFile(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\logo-talsanor.png"))
            Case "SOLVOTIA_BRAMERIX"
                contr = Image.FromFile(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\solvotia.bmp"))
        End Select

        '   Inserisce il logo nel documento
        e.Graphics.DrawImage(contr, xPos + 125, e.MarginBounds.Top)
        ' Image.FromFile keeps the file locked until the image is disposed.
        contr.Dispose()  'rlascio la memoria occupata

        'dimensioniamo i valori che ci interessano **************************************************************************
        ''inizia a stampare a X=32 da sinistra 
        xPos = 32

        ''stampa la caratteristica a partire da 85 pixel sotto il margine superiore
        yPos = e.MarginBounds.Y + 85
        Dim pen1 As Pen = Pens.Black
        Dim brush As SolidBrush = New SolidBrush(Color.Black)  ' crea un brush da usare per colorare il testo

        e.Graphics.DrawLine(pen1, xPos, yPos, xPos + 700, yPos) ' Disegna la prima linea 
        yPos = yPos + 25
        e.Graphics.DrawString(StampaRow(0), New Font("arial", 10, FontStyle.Regular), brush, xPos, yPos) 'STAMPA INTESTAZIONE
        e.Graphics.DrawString(Today, New Font("arial", 10, FontStyle.Regular), brush, xPos + 150, yPos)
        yPos = yPos + 25
        e.Graphics.DrawString(StampaRow(1), New Font("arial", 10, FontStyle.Regular), brush, xPos, yPos) 'STAMPA INTESTAZIONE'
        e.Graphics.DrawString(RIFERIMENTO, New Font("arial", 10, FontStyle.Regular), brush, xPos + 150, yPos)
        yPos = yPos + 25
        e.Graphics.DrawString(StampaRow(2), New Font("arial", 10, FontStyle.Regular), brush, xPos, yPos) 'STAMPA INTESTAZIONE'
        e.Graphics.DrawString(CLIENTE, New Font("arial", 10, FontStyle.Regular), brush, xPos + 150, yPos)
        yPos = yPos + 32
        e.Graphics.DrawLine(pen1, xPos, yPos, xPos + 700, yPos)

        ''DATI INPUT
        yPos = yPos + 25
        Stringa = StampaRow(3)
        e.Graphics.DrawString(Stringa & "  " & txtModelDryer.Text, New Font("arial", 14, FontStyle.Regular), brush, xPos + 200, yPos)
        yPos = yPos + 25
        Stringa = "INPUT DATA:"                                                                                 'STAMPA DATI INPUT
        e.Graphics.DrawString(Stringa, New Font("arial", 12, FontStyle.Underline), brush, xPos, yPos)
        yPos = yPos + 55
        Stringa = "MAXIMUM AIR FLOW"                                                                            'STAMPA DATI INPUT
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 600
        ' Space(10 − length) pads each value to ten characters. Text longer than ten characters
        ' gives a negative count, and Space throws. In proportional Arial the padding only
        ' approximates alignment.
        e.Graphics.DrawString(Space(10 - Len(txtMaxAirFlow.Text)) & txtMaxAirFlow.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 32
        yPos = yPos + 20
        Stringa = "WORKING PRESSURE"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        e.Graphics.DrawString(Space(10 - Len(txtWorkingPressure.Text)) & txtWorkingPressure.Text & " " & TextBox5.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 32
        yPos = yPos + 20
        Stringa = "DEW POINT"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        e.Graphics.DrawString(Space(10 - Len(txtDewPoint.Text)) & txtDewPoint.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 32
        yPos = yPos + 20
        Stringa = "AIR TEMPERATURE AT DRYER INLET"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        e.Graphics.DrawString(Space(10 - Len(txtTempInDryer.Text)) & txtTempInDryer.Text & " " & TextBox10.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 32
        yPos = yPos + 20
        Stringa = "CLIMATE IS LIKE"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        e.Graphics.DrawString(cmbCountry.SelectedItem.ToString, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        xPos = 32
        yPos = yPos + 20
        Stringa = "ENERGY COST"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        e.Graphics.DrawString(txtCostoEnergia.Text & " " & cbUMMonetarie.SelectedItem.ToString, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)


        xPos = 32
        yPos = yPos + 25
        Stringa = "WORKING SEASONS:"
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        ''INVERNO
        yPos = yPos + 50
        ' A checked season adds 70 to yPos. The 40 before each block is added even for unchecked
        ' seasons, so a skipped season leaves a gap.
        If chkStagioneInver.Checked = True Then
            xPos = 32
            Stringa = "JANUARY-FEBRUARY-MARCH"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Underline), brush, xPos, yPos)
            xPos = 32
            yPos = yPos + 30
            Stringa = "DAYS WORKING ...................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtGiorniInverno.Text)) & txtGiorniInverno.Text & " days", New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureInvernale.Text)) & txtAverageAmbientTemperatureInvernale.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            ' Int rounds down, as in the on-screen total: 43.9 prints as 43.
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioInvernale).ToString)) & Int(RisparmioInvernale).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        End If
        ''PRIMAVERA
        yPos = yPos + 40
        If chkStagionePrimav.Checked = True Then
            xPos = 32
            Stringa = "APRIL-MAY-JUNE"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Underline), brush, xPos, yPos)
            xPos = 32
            yPos = yPos + 30
            Stringa = "DAYS WORKING ...................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtGiorniPrimavera.Text)) & txtGiorniPrimavera.Text & " days", New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperaturePrimavera.Text)) & txtAverageAmbientTemperaturePrimavera.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioPrimaverile).ToString)) & Int(RisparmioPrimaverile).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        End If
        ''ESTATE
        yPos = yPos + 40
        If chkStagioneEstiva.Checked = True Then
            xPos = 32
            Stringa = "JULY-AUGUST-SEPTEMBER"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Underline), brush, xPos, yPos)
            xPos = 32
            yPos = yPos + 30
            Stringa = "DAYS WORKING ...................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtGiorniEstate.Text)) & txtGiorniEstate.Text & " days", New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureEstiva.Text)) & txtAverageAmbientTemperatureEstiva.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioEstivo).ToString)) & Int(RisparmioEstivo).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        End If
        ''AUTUNNO
        yPos = yPos + 40
        If chkStagioneAutun.Checked = True Then
            xPos = 32
            Stringa = "OCTOBER-NOVEMBER-DECEMBER"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Underline), brush, xPos, yPos)
            xPos = 32
            yPos = yPos + 30
            Stringa = "DAYS WORKING ...................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtGiorniAutunno.Text)) & txtGiorniAutunno.Text & " days", New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureAutunnale.Text)) & txtAverageAmbientTemperatureAutunnale.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

            xPos = 32
            yPos = yPos + 20
            Stringa = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
            xPos = 600
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioAutunnale).ToString)) & Int(RisparmioAutunnale).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        End If

        '' risparmio netto 
        xPos = 32
        yPos = yPos + 50
        Stringa = "TOTAL SAVINGS "
        e.Graphics.DrawString(Stringa, New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)
        xPos = 600
        ' Prints the last shown total, not a fresh calculation.
        e.Graphics.DrawString(Space(10 - Len(txtRisparmio.Text)) & txtRisparmio.Text & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), brush, xPos, yPos)

        Dim printFont As New Font("arial", 9, FontStyle.Regular) 'stiliamo il font e creamo un Box
        ' The footer box runs from just above the bottom margin to the page edge. HasMorePages is
        ' never set, so the report is always one page.
        Dim myPrintRectangle As Rectangle = New Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom) 'creaiamo un box a piè di pagina
        Dim format As New StringFormat()   ' creiamo una variabile per allineare il testo a piè di pagina
        format.LineAlignment = StringAlignment.Near
        format.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Software: " & programma, printFont, brush, myPrintRectangle, format) 'scriviamo il nome del software nel box allineandolo al centro
    End Sub
    ''' <summary>
    ''' The column read is named by the shared language variable. Rows are matched to controls by
    ''' position only, since NomeControllo is not read, so the table order decides each caption.
    ''' With fewer than 20 rows, the assignments stop at the first missing row and the rest keep
    ''' their designer text. All errors are swallowed.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            Dim strQuery As String
            Dim conn As New OleDbConnection
            conn.ConnectionString = My.Settings.DryRatingConnectionString1
            conn.Open()
            Dim dt As New DataTable
            Dim da As OleDbDataAdapter
            strQuery = "SELECT NomeControllo ," & language & " FROM tbl_DryRating where form='EnergySaving'"
            da = New OleDbDataAdapter(strQuery, conn)
            Try
                da.Fill(dt)
            Finally
                conn.Close()
            End Try

            lblDetail.Text = dt.Rows(0).Item(1).ToString
            lblModelDryer.Text = dt.Rows(1).Item(1).ToString
            lblWorkingPressure.Text = dt.Rows(2).Item(1).ToString
            lblDewPoint.Text = dt.Rows(3).Item(1).ToString
            Label10.Text = dt.Rows(4).Item(1).ToString
            Label7.Text = dt.Rows(5).Item(1).ToString
            lblWorkingSeason.Text = dt.Rows(6).Item(1).ToString
            lblTempAmbMedia.Text = dt.Rows(7).Item(1).ToString
            lblDayWorkSeason.Text = dt.Rows(8).Item(1).ToString
            btnPercUso.Text = dt.Rows(9).Item(1).ToString
            btnCalculate.Text = dt.Rows(10).Item(1).ToString
            btnCompare.Text = dt.Rows(11).Item(1).ToString
            ' The Compare caption is also kept in the shared labelGeneric.
            labelGeneric = btnCompare.Text

            btnRestoreFactoryProfile.Text = dt.Rows(12).Item(1).ToString
            btnSaveUserProfile.Text = dt.Rows(13).Item(1).ToString
            btnLoadUserProfile.Text = dt.Rows(14).Item(1).ToString
            Label9.Text = dt.Rows(15).Item(1).ToString
            lblLocation.Text = dt.Rows(16).Item(1).ToString
            lblRispAnnuo.Text = dt.Rows(17).Item(1).ToString
            btnPrint.Text = dt.Rows(18).Item(1).ToString
            btnExit.Text = dt.Rows(19).Item(1).ToString

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Any keystroke clears the error marks set by ControlloDegliInput.
    ''' </summary>
    Private Sub txtCostoEnergia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostoEnergia.KeyPress
        txtCostoEnergia.BackColor = SystemColors.Window
        Label6.Visible = False
        Label8.Visible = False
    End Sub
End Class
