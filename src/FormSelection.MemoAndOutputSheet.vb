' Records the selected dryer's results, reacts to option changes, and builds the result sheet
' grid; the methods pass data only through the shared fields of Variabili_Pubbliche. MEMO converts
' the current inputs into the units chosen on the form, copies the computed values into a new
' Essiccatore and appends it to MyListOfDryerTable. The frequency and water-cooling handlers
' update shared flags and then call AggiornaFamigliaModelli. CreaSchedaOutput reads localized row
' labels from the database and fills a two-column grid. It then writes unit strings and sets the
' Conv_* factors from the unit strings chosen at that moment.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    'Memorizza l'essiccatore selezionato con le sue opzioni
    Private Sub MEMO()
        ' A fresh object is created on each call, so the reference added to MyListOfDryerTable at
        ' the end is never changed by a later call.
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO = New Essiccatore

        ' The flags are tested in sequence, so if several are 1 the last one (R407C) wins. If none
        ' is 1, REFRIGERANTE keeps whatever value it had before.
        If Variabili_Pubbliche.R22 = 1 Then Variabili_Pubbliche.REFRIGERANTE = "R22"
        If Variabili_Pubbliche.R404 = 1 Then Variabili_Pubbliche.REFRIGERANTE = "R404A"
        If Variabili_Pubbliche.R134 = 1 Then Variabili_Pubbliche.REFRIGERANTE = "R134a"
        If Variabili_Pubbliche.R407 = 1 Then Variabili_Pubbliche.REFRIGERANTE = "R407C"

        Dim Flowm3min As Double
        ' Each flussoaria code scales Flow by a fixed factor. A code outside 0–4 leaves Flowm3min
        ' at 0, and the division at the dpReale line then yields Infinity or NaN under Double
        ' arithmetic.
        If Variabili_Pubbliche.flussoaria = 0 Then Flowm3min = Variabili_Pubbliche.Flow
        If Variabili_Pubbliche.flussoaria = 1 Then Flowm3min = Variabili_Pubbliche.Flow * 293.15 / 273.15
        If Variabili_Pubbliche.flussoaria = 2 Then Flowm3min = Variabili_Pubbliche.Flow * 293.15 / 16389
        If Variabili_Pubbliche.flussoaria = 3 Then Flowm3min = Variabili_Pubbliche.Flow / 1.607
        If Variabili_Pubbliche.flussoaria = 4 Then Flowm3min = Variabili_Pubbliche.Flow / 1.5830967040637491

        Dim dpseHz, dpsewaterHz As Double

        ' Codes 0–2 take both pressure drops unchanged, 3 and 4 divide by a fixed factor, and any
        ' other code leaves both at 0. For example, Dp = 68.9476 with code 3 gives dpseHz = 10.
        If Variabili_Pubbliche.preseserc = 0 Or Variabili_Pubbliche.preseserc = 1 Or Variabili_Pubbliche.preseserc = 2 Then  'bar g
            dpseHz = Variabili_Pubbliche.Dp
            dpsewaterHz = Variabili_Pubbliche.DPAC
        End If

        If Variabili_Pubbliche.preseserc = 3 Then  'PSI
            dpseHz = Variabili_Pubbliche.Dp / 6.89476
            dpsewaterHz = Variabili_Pubbliche.DPAC / 6.89476
        End If

        If Variabili_Pubbliche.preseserc = 4 Then  'mm Hg
            dpseHz = Variabili_Pubbliche.Dp / 0.133322
            dpsewaterHz = Variabili_Pubbliche.DPAC / 0.133322
        End If

        Dim Tingr_evap, Tuscitadryer, TAC, TAMB, TUSAC As Double

        ' A nonzero temperaturain applies x·1.8 + 32 to all five temperatures, so 20 becomes 68.
        If Variabili_Pubbliche.temperaturain = 0 Then                                                'Celsius
            Tingr_evap = Variabili_Pubbliche.T_Ingr_Evap
            Tuscitadryer = Variabili_Pubbliche.T_Uscita_Dryer
            TAC = Variabili_Pubbliche.TAC
            TAMB = Variabili_Pubbliche.T_Ambiente
            TUSAC = Variabili_Pubbliche.TUSAC
        Else                                                                                         'Fahrenheit
            Tingr_evap = (Variabili_Pubbliche.T_Ingr_Evap * 1.8) + 32
            Tuscitadryer = (Variabili_Pubbliche.T_Uscita_Dryer * 1.8) + 32
            TAC = (Variabili_Pubbliche.TAC * 1.8) + 32
            TAMB = (Variabili_Pubbliche.T_Ambiente * 1.8) + 32
            TUSAC = (Variabili_Pubbliche.TUSAC * 1.8) + 32
        End If

        Dim dpReale As Double
        ' Scales the drop by the flow ratio raised to 1.8. For example, a required flow of 5, a
        ' calculated flow of 10 and dpseHz 20 give 0.5^1.8 ≈ 0.287, so dpReale ≈ 5.74.
        dpReale = (Variabili_Pubbliche.FlowRichiesto / Flowm3min) ^ 1.8 * dpseHz

        Dim Umrelout6 As Object
        ' Receives the unconverted T_Uscita_Dryer and a pressure of PRSC minus Dp/100. The value
        ' stored later in UmRelOut is read from FunzioniPerAlgoritmi.UmRelOut after this call
        ' returns.
        FunzioniPerAlgoritmi.UmRelatOut(Variabili_Pubbliche.T_Uscita_Dryer, Variabili_Pubbliche.PRSC - (Variabili_Pubbliche.Dp / 100), Variabili_Pubbliche.UUE, Umrelout6)

        'salva
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO._energySavingVar = Variabili_Pubbliche.EnergySavingVar

        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Modello = Variabili_Pubbliche.Modello
        ' Most stored values are rounded to one decimal place; dp_m keeps two.
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.FlowCalcolato = Round(Flowm3min, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.PRS = Round(Variabili_Pubbliche.PRS, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TING = Round(Variabili_Pubbliche.TING, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.T_Ingr_Evap_m = Round(Tingr_evap, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.DWP = Round(Variabili_Pubbliche.DWP, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.T_Uscita_Dryer_m = Round(Tuscitadryer, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.dp_m = Round(dpseHz, 2)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TypeRaff = Variabili_Pubbliche.RAFF


        ' AIR 0 stores the converted TAC and AIR 1 the converted ambient temperature. Any other
        ' value leaves TempFluidRaffrCond at its default.
        If Variabili_Pubbliche.AIR = 0 Then Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TempFluidRaffrCond = Round(TAC, 1)
        If Variabili_Pubbliche.AIR = 1 Then Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TempFluidRaffrCond = Round(TAMB, 1)

        ' Pass, QAA, QEV and ReqCondCapacity are all divided by the same factor 860, so they end
        ' up in one common unit.
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Pass = Round(Variabili_Pubbliche.Pass / 860, 2)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.UMREL = Variabili_Pubbliche.UMREL
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.UID = Round(Variabili_Pubbliche.UID, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.UUE = Round(Variabili_Pubbliche.UUE, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.UmRelOut = Round(FunzioniPerAlgoritmi.UmRelOut, 2)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TOTCOND = Variabili_Pubbliche.TOTCOND

        If Variabili_Pubbliche.AIR = 0 Then
            ' WH2O is divided by 1000 and kept to three decimals. The water fields are zeroed
            ' whenever AIR is not 0.
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.WaterFlow = Round((Variabili_Pubbliche.WH2O / 1000), 3)
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.WaterPressureDrop = Round((dpsewaterHz), 2)
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TempCond = Variabili_Pubbliche.TC
        Else
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.WaterFlow = 0.0
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.WaterPressureDrop = 0.0
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TempCond = 0.0
        End If

        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.PASP = Variabili_Pubbliche.PASP
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.T_Asp_Compr_Aria = Variabili_Pubbliche.T_Asp_Compr_Aria
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.CoeffSporc = Variabili_Pubbliche.Ff
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Refrigerante = Variabili_Pubbliche.REFRIGERANTE
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Alimentazione = Variabili_Pubbliche.ALIMENTAZIONE
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.QAA = Round(Variabili_Pubbliche.QAA / 860, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.QEV = Round(Variabili_Pubbliche.QEV / 860, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.UASP = Round(Variabili_Pubbliche.UASP, 1)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.GammaDryer = Variabili_Pubbliche.GammaDryer
        ' The condenser capacity is the sum of QEV and Pass before division. For example, QEV 8600
        ' and Pass 1720 give 12.
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.ReqCondCapacity = Round((Variabili_Pubbliche.QEV + Variabili_Pubbliche.Pass) / 860, 2)
        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.TUSAC_m = Round(TUSAC, 2)

        Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Indice = Variabili_Pubbliche.indice

        If Round(Flowm3min, 1) >= Variabili_Pubbliche.FlowRichiesto Then
            ' The requested flow is stored exactly as entered, without rounding.
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.FlowRichiesto = Variabili_Pubbliche.FlowRichiesto
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Dp_reale = Round(dpReale, 2)

        Else
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.FlowRichiesto = Variabili_Pubbliche.FlowRichiesto
            Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Dp_reale = Round(dpReale, 2)

        End If

        'SALVA IL MODELLO SELEZIONATO
        Variabili_Pubbliche.MyListOfDryerTable.Add(Variabili_Pubbliche.ESSICCATORE_SELEZIONATO)
    End Sub

    Private Sub opt50Hz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt50Hz.CheckedChanged
        ' Returns early when 50 Hz is already set, so AggiornaFamigliaModelli runs only when this
        ' handler actually changes the frequency flags.
        If Variabili_Pubbliche.HERTZ50 = 1 Then Exit Sub
        Variabili_Pubbliche.HERTZ50 = 1
        Variabili_Pubbliche.HERTZ60 = 0
        AggiornaFamigliaModelli()
    End Sub

    Private Sub opt60Hz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt60Hz.CheckedChanged
        ' Same guard as the 50 Hz handler: the model family is refreshed only when HERTZ60 goes
        ' from 0 to 1.
        If Variabili_Pubbliche.HERTZ60 = 1 Then Exit Sub
        Variabili_Pubbliche.HERTZ50 = 0
        Variabili_Pubbliche.HERTZ60 = 1
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optAcqua_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAcqua.CheckedChanged
        ' The label follows whichever of the two cooling options is currently checked.
        If optAria.Checked = True Then
            lblTempAirAcqRaffCond.Text = etichettaAria
        Else
            lblTempAirAcqRaffCond.Text = etichettaAcqua
        End If

        ' Marks the dryer as water-cooled and takes the cooling type text from ElemGen(1). It then
        ' shows the condensing temperature and fouling-factor controls before the model list is
        ' refreshed.
        Variabili_Pubbliche.AIR = 0
        Variabili_Pubbliche.RAFF = Variabili_Pubbliche.ElemGen(1)
        lblTempCond.Visible = True
        txtTempCond.Visible = True
        cmbTempCond.Visible = True
        lblCoeffSporCond.Visible = True
        txtCoeffSporCond.Visible = True
        cmbCoeffSporCond.Visible = True
        AggiornaFamigliaModelli()
    End Sub

    Sub CreaSchedaOutput(Optional ByVal auto As Boolean = False)
        ' In automatic mode the grid is emptied and its columns are rebuilt first. The styling
        ' below needs at least two columns to exist.
        If auto = True Then
            dataResult.Rows.Clear()
            dataResult.Columns.Clear()
            tableOutputDryer()
        End If
        dataResult.Columns(1).DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 192)
        dataResult.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dataResult.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dataResult.Columns(0).DefaultCellStyle.Font = New Font("Arial", 9)
        dataResult.Columns(1).DefaultCellStyle.Font = New Font("Arial", 9)
        ' Freezing column 1 also keeps column 0 in place during horizontal scrolling, so labels
        ' and units stay visible.
        dataResult.Columns(1).Frozen = True

        'importazione descrizione righe dataResult
        Dim table As New DataTable()
        ' Every row read below indexes this table from 0 to 26 by position. If the connection or
        ' query fails, the error is passed on to the caller and the connection is closed.
        'creazione connessione
        Dim conn As New OleDb.OleDbConnection
        Try
            'impostazione stringa di connessione
            conn.ConnectionString = My.Settings.DryRatingConnectionString1
            ' The connection is opened inside Try, so the Finally block closes it even when Open
            ' or Fill fails.
            conn.Open()

            'creo la query
            Dim sqlq As String

            ' Any closing bracket in the language name is doubled so that it stays a single column
            ' identifier. The query has no ORDER BY, so labels are used in the order the provider
            ' returns the rows.
            sqlq = "SELECT [" & DryRating.Variabili_Pubbliche.language.Replace("]", "]]") & "] FROM tbl_DryRating where form='Hash' and NomeControllo like 'row%' "

            'creo l'adapter
            Dim da As New OleDb.OleDbDataAdapter(sqlq, conn)
            'riempimento tabella
            da.Fill(table)
        Finally
            conn.Close()
        End Try

        ' Grid type 1 is the air-cooled layout. Type 2 is chosen in automatic mode when AIR is 0,
        ' or in manual mode when the selected model name contains "W".
        TipoGriglia = 1
        CondensazioneAcqua = False
        If optAutomatico.Checked Then
            If AIR = 0 Then
                TipoGriglia = 2 'acqua
            End If
        Else
            If ESSICCATORE_SELEZIONATO.Modello.Contains("W") Then
                CondensazioneAcqua = True
            End If
            If CondensazioneAcqua Then
                TipoGriglia = 2
            End If
        End If
        ' Runs before any unit variable (umpor, UMHeat, UMCond, UMTotal, UMCondwater) is read
        ' below.
        UM.ControllaUnitàDiMisura()
        dataResult.Rows.Clear()
        dataResult.Rows.Add()
        ' Rows are appended one at a time, so each grid row's index equals the number of earlier
        ' Add calls. Up to row 22, grid row n takes its label from query row n.
        dataResult.Rows(0).Cells(0).Value = table.Rows(0).Item(0).ToString
        dataResult.Rows(0).Cells(1).Value = ""

        dataResult.Rows.Add()
        dataResult.Rows(1).Cells(0).Value = table.Rows(1).Item(0).ToString
        dataResult.Rows(1).Cells(1).Value = umpor

        dataResult.Rows.Add()
        dataResult.Rows(2).Cells(0).Value = table.Rows(2).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(3).Cells(0).Value = table.Rows(3).Item(0).ToString
        dataResult.Rows(3).Cells(1).Value = umpor

        dataResult.Rows.Add()
        dataResult.Rows(4).Cells(0).Value = table.Rows(4).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(5).Cells(0).Value = table.Rows(5).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(6).Cells(0).Value = table.Rows(6).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(7).Cells(0).Value = table.Rows(7).Item(0).ToString

        If DryRating.Variabili_Pubbliche.puntorugiada = 0 Then
            dataResult.Rows(7).Cells(1).Value = "°C"
        Else
            dataResult.Rows(7).Cells(1).Value = "°F"
        End If

        dataResult.Rows.Add()
        dataResult.Rows(8).Cells(0).Value = table.Rows(8).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(9).Cells(0).Value = table.Rows(9).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(10).Cells(0).Value = table.Rows(10).Item(0).ToString
        dataResult.Rows(10).Cells(1).Value = ""

        dataResult.Rows.Add()
        dataResult.Rows(11).Cells(0).Value = table.Rows(11).Item(0).ToString

        dataResult.Rows.Add()
        dataResult.Rows(12).Cells(0).Value = table.Rows(12).Item(0).ToString
        dataResult.Rows(12).Cells(1).Value = "kW"

        dataResult.Rows.Add()
        dataResult.Rows(13).Cells(0).Value = table.Rows(13).Item(0).ToString
        dataResult.Rows(13).Cells(1).Value = UMHeat

        dataResult.Rows.Add()
        dataResult.Rows(14).Cells(0).Value = table.Rows(14).Item(0).ToString
        dataResult.Rows(14).Cells(1).Value = UMCond

        dataResult.Rows.Add()
        dataResult.Rows(15).Cells(0).Value = table.Rows(15).Item(0).ToString
        dataResult.Rows(15).Cells(1).Value = UMCond

        dataResult.Rows.Add()
        dataResult.Rows(16).Cells(0).Value = table.Rows(16).Item(0).ToString
        dataResult.Rows(16).Cells(1).Value = UMCond

        dataResult.Rows.Add()
        dataResult.Rows(17).Cells(0).Value = table.Rows(17).Item(0).ToString
        dataResult.Rows(17).Cells(1).Value = "%"

        dataResult.Rows.Add()
        dataResult.Rows(18).Cells(0).Value = table.Rows(18).Item(0).ToString
        dataResult.Rows(18).Cells(1).Value = UMTotal

        dataResult.Rows.Add()
        dataResult.Rows(19).Cells(0).Value = table.Rows(19).Item(0).ToString
        dataResult.Rows(19).Cells(1).Value = UMCondwater
        ' The air-cooled layout hides rows 19–22, which hold water flow, water pressure drop,
        ' condensing temperature and fouling values.
        If TipoGriglia = 1 Then dataResult.Rows(19).Visible = False

        dataResult.Rows.Add()
        dataResult.Rows(20).Cells(0).Value = table.Rows(20).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(20).Visible = False

        dataResult.Rows.Add()
        dataResult.Rows(21).Cells(0).Value = table.Rows(21).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(21).Visible = False

        dataResult.Rows.Add()
        dataResult.Rows(22).Cells(0).Value = table.Rows(22).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(22).Visible = False

        dataResult.Rows.Add()
        ' Grid row 23 takes query row 24. Query rows 26, 23 and 25 are placed later as grid rows
        ' 24, 28 and 29.
        dataResult.Rows(23).Cells(0).Value = table.Rows(24).Item(0).ToString 'Margine Funzionamento Min
        dataResult.Rows(23).Cells(1).Value = "%"
        ' The minimum operating margin row is shown only when the manual option is not checked.
        If optManuale.Checked Then dataResult.Rows(23).Visible = False

        'Indice
        dataResult.Rows.Add(table.Rows(26).Item(0).ToString, Nothing, Nothing) 'begin_1
        'Temp Aspirazione
        dataResult.Rows.Add(lblTempAsp.Text, Nothing, Nothing)
        'Press. Aspirazione
        dataResult.Rows.Add(lblPressAsp.Text.ToString, Nothing, Nothing)
        'Umidità Relativa
        dataResult.Rows.Add(lblUMREL.Text.ToString, Nothing, Nothing)

        Dim tt As String
        tt = table.Rows(23).Item(0)

        ' With rows 24–27 added just above, this label lands at grid row 28, and the next one at
        ' row 29.
        dataResult.Rows.Add(table.Rows(23).Item(0).ToString, Nothing, Nothing) 'offset_1
        dataResult.Rows.Add(table.Rows(25).Item(0).ToString, Nothing, Nothing) 'end_1
        ' Temperature rows 5, 6, 8 and 11 follow temperaturain, while row 7 was already set from
        ' puntorugiada. The unit is also stored in ucondtemp for use elsewhere.
        If DryRating.Variabili_Pubbliche.temperaturain = 0 Then
            dataResult.Rows(5).Cells(1).Value = "°C"
            dataResult.Rows(6).Cells(1).Value = "°C"
            dataResult.Rows(8).Cells(1).Value = "°C"
            dataResult.Rows(11).Cells(1).Value = "°C"
            DryRating.Variabili_Pubbliche.ucondtemp = "°C"
        Else
            dataResult.Rows(5).Cells(1).Value = "°F"
            dataResult.Rows(6).Cells(1).Value = "°F"
            dataResult.Rows(8).Cells(1).Value = "°F"
            dataResult.Rows(11).Cells(1).Value = "°F"
            DryRating.Variabili_Pubbliche.ucondtemp = "°F"
        End If

        ' Pressure codes 0–2 differ only in the label of row 4; rows 2 and 9 and Udeltapi are kPa
        ' for all three. A code outside 0–4 leaves these cells empty.
        If DryRating.Variabili_Pubbliche.preseserc = 0 Then
            dataResult.Rows(4).Cells(1).Value = "barg"
            dataResult.Rows(9).Cells(1).Value = "kPa"
            DryRating.Variabili_Pubbliche.Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If

        If DryRating.Variabili_Pubbliche.preseserc = 1 Then
            dataResult.Rows(4).Cells(1).Value = "ate"
            dataResult.Rows(9).Cells(1).Value = "kPa"
            DryRating.Variabili_Pubbliche.Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If

        If DryRating.Variabili_Pubbliche.preseserc = 2 Then
            dataResult.Rows(4).Cells(1).Value = "kPag"
            dataResult.Rows(9).Cells(1).Value = "kPa"
            DryRating.Variabili_Pubbliche.Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If

        If DryRating.Variabili_Pubbliche.preseserc = 3 Then
            dataResult.Rows(4).Cells(1).Value = "psig"
            dataResult.Rows(9).Cells(1).Value = "psig"
            DryRating.Variabili_Pubbliche.Udeltapi = "psig"
            dataResult.Rows(2).Cells(1).Value = "psig"
        End If

        If DryRating.Variabili_Pubbliche.preseserc = 4 Then
            dataResult.Rows(4).Cells(1).Value = "mmHg"
            dataResult.Rows(9).Cells(1).Value = "mmHg"
            DryRating.Variabili_Pubbliche.Udeltapi = "mmHg"
            dataResult.Rows(2).Cells(1).Value = "mmHg"
        End If

        ' The water pressure-drop row uses the same unit choice as Udeltapi.
        Select Case DryRating.Variabili_Pubbliche.preseserc
            Case 0, 1, 2
                dataResult.Rows(20).Cells(1).Value = "kPa"
            Case 3
                dataResult.Rows(20).Cells(1).Value = "psig"
            Case 4
                dataResult.Rows(20).Cells(1).Value = "mmHg"
        End Select

        ' Condensing temperature follows condtemp, not temperaturain, so it can differ from the
        ' other temperature rows.
        If DryRating.Variabili_Pubbliche.condtemp = 0 Then
            dataResult.Rows(21).Cells(1).Value = "°C"
        Else
            dataResult.Rows(21).Cells(1).Value = "°F"
        End If
        ' Rows 25–27 are the suction temperature, suction pressure and relative humidity rows
        ' added earlier. Their units come from the two combo boxes and a fixed percent sign.
        dataResult.Rows(25).Cells(1).Value = cmbTempAsp.Text
        dataResult.Rows(26).Cells(1).Value = cmbPressAsp.Text

        dataResult.Rows(27).Cells(1).Value = "%"

        ' Fouling codes 0, 1 and 2 each get their own unit text, with Chr(178) placed after the
        ' length unit. Any other code leaves the cell empty.
        If DryRating.Variabili_Pubbliche.fouling = 0 Then
            dataResult.Rows(22).Cells(1).Value = "m" + Chr(178) + "h°C/kcal"
        End If

        If DryRating.Variabili_Pubbliche.fouling = 1 Then
            dataResult.Rows(22).Cells(1).Value = "ft" + Chr(178) + "h°F/Btu"
        End If

        If DryRating.Variabili_Pubbliche.fouling = 2 Then
            dataResult.Rows(22).Cells(1).Value = "m" + Chr(178) + "°C/Watt"
        End If

        ' Each Conv_* factor is 1 when the default unit is in use, so multiplying by it leaves
        ' values unchanged; otherwise it carries the conversion constant.
        If DryRating.Variabili_Pubbliche.UMHeat = "Btu/min" Then
            DryRating.Variabili_Pubbliche.Conv_Btu = Kw_BTUmin
        Else
            DryRating.Variabili_Pubbliche.Conv_Btu = 1
        End If

        If DryRating.Variabili_Pubbliche.UMCond = "oz/scf" Then
            DryRating.Variabili_Pubbliche.Conv_Oz = 9.3120279699049632E-04
        Else
            DryRating.Variabili_Pubbliche.Conv_Oz = 1
        End If

        If DryRating.Variabili_Pubbliche.UMCondwater = "gal/min" Then
            DryRating.Variabili_Pubbliche.Conv_Galmin = M3h_Galmin
        Else
            DryRating.Variabili_Pubbliche.Conv_Galmin = 1
        End If

        ' Exactly one of Conv_Galhr and Conv_Lth carries a factor. gal/h uses Grh_Galh, and any
        ' other total unit uses Grh_Lth.
        If DryRating.Variabili_Pubbliche.UMTotal = "gal/h" Then
            DryRating.Variabili_Pubbliche.Conv_Galhr = Grh_Galh
            DryRating.Variabili_Pubbliche.Conv_Lth = 1
        Else
            DryRating.Variabili_Pubbliche.Conv_Galhr = 1
            DryRating.Variabili_Pubbliche.Conv_Lth = Grh_Lth
        End If
    End Sub
End Class
