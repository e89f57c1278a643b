' Sets up the selection form's captions, brand and product-range controls, and clears error marks
' as the user types in the input boxes. Each KeyPress handler resets its own box's background and
' hides its own warning label, then calls controlloCampiValidi to decide whether the general
' warning Label1 can also be hidden. TraduciForm reads one query's rows in order and assigns each
' row, by position, to a control or a string field. Gamme_Lanrotec reads option buttons and shared
' values (GammaDryer, HERTZ50, Variabili_Pubbliche.AIR) to enable range options and fill cmbModel,
' then rewrites the shared MDL table.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.Sql


Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form



    '   intercettazione campi cambiati prima del clear
    Private Sub txtAirFlow_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAirFlow.KeyPress
        ' The reset comes before controlloCampiValidi runs, so this box no longer counts as
        ' invalid and only the other boxes decide whether Label1 hides. KeyPress fires on every
        ' key, so any keystroke clears the mark, whatever the resulting text is.
        txtAirFlow.BackColor = System.Drawing.SystemColors.Window
        ' Label2 is shared with txtTempAirIngEssic, so typing in either box hides it.
        Label2.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    '   funzione che controlla se i campi di input hanno valori non validi
    '   in tal caso restituisce False
    Private Function controlloCampiValidi() As Boolean
        ' Starting at True means a frame with no controls, or no TextBox, reports all fields as
        ' valid.
        Dim esito As Boolean = True
        ' Only direct children of frameInput are visited, so a TextBox inside a nested container
        ' inside the frame is never checked.
        For Each ctrl As Control In frameInput.Controls
            If TypeOf ctrl Is TextBox Then
                ' ARGB integers are compared instead of Color values because Color equality also
                ' compares name state, and a named colour with the same components would not
                ' match. For example, a box whose BackColor is (255, 221, 221) makes the result
                ' False, while any other colour leaves it unchanged.
                If ctrl.BackColor.ToArgb = Color.FromArgb(255, 221, 221).ToArgb Then

                    ' There is no early exit; the loop finishes, but once the result is False it
                    ' stays False.
                    esito = False
                End If
            End If
        Next

        Return esito
    End Function

    ''' <summary>
    ''' Follows the same pattern as txtAirFlow_KeyPress and hides the same Label2.
    ''' </summary>
    Private Sub txtTempAirIngEssic_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAirIngEssic.KeyPress
        txtTempAirIngEssic.BackColor = System.Drawing.SystemColors.Window
        Label2.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub
    '   ----------------------------------------------------------------------------

    '   Procedura di Traduzione per i testi
    Private Sub TraduciForm()

        Try

            ' Despite its name, this variable holds the connection object, not a string.
            Dim connString As New System.Data.OleDb.OleDbConnection

            connString.ConnectionString = My.Settings.DryRatingConnectionString1
            connString.Open()

            Dim query As String = ""
            Dim dt As New DataTable

            ' Translations are stored one column per language, with the language name used as the
            ' column. Doubling any ']' keeps that name inside the bracketed identifier. Ordering
            ' by ID matters because the code below maps row index to control, so inserting or
            ' removing a row in the table shifts every later caption.
            query = "SELECT NomeControllo ,[" + Replace(language, "]", "]]") + "] FROM tbl_DryRating where form='FormSelection' order by ID"

            Dim da As New OleDb.OleDbDataAdapter(query, connString)

            ' The Finally closes the connection even when Fill throws, and the exception then goes
            ' on to the outer Catch.
            Try
                da.Fill(dt)
            Finally
                connString.Close()
            End Try

            ' Item(1) is the language column; NomeControllo is selected but never read. If a row
            ' index is past the end of the table, the exception is absorbed by the outer Catch,
            ' and that control and every later one keep their previous text.
            lblFluidoAlCon.Text = dt.Rows(0).Item(1).ToString
            optAria.Text = dt.Rows(1).Item(1).ToString
            optAcqua.Text = dt.Rows(2).Item(1).ToString

            lblSelectionMode.Text = dt.Rows(3).Item(1).ToString
            optManuale.Text = dt.Rows(4).Item(1).ToString
            optAutomatico.Text = dt.Rows(5).Item(1).ToString

            lblReFrigerante.Text = dt.Rows(6).Item(1).ToString
            lblFrequency.Text = dt.Rows(7).Item(1).ToString
            lblFamModelli.Text = dt.Rows(8).Item(1).ToString
            lblModel.Text = dt.Rows(9).Item(1).ToString

            lblDatiInput.Text = dt.Rows(10).Item(1).ToString
            SSTab1.TabPages(0).Text = dt.Rows(11).Item(1).ToString
            SSTab1.TabPages(1).Text = dt.Rows(12).Item(1).ToString

            lblCondtions.Text = dt.Rows(13).Item(1).ToString
            lblAirFlow.Text = dt.Rows(14).Item(1).ToString
            lblAirWorkPressure.Text = dt.Rows(15).Item(1).ToString
            lblTempAirIngEssic.Text = dt.Rows(16).Item(1).ToString
            lblDewPoint.Text = dt.Rows(17).Item(1).ToString
            lblPressAsp.Text = dt.Rows(18).Item(1).ToString

            lblTempAsp.Text = dt.Rows(19).Item(1).ToString
            lblUMREL.Text = dt.Rows(20).Item(1).ToString
            ' Both fluid-specific texts are kept in fields, but only the one matching the current
            ' fluid option is shown here.
            etichettaAria = dt.Rows(21).Item(1).ToString
            etichettaAcqua = dt.Rows(22).Item(1).ToString
            ' Any state other than optAria checked, including neither fluid selected, shows the
            ' water text.
            If optAria.Checked = True Then
                lblTempAirAcqRaffCond.Text = etichettaAria
            Else
                lblTempAirAcqRaffCond.Text = etichettaAcqua
            End If


            lblTempCond.Text = dt.Rows(23).Item(1).ToString
            lblCoeffSporCond.Text = dt.Rows(24).Item(1).ToString
            btnCompute.Text = dt.Rows(25).Item(1).ToString
            ' Label1 is the general warning that the KeyPress handlers hide once no field still
            ' carries the invalid tint.
            Label1.Text = dt.Rows(26).Item(1).ToString

            btnClear.Text = dt.Rows(27).Item(1).ToString
            ' _results, like contPrint below, receives its text as a string field rather than on a
            ' control.
            _results = dt.Rows(28).Item(1).ToString

            tsbtnCanc.Text = dt.Rows(30).Item(1).ToString
            tsbtnDesel.Text = dt.Rows(29).Item(1).ToString
            tsbtnSel.Text = dt.Rows(31).Item(1).ToString

            ' Row 32 supplies the same caption for all three export buttons.
            tsbnPDF.Text = dt.Rows(32).Item(1).ToString
            tsbWordExport.Text = dt.Rows(32).Item(1).ToString
            tsbExcelExport.Text = dt.Rows(32).Item(1).ToString
            contPrint = dt.Rows(33).Item(1).ToString
            lblNotaDew.Text = dt.Rows(34).Item(1).ToString

        Catch ex As Exception

        End Try
    End Sub
    '   ---------------------------------------------------------------------------------------------

    Private Sub txtAirWorkPressure_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAirWorkPressure.KeyPress
        ' Same pattern as the other handlers, but paired with Label3.
        txtAirWorkPressure.BackColor = System.Drawing.SystemColors.Window
        Label3.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtDewPoint_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDewPoint.KeyPress
        ' From here on, each handler pairs one box with its own label: txtDewPoint with Label5,
        ' txtPressAsp with Label6, txtTempAsp with Label7, txtUMREL with Label8,
        ' txtTempAirAcqRaffCond with Label9, txtTempCond with Label10 and txtCoeffSporCond with
        ' Label11.
        txtDewPoint.BackColor = System.Drawing.SystemColors.Window
        Label5.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtPressAsp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPressAsp.KeyPress
        txtPressAsp.BackColor = System.Drawing.SystemColors.Window
        Label6.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtTempAsp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAsp.KeyPress
        txtTempAsp.BackColor = System.Drawing.SystemColors.Window
        Label7.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtUMREL_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUMREL.KeyPress
        txtUMREL.BackColor = System.Drawing.SystemColors.Window
        Label8.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtTempAirAcqRaffCond_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAirAcqRaffCond.KeyPress
        txtTempAirAcqRaffCond.BackColor = System.Drawing.SystemColors.Window
        Label9.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtTempCond_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempCond.KeyPress
        txtTempCond.BackColor = System.Drawing.SystemColors.Window
        Label10.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    Private Sub txtCoeffSporCond_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCoeffSporCond.KeyPress
        txtCoeffSporCond.BackColor = System.Drawing.SystemColors.Window
        Label11.Visible = False
        If controlloCampiValidi() = True Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the program name, and where listed the logo, for the configured BRAND. A BRAND not
    ''' listed here changes nothing. BELRANOR_US, BELRANOR and CHAMPION set DITTA instead of an
    ''' image, and QUAVARIX sets only the name, so in those cases PictureBox1 keeps whatever image it
    ''' had.
    ''' </summary>
    Private Sub CaricaBrand()
        Select Case BRAND

            Case "PRISAVEL"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.prisavel
            Case "LANROTEC"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_seldelio
            ' DH, DH_US and DH_AUS produce identical results, as do the TORNETOR and TALSANOR
            ' variants, so the suffix makes no difference to the name or logo.
            Case "DH_US"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_dh
            Case "DH"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_dh
            Case "DH_AUS"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_dh
            Case "TORNETOR"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.seldelio_tornetor
            Case "TORNETOR_US"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.seldelio_tornetor
            Case "TALSANOR"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_talsanor
            Case "TALSANOR_US"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_talsanor
            Case "TALSANOR_AUS"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.logo_talsanor
            Case "BELRANOR_US"
                lblNomeProgramma.Text = programma
                DITTA = "Belranor US"
            Case "BELRANOR"
                lblNomeProgramma.Text = programma
                DITTA = "Belranor EU"
            Case "CHAMPION"
                lblNomeProgramma.Text = programma
                DITTA = "Brand C"
            Case "QUAVARIX"
                lblNomeProgramma.Text = programma
            Case "SOLVOTIA_BRAMERIX"
                lblNomeProgramma.Text = programma
                PictureBox1.Image = My.Resources.solvotia

        End Select
    End Sub

    ''' <summary>
    ''' Works in three independent stages: it enables range options from the refrigerant, fluid and
    ''' frequency buttons, fills cmbModel from GammaDryer, then rewrites the MDL table. The model
    ''' list is chosen from GammaDryer, not from which range option is checked or enabled.
    ''' </summary>
    Private Sub Gamme_Lanrotec()
        Dim selezionaProdotto As String

        ' The captions are fixed in code, not translated, and optSPL is captioned "SPE" while
        ' GammaDryer uses the key "SPL" for the same list.
        optSPL.Text = "SPE"
        optSPH.Text = "SPH"
        optPST.Text = "PST"
        optPSH.Text = "PSH"
        optZENMEREX.Text = "ZENMEREX"


        ' The five rules are checked in sequence. If none matches, for example when no refrigerant
        ' is checked or R134a is checked with no fluid, each option keeps its earlier Enabled
        ' state. For example, R134a with air at 50 Hz enables SPE and SPH, while at 60 Hz only SPE
        ' is enabled. R134a with water disables all five options at either frequency.
        If optR134a.Checked = True And optAcqua.Checked = True And (opt50Hz.Checked = True Or opt60Hz.Checked = True) Then
            optSPL.Enabled = False
            optSPH.Enabled = False
            optPSH.Enabled = False
            optPST.Enabled = False
            optZENMEREX.Enabled = False
        End If

        If optR134a.Checked = True And optAria.Checked = True And opt50Hz.Checked = True Then
            optSPL.Enabled = True
            optSPH.Enabled = True
            optPSH.Enabled = False
            optPST.Enabled = False
            optZENMEREX.Enabled = False
        End If

        If optR134a.Checked = True And optAria.Checked = True And opt60Hz.Checked = True Then
            optSPL.Enabled = True
            optSPH.Enabled = False
            optPSH.Enabled = False
            optPST.Enabled = False
            optZENMEREX.Enabled = False
        End If

        ' For R407C, the fluid only has to be one of the two; the frequency alone decides the
        ' result. At 50 Hz, PSH, PST and ZENMEREX are enabled, and at 60 Hz only PST is.
        If optR407C.Checked = True And (optAcqua.Checked = True Or optAria.Checked = True) And opt50Hz.Checked = True Then
            optSPL.Enabled = False
            optSPH.Enabled = False
            optPSH.Enabled = True
            optPST.Enabled = True
            optZENMEREX.Enabled = True
        End If
        If optR407C.Checked = True And (optAcqua.Checked = True Or optAria.Checked = True) And opt60Hz.Checked = True Then
            optSPL.Enabled = False
            optSPH.Enabled = False
            optPSH.Enabled = False
            optPST.Enabled = True
            optZENMEREX.Enabled = False
        End If


        ' Each recognised key first sets cmbModel's text to "(none)" and then clears and refills
        ' the items, so any earlier model choice is discarded. A GammaDryer value other than SPL,
        ' NGB, PST, PSH or ZENMEREX leaves cmbModel's text and items untouched.
        selezionaProdotto = GammaDryer
        Select Case selezionaProdotto
            Case "SPL"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                cmbModel.Items.Add("SPE 004")
                cmbModel.Items.Add("SPE 007")
                cmbModel.Items.Add("SPE 009")
                cmbModel.Items.Add("SPE 014")
                cmbModel.Items.Add("SPE 018")
                cmbModel.Items.Add("SPE 026")
                cmbModel.Items.Add("SPE 026-ES")
                cmbModel.Items.Add("SPE 032")
                cmbModel.Items.Add("SPE 032-ES")
                cmbModel.Items.Add("SPE 040")
                cmbModel.Items.Add("SPE 040-ES")
                cmbModel.Items.Add("SPE 052")
                cmbModel.Items.Add("SPE 052-ES")
                cmbModel.Items.Add("SPE 062")
                cmbModel.Items.Add("SPE 062-ES")
                cmbModel.Items.Add("SPE 080")
                cmbModel.Items.Add("SPE 080-ES")
                cmbModel.Items.Add("SPE 100")
                cmbModel.Items.Add("SPE 100-ES")
            ' The key "NGB" fills the list with SPH models.
            Case "NGB"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                cmbModel.Items.Add("SPH 004")
                cmbModel.Items.Add("SPH 006")
                cmbModel.Items.Add("SPH 012")
                cmbModel.Items.Add("SPH 018")
            Case "PST"

                'imposto il testo dentro la combo
                cmbModel.Text = "(none)"
                'riempio la combo
                cmbModel.Items.Clear()
                ' HERTZ50 = 1 selects the first pair of lists, and any other value selects the
                ' second; AIR = 1 picks the longer list of each pair. With HERTZ50 = 1, AIR = 1
                ' gives 20 models starting at PST 075, and other AIR values give 15 starting at
                ' PST 220. Otherwise, AIR = 1 gives 17 models starting at PST 070, and other
                ' values give 12 starting at PST 250. Each shorter list is the tail of the longer
                ' one.
                If HERTZ50 = 1 Then
                    If Variabili_Pubbliche.AIR = 1 Then
                        cmbModel.Items.Add("PST 075")
                        cmbModel.Items.Add("PST 095")
                        cmbModel.Items.Add("PST 120")
                        cmbModel.Items.Add("PST 140")
                        cmbModel.Items.Add("PST 180")
                        cmbModel.Items.Add("PST 220")
                        cmbModel.Items.Add("PST 260")
                        cmbModel.Items.Add("PST 300")
                        cmbModel.Items.Add("PST 350")
                        cmbModel.Items.Add("PST 460")
                        cmbModel.Items.Add("PST 520")
                        cmbModel.Items.Add("PST 630")
                        cmbModel.Items.Add("PST 750")
                        cmbModel.Items.Add("PST 900")
                        cmbModel.Items.Add("PST 1200")
                        cmbModel.Items.Add("PST 1500")
                        cmbModel.Items.Add("PST 1800")
                        cmbModel.Items.Add("PST 2400T")
                        cmbModel.Items.Add("PST 3000T")
                        cmbModel.Items.Add("PST 3600T")
                    Else
                        cmbModel.Items.Add("PST 220")
                        cmbModel.Items.Add("PST 260")
                        cmbModel.Items.Add("PST 300")
                        cmbModel.Items.Add("PST 350")
                        cmbModel.Items.Add("PST 460")
                        cmbModel.Items.Add("PST 520")
                        cmbModel.Items.Add("PST 630")
                        cmbModel.Items.Add("PST 750")
                        cmbModel.Items.Add("PST 900")
                        cmbModel.Items.Add("PST 1200")
                        cmbModel.Items.Add("PST 1500")
                        cmbModel.Items.Add("PST 1800")
                        cmbModel.Items.Add("PST 2400T")
                        cmbModel.Items.Add("PST 3000T")
                        cmbModel.Items.Add("PST 3600T")
                    End If

                Else
                    If Variabili_Pubbliche.AIR = 1 Then
                        cmbModel.Items.Add("PST 070")
                        cmbModel.Items.Add("PST 090")
                        cmbModel.Items.Add("PST 130")
                        cmbModel.Items.Add("PST 150")
                        cmbModel.Items.Add("PST 175")
                        cmbModel.Items.Add("PST 250")
                        cmbModel.Items.Add("PST 280")
                        cmbModel.Items.Add("PST 340")
                        cmbModel.Items.Add("PST 390")
                        cmbModel.Items.Add("PST 490")
                        cmbModel.Items.Add("PST 560")
                        cmbModel.Items.Add("PST 700")
                        cmbModel.Items.Add("PST 840")
                        cmbModel.Items.Add("PST 1020")
                        cmbModel.Items.Add("PST 1320")
                        cmbModel.Items.Add("PST 1650")
                        cmbModel.Items.Add("PST 1980")
                    Else
                        cmbModel.Items.Add("PST 250")
                        cmbModel.Items.Add("PST 280")
                        cmbModel.Items.Add("PST 340")
                        cmbModel.Items.Add("PST 390")
                        cmbModel.Items.Add("PST 490")
                        cmbModel.Items.Add("PST 560")
                        cmbModel.Items.Add("PST 700")
                        cmbModel.Items.Add("PST 840")
                        cmbModel.Items.Add("PST 1020")
                        cmbModel.Items.Add("PST 1320")
                        cmbModel.Items.Add("PST 1650")
                        cmbModel.Items.Add("PST 1980")
                    End If

                End If
            Case "PSH"
                'imposto il testo dentro la combo
                cmbModel.Text = "(none)"
                'riempio la combo
                cmbModel.Items.Clear()
                ' AIR = 1 gives all 14 models; any other value gives only the last 7, starting at
                ' PSH 290.
                If Variabili_Pubbliche.AIR = 1 Then
                    cmbModel.Items.Add("PSH 030")
                    cmbModel.Items.Add("PSH 045")
                    cmbModel.Items.Add("PSH 065")
                    cmbModel.Items.Add("PSH 090")
                    cmbModel.Items.Add("PSH 120")
                    cmbModel.Items.Add("PSH 160")
                    cmbModel.Items.Add("PSH 200")
                    cmbModel.Items.Add("PSH 290")
                    cmbModel.Items.Add("PSH 380")
                    cmbModel.Items.Add("PSH 460")
                    cmbModel.Items.Add("PSH 630")
                    cmbModel.Items.Add("PSH 800")
                    cmbModel.Items.Add("PSH 1000")
                    cmbModel.Items.Add("PSH 1200")
                Else
                    cmbModel.Items.Add("PSH 290")
                    cmbModel.Items.Add("PSH 380")
                    cmbModel.Items.Add("PSH 460")
                    cmbModel.Items.Add("PSH 630")
                    cmbModel.Items.Add("PSH 800")
                    cmbModel.Items.Add("PSH 1000")
                    cmbModel.Items.Add("PSH 1200")
                End If
            Case "ZENMEREX"
                'imposto il testo dentro la combo
                cmbModel.Text = "(none)"
                'riempio la combo
                cmbModel.Items.Clear()
                ' For ZENMEREX it is water that gets the longer list, adding ZENMEREX 280 and ZENMEREX 350.
                If Variabili_Pubbliche.AIR = 1 Then
                    cmbModel.Items.Add("ZENMEREX 130")
                    cmbModel.Items.Add("ZENMEREX 170")
                    cmbModel.Items.Add("ZENMEREX 225")
                Else
                    cmbModel.Items.Add("ZENMEREX 130")
                    cmbModel.Items.Add("ZENMEREX 170")
                    cmbModel.Items.Add("ZENMEREX 225")
                    cmbModel.Items.Add("ZENMEREX 280")
                    cmbModel.Items.Add("ZENMEREX 350")
                End If

        End Select

        ' gamma NGS
        MDL(1) = 0
        ' MDL is rewritten on every call, whatever the selections above. Every entry is a fixed
        ' constant except MDL(18) and MDL(37), which copy NumeroModelli as it stands at call time.
        MDL(2) = 4
        MDL(3) = 6
        MDL(4) = 9
        MDL(5) = 12
        MDL(6) = 18
        MDL(7) = 24
        MDL(8) = 30
        MDL(9) = 40
        MDL(10) = 50
        MDL(11) = 60
        MDL(12) = 80
        MDL(13) = 100
        ' gamma SL
        MDL(14) = 0
        MDL(15) = 75
        MDL(16) = 95
        ' gamma SH
        MDL(17) = 0
        MDL(18) = NumeroModelli
        MDL(19) = 140
        MDL(20) = 180
        MDL(21) = 220
        MDL(22) = 260
        MDL(23) = 300
        MDL(24) = 350
        MDL(25) = 460
        MDL(26) = 520
        MDL(27) = 630
        MDL(28) = 750
        MDL(29) = 900
        MDL(30) = 1200
        MDL(31) = 1500
        MDL(32) = 1800
        ' gamma PSH
        MDL(33) = 30
        MDL(34) = 45
        MDL(35) = 65
        MDL(36) = 90
        MDL(37) = NumeroModelli
        MDL(38) = 160
        MDL(39) = 200
        MDL(40) = 230
        MDL(41) = 290
        MDL(42) = 380
        MDL(43) = 460
        MDL(44) = 630
        ' gamma TDE
        MDL(45) = 0
        MDL(46) = 0
        MDL(47) = 0
        MDL(48) = 0
        MDL(49) = 0
        MDL(50) = 0
        MDL(51) = 0
        MDL(52) = 0
        MDL(53) = 0
        MDL(54) = 0
        MDL(55) = 0
        MDL(56) = 0
        ' gamma TDES
        MDL(57) = 0
        MDL(58) = 0
        MDL(59) = 0
        MDL(60) = 0
        MDL(61) = 0
        MDL(62) = 0
        MDL(63) = 0
        MDL(64) = 0
        MDL(65) = 0
        MDL(66) = 0
        MDL(67) = 0
        MDL(68) = 0
        ' gamma TSM
        MDL(69) = 0
        MDL(70) = 0
        MDL(71) = 0
        MDL(72) = 0
        MDL(73) = 0
        ' gamma ZENMEREX
        MDL(74) = 4
        MDL(75) = 6
        MDL(76) = 12
        MDL(77) = 18
        MDL(78) = 130
        MDL(79) = 170
        MDL(80) = 225
        MDL(81) = 280
        MDL(82) = 350
        'gamma PST
        MDL(83) = 0
        MDL(84) = 0
        MDL(85) = 0
        MDL(86) = 0
        MDL(87) = 0
        MDL(88) = 0
        MDL(89) = 0
        MDL(90) = 0
        MDL(91) = 0
        MDL(92) = 0
        ' gamma PST T
        MDL(100) = 2400
        MDL(101) = 3000
        MDL(102) = 3600
        'gamma PSH X
        MDL(103) = 800
        MDL(104) = 1000
        MDL(105) = 1200

        ' MDL(106) and MDL(107) are zeroed on every call, outside any labelled range.
        MDL(106) = 0
        MDL(107) = 0
    End Sub
End Class
