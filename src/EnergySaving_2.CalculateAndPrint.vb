' Compares our dryer with a competitor's and shows how long our price difference takes to pay
' back. The Load handler translates the captions from the database, chooses the pressure unit and
' fills in our model's figures. The calculate handler checks the price and pressure boxes, works
' out two yearly savings and writes the price difference, total saving and payback into text
' boxes. Printing draws a logo and the form's current text onto one page, so results appear only
' after a calculation has run. A pale red back colour marks a bad field: calculate sets it, each
' KeyPress handler clears it, and controlloCampiValidi searches for it.
Imports System.Drawing.Printing
Imports System.IO
Public Class EnergySaving_2

    ''' <summary>
    ''' Adds two yearly savings: the energy saved by our smaller pressure drop, and the difference
    ''' in running cost taken from the competitor figures. The price difference divided by that sum
    ''' gives the payback in years.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim DeltaPiLanrotec As Double
        Dim PressAriaLanrotec As Double
        Dim ConsumoLanrotec As Double
        Dim PrezzoLanrotec As Double
        Dim SovrapressioneCompetitor As Double
        Dim PerditaCompetitor As Double
        Dim PerditaCompetitorKPa As Double
        Dim ConsumoCompetitor As Double
        Dim EnergySaving_Compet As Boolean
        Dim LitriAria As Double
        Dim PiLanrotec As Double
        Dim ConsumoLanrotecGGM As Double
        Dim ConsumoLanrotecGHM As Double
        Dim CostoMassimoAnnualeCompetitor As Double

        Dim PrezzoCompetitor As Double


        Dim ConsumoLanrotecDA As Double
        Dim SquareMeterPayBack As Double
        Dim RisparmioNostroTotale As Double
        Dim RisparmioConsumoTotale As Double


        ' An empty, zero or non-numeric field is rejected. The click stops at the
        ' first failing field, so only one field is marked at a time.
        If Not IsNumeric(txtValori6.Text) OrElse CDbl(txtValori6.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori6.BackColor = Drawing.Color.FromArgb(&HFF, &HDD, &HDD)
            Label1.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        If Not IsNumeric(txtValori2.Text) OrElse CDbl(txtValori2.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori2.BackColor = Drawing.Color.FromArgb(&HFF, &HDD, &HDD)
            Label9.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        If Not IsNumeric(txtValori3.Text) OrElse CDbl(txtValori3.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori3.BackColor = Drawing.Color.FromArgb(&HFF, &HDD, &HDD)
            Label10.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        ' All three required boxes have passed by here, so CDbl cannot fail on them. Both
        ' IsNumeric and CDbl read the text using the current culture.
        PrezzoLanrotec = CDbl(txtValori6.Text)

        ' The calculation reads ESModel, not txtDeltaPiLanrotec or txtConsumoLanrotec, so edits in
        ' those boxes reach only the printout.
        Lanrotec_DeltaPi = CDbl(ESModel(1))
        ConsumoLanrotec = ESModel(2)


        PrezzoCompetitor = CDbl(txtValori2.Text)

        SovrapressioneCompetitor = CDbl(txtValori3.Text)

        ' This box only has to be numeric, so zero is accepted. A failure shows a message but
        ' colours no field and shows no label.
        If Not IsNumeric(txtValori4.Text) Then
            MsgBox("Insert a value!")
            Exit Sub
        End If
        PerditaCompetitor = CDbl(txtValori4.Text)

        EnergySaving_Compet = optYes.Checked

        ' Example: IndiceModello 1000 gives LitriAria 100 and PiLanrotec Int(555.6) = 555.
        LitriAria = IndiceModello / 10
        PiLanrotec = Int(LitriAria / 0.18)

        ' The unit is read from the text that Load put in the box. Only psig is converted to kPa,
        ' so kPa and mmHg pass through unchanged. Example: 3 psig becomes 3 × 6.89476 = 20.68428
        ' kPa.
        If txtPressureDropMaxAirFlow.Text = "psig" Then
            PerditaCompetitorKPa = PerditaCompetitor * 6.89476
            DeltaPiLanrotec = Lanrotec_DeltaPi * 6.89476
        Else
            PerditaCompetitorKPa = PerditaCompetitor
            DeltaPiLanrotec = Lanrotec_DeltaPi
        End If

        ' Both lines use the same factor, so only the pressure difference sets the gap. With
        ' PiLanrotec 555, 20 kPa gives 8.325 kW and 10 kPa gives 4.1625 kW.
        ConsumoLanrotecGGM = ((PiLanrotec * PerditaCompetitorKPa * 0.0075) / 10) 'kW
        ConsumoLanrotecGHM = ((PiLanrotec * DeltaPiLanrotec * 0.0075) / 10) 'kW

        ' Math.Round rounds halves to even by default. Example: a 4.1625 kW gap × CostoEnergia 0.2
        ' × OreAnno 8000 = 6660. The result is negative when the competitor's drop is smaller than
        ' ours.
        RisparmioNostroTotale = Math.Round(((ConsumoLanrotecGGM - ConsumoLanrotecGHM) * CostoEnergia * OreAnno), 0)


        'Costo massimo annuale 
        CostoMassimoAnnualeCompetitor = CostoMassimoAnnuale - RisparmioAnnuale

        'Consumo annuale del Dryer
        ConsumoLanrotecDA = (CostoMassimoAnnuale * (SovrapressioneCompetitor / ConsumoLanrotec))



        ' Both branches below overwrite this value.
        SquareMeterPayBack = 0

        ' Our cost is scaled by the ratio of the competitor's figure to ours. It starts from the
        ' Energy Saving cost when Yes is picked and from the full cost otherwise. Example:
        ' CostoMassimoAnnuale 2000, RisparmioAnnuale 500 and ratio 6/4 give 1500 × 1.5 = 2250 for
        ' Yes and 2000 × 1.5 = 3000 for No. A ConsumoLanrotec of 0 yields Infinity or NaN, not an
        ' exception.
        If EnergySaving_Compet = True Then
            SquareMeterPayBack = CostoMassimoAnnualeCompetitor * (SovrapressioneCompetitor / ConsumoLanrotec)
        Else
            SquareMeterPayBack = ConsumoLanrotecDA
        End If


        ' Continuing the example, this gives 2250 − 1500 = 750 for Yes and 3000 − 1500 = 1500 for
        ' No.
        RisparmioConsumoTotale = Math.Round((SquareMeterPayBack - CostoMassimoAnnualeCompetitor), 0)


        '--------------------------------

        Dim Risparmio_Totale As Double
        ' Continuing the example, 6660 + 750 = 7410 for Yes.
        Risparmio_Totale = RisparmioNostroTotale + RisparmioConsumoTotale


        '-------------------------

        txtDifferenza_Prezzo.Text = PrezzoLanrotec - PrezzoCompetitor

        ' Both addends are already rounded, so Int only drops the fractional format and changes no
        ' value.
        txtSavingTotale.Text = Int(Risparmio_Totale).ToString

        '------------------------
        Dim payback As Double
        ' A zero total gives the marker 1000000, which the display step turns into "No payback!".
        ' Example: 2000 / 7410 is about 0.27.
        If Risparmio_Totale <> 0 Then
            payback = CDbl(txtDifferenza_Prezzo.Text) / Risparmio_Totale
        Else
            payback = 1000000
        End If



        ' When the competitor's price is higher, the model name plus " cheaper" is shown instead
        ' of a payback. Otherwise the price difference is zero or more. A positive payback shows
        ' with two decimals. A negative total shows "-". A zero difference with a positive total
        ' leaves the box empty. A zero total first formats 1000000.00 and then replaces it with
        ' "No payback!".
        If PrezzoCompetitor - PrezzoLanrotec > 0 Then
            txtPayBack.Text = txtModelDryer.Text & " cheaper"
        Else
            txtPayBack.Text = ""
            If payback > 0 Then
                txtPayBack.Text = Format(payback, "#0.00")
            ElseIf Risparmio_Totale < 0 Then
                txtPayBack.Text = "-"
            End If
            If payback = 1000000 Then
                txtPayBack.Text = "No payback!"
            End If
        End If

    End Sub


    ''' <summary>
    ''' Closes only this form.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' A new dialog is built on each click, and its printer choice is copied to PrintDoc. Any
    ''' exception is shown in a message box.
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Try
            Dim printDialog3 As New PrintDialog()
            printDialog3.Document = PrintDoc
            Dim result As DialogResult = printDialog3.ShowDialog()
            If result = DialogResult.OK Then
                PrintDoc.PrinterSettings = printDialog3.PrinterSettings
                ' Print raises PrintPage. That handler never sets HasMorePages, so exactly one
                ' page prints.
                PrintDoc.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws from what the boxes currently show and recalculates nothing. ScalaStampa runs before
    ''' On Error Resume Next, so only the statements after it have their errors skipped.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ScalaStampa(e.Graphics)
        ' From here on, any failing statement is skipped. A missing logo file, or a BRAND not
        ' listed below, leaves img as Nothing, so DrawImage and Dispose fail silently and the page
        ' prints without a logo.
        On Error Resume Next
        Dim x As Integer = e.MarginBounds.X
        Dim y As Integer = e.MarginBounds.Y
        Dim intCurrentPage As Integer = 0
        Dim img As Image
        ' Runs before any StampaRow entry is read below.
        RecuperaRigheDiStampa()

        Select Case BRAND
            Case "LANROTEC"
                ' This path is relative to the current working directory. The other three are
                ' built from the application's base directory.
                img = Image.FromFile("logo_seldelio2.png")
            Case "PRISAVEL"
                img = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\prisavel" & ".png"))
            Case "TALSANOR"
                img = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\logo-talsanor" & ".png"))
            Case "SOLVOTIA_BRAMERIX"
                img = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ".\Image\solvotia.bmp"))
        End Select

        ' The logo's vertical position is fixed at 30 and does not depend on the margins.
        e.Graphics.DrawImage(img, x + 125, 30)
        img.Dispose()

        ' Labels go in a left column at 32 and values at 550. Rows are 20 apart and sections 50
        ' apart.
        Dim x1 As Integer = 32 'ingombro della stampa
        Dim y1 As Integer = y + 100
        Dim myPen As Pen = Pens.Black
        Dim myBrush As New SolidBrush(Color.Black)
        e.Graphics.DrawLine(myPen, x1, y1, x1 + 700, y1)
        y1 += 25
        e.Graphics.DrawString(StampaRow(0), New Font("arial", 10, FontStyle.Regular), myBrush, x1, y1)
        ' The Date is turned into text using the current culture.
        e.Graphics.DrawString(Today, New Font("arial", 10, FontStyle.Regular), myBrush, x1 + 150, y1)
        y1 += 25
        e.Graphics.DrawString(StampaRow(1), New Font("arial", 10, FontStyle.Regular), myBrush, x1, y1)
        e.Graphics.DrawString(RIFERIMENTO, New Font("arial", 10, FontStyle.Regular), myBrush, x1 + 150, y1)

        y1 += 25
        e.Graphics.DrawString(StampaRow(2), New Font("arial", 10, FontStyle.Regular), myBrush, x1, y1)
        e.Graphics.DrawString(CLIENTE, New Font("arial", 10, FontStyle.Regular), myBrush, x1 + 150, y1)

        y1 += 32
        e.Graphics.DrawLine(myPen, x1, y1, x1 + 720, y1)

        y1 += 45

        ' Only the language value "I" gets Italian text here. Every other value gets English.
        If language <> "I" Then
            e.Graphics.DrawString("OUR DRYER", New Font("arial", 12, FontStyle.Underline), myBrush, x1, y1)
        Else
            e.Graphics.DrawString("NOSTRO DRYER", New Font("arial", 12, FontStyle.Underline), myBrush, x1, y1)
        End If

        y1 += 55
        If language <> "I" Then
            e.Graphics.DrawString("Dryer Model", New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        Else
            e.Graphics.DrawString("Nostro modello", New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        End If
        x1 = 550
        e.Graphics.DrawString(txtModelDryer.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)

        x1 = 32
        y1 += 20
        e.Graphics.DrawString(lblBuyPrice.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        ' TextBox3 holds the currency symbol set in Load, printed before the value.
        e.Graphics.DrawString(TextBox3.Text & "     " & txtValori6.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(lblFullLoadPres.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        ' TextBox5 was copied from TextBox9 in Load.
        e.Graphics.DrawString(TextBox5.Text & "    " & txtConsumoLanrotec.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(lblPressureDrop.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        e.Graphics.DrawString(TextBox8.Text & "     " & txtDeltaPiLanrotec.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)

        x1 = 32
        y1 += 50
        e.Graphics.DrawString(lblConcorrenza.Text, New Font("arial", 12, FontStyle.Underline), myBrush, x1, y1)

        y1 += 50
        e.Graphics.DrawString(Label3.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        e.Graphics.DrawString(TextBox12.Text & "     " & txtValori2.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(Label4.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        e.Graphics.DrawString(TextBox9.Text & "     " & txtValori3.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(Label2.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        ' Prints the same unit that the calculation checked for psig.
        e.Graphics.DrawString(txtPressureDropMaxAirFlow.Text & "     " & txtValori4.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(Label5.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)

        x1 = 550
        ' Reads the option as it is now, which may differ from its state at the last calculation.
        If optYes.Checked = True Then
            e.Graphics.DrawString("YES", New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        Else
            e.Graphics.DrawString("NO", New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        End If


        x1 = 32
        y1 += 50
        If language <> "I" Then
            e.Graphics.DrawString("OUR SAVING VS COMPETITOR SAVING", New Font("arial", 12, FontStyle.Underline), myBrush, x1, y1)
        Else
            e.Graphics.DrawString("CONFRONTO TRA I DUE RISPARMI", New Font("arial", 12, FontStyle.Underline), myBrush, x1, y1)
        End If

        x1 = 32
        y1 += 50
        e.Graphics.DrawString(lblPriceDifference.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        e.Graphics.DrawString(TextBox3.Text & "     " & txtDifferenza_Prezzo.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(Label6.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        e.Graphics.DrawString(TextBox3.Text & "    " & txtSavingTotale.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 32
        y1 += 20
        e.Graphics.DrawString(Label7.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)
        x1 = 550
        ' Shows the payback text left by the last calculation, or an empty box if none has run.
        e.Graphics.DrawString(txtPayBack.Text, New Font("arial", 9, FontStyle.Regular), myBrush, x1, y1)

        Dim printArea As Drawing.Rectangle
        ' The footer band runs from 10 pixels above the bottom margin to the page's bottom edge,
        ' and its text is centred across the margin width.
        printArea = New Drawing.Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom)
        Dim sf As StringFormat = New StringFormat()
        sf.LineAlignment = StringAlignment.Near
        sf.Alignment = StringAlignment.Center
        e.Graphics.DrawString("Software: " & programma, New Font("arial", 9, FontStyle.Regular), myBrush, printArea, sf)
    End Sub

    ''' <summary>
    ''' TraduciForm runs first. The captions below are then set in code for both languages, so they
    ''' never come from the database.
    ''' </summary>
    Private Sub EnergySaving_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TraduciForm()
        Me.Text = programma & " - " & labelGeneric
        If language <> "I" Then
            lblDetail_2.Text = "  Our Dryer  "
        Else
            lblDetail_2.Text = "  Nostro Dryer  "
        End If


        txtModelDryer.Text = ESModel(0)


        If language <> "I" Then
            lblConfrontoRisparmi.Text = " Our saving VS Competitor saving "
        Else
            lblConfrontoRisparmi.Text = " Confronto tra i due risparmi "
        End If


        ' Values 0 to 4 are mapped. Any other value leaves the designer's text, which the
        ' calculation then treats as not psig.
        Select Case preseserc
            Case 0, 1, 2
                txtPressureDropMaxAirFlow.Text = "kPa"
            Case 3
                txtPressureDropMaxAirFlow.Text = "psig"
            Case 4
                txtPressureDropMaxAirFlow.Text = "mmHg"
        End Select


        ' Both unit boxes for our dryer copy the chosen pressure unit.
        TextBox8.Text = txtPressureDropMaxAirFlow.Text
        txtConsumoLanrotec.Text = ESModel(2)
        txtDeltaPiLanrotec.Text = ESModel(1)
        TextBox5.Text = TextBox9.Text
        ' The currency symbol is shared by the price boxes for both dryers.
        TextBox3.Text = SimboloMoneta
        TextBox12.Text = TextBox3.Text


        If language <> "I" Then
            lblPriceDifference.Text = "Price difference (Us - Competitor)"
            Label6.Text = "1 year operating cost difference (Competitor - Us)"
            Label7.Text = "Price difference  payback time  (years)"
        Else
            lblPriceDifference.Text = "Differenza di prezzo (Nostro - Concorrenza)"
            Label6.Text = "Differ. costo operativo in 1 anno (Concorr. - Nostro)"
            Label7.Text = "Tempo di recupero differenza prezzo (anni)"
        End If

    End Sub

    ''' <summary>
    ''' Reads the caption rows for this form and assigns them by position, rows 0 to 8. Rows 1 to 3
    ''' label both dryers. Any error, such as a failed connection, an unknown column or fewer rows,
    ''' is swallowed. Captions already assigned keep their new text and the rest keep the designer's
    ''' text.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            Dim sql As String
            Dim con As New Data.OleDb.OleDbConnection
            con.ConnectionString = My.Settings.DryRatingConnectionString1
            con.Open()
            Dim da As OleDb.OleDbDataAdapter
            Dim dt = New Data.DataTable
            ' The selected column is named by language, so that value must match a column of
            ' tbl_DryRating.
            sql = "SELECT NomeControllo ," & language & " FROM tbl_DryRating where form='EnergySaving_2'"
            da = New OleDb.OleDbDataAdapter(sql, con)

            ' The connection is closed whether or not Fill throws. The outer Catch then hides the
            ' error.
            Try
                da.Fill(dt)
            Finally
                con.Close()
            End Try

            lblModelDryer.Text = dt.Rows(0).Item(1).ToString
            lblBuyPrice.Text = dt.Rows(1).Item(1).ToString
            lblFullLoadPres.Text = dt.Rows(2).Item(1).ToString
            lblPressureDrop.Text = dt.Rows(3).Item(1).ToString
            Label3.Text = dt.Rows(1).Item(1).ToString
            Label4.Text = dt.Rows(2).Item(1).ToString
            Label2.Text = dt.Rows(3).Item(1).ToString
            Label5.Text = dt.Rows(4).Item(1).ToString
            btnCalculate.Text = dt.Rows(5).Item(1).ToString
            btnBack.Text = dt.Rows(6).Item(1).ToString
            btnStampa.Text = dt.Rows(7).Item(1).ToString
            lblConcorrenza.Text = dt.Rows(8).Item(1).ToString


        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Checks only the form's direct child controls, not controls inside containers. It compares
    ''' ToArgb values because Color equality also compares names and known-colour state.
    ''' </summary>
    Private Function controlloCampiValidi() As Boolean
        controlloCampiValidi = True

        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Then
                If c.BackColor.ToArgb = Color.FromArgb(&HFF, &HDD, &HDD).ToArgb Then
                    controlloCampiValidi = False
                End If
            End If
        Next
        Return controlloCampiValidi
    End Function

    ''' <summary>
    ''' Any key clears this box's mark, even one that leaves the text unchanged. Label8 is hidden
    ''' only when no other box keeps the mark.
    ''' </summary>
    Private Sub txtValori6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValori6.KeyPress
        txtValori6.BackColor = System.Drawing.SystemColors.Window
        Label1.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If
    End Sub

    Private Sub txtValori2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValori2.KeyPress
        txtValori2.BackColor = System.Drawing.SystemColors.Window
        Label9.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If

    End Sub

    Private Sub txtValori3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValori3.KeyPress
        txtValori3.BackColor = System.Drawing.SystemColors.Window
        Label10.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If

    End Sub
End Class
