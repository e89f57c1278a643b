' Compares the yearly energy cost of our dryer with a competitor's and works out how long a
' purchase price difference takes to pay back. On load the form fills its fields from ESModel,
' sets up unit factors and translates captions from a database table. Calculate checks the inputs,
' turns each pressure drop into extra compressor kW, adds each dryer's own consumption, and
' multiplies by energy cost and yearly hours. The unit combos keep their conversion factor in Tag
' and rescale the shown values, with oldIndex1 and oldIndex2 marking the last index they handled.
' Print and PDF export draw the current field texts in the same layout.
Imports System.IO
Imports System.IO.File

Public Class frmCostComp

    ''' <summary>
    ''' Compressor efficiency per unit of shown flow, paired with cmpAriaPotenza through power =
    ''' required flow * cmbEffCmpAriaUM.Tag * efficiency. For example, a flow of 600 with Tag 1/60
    ''' and 5.5 gives 10 * 5.5 = 55.0.
    ''' </summary>
    Public cmpAriaEfficenza As Double = 5.5
    Public cmpAriaPotenza As Double = 0
    ''' <summary>
    ''' Filled at load from ESModel(7) and ESModel(8), or from ESModel(3) and ESModel(1) when item 7
    ''' is empty. The flow is kept in m³/h, since multiplying it by a Tag of 1 is captioned m³/h.
    ''' </summary>
    Public LanrotecPortataRichiesta As Double = 0
    Public LanrotecDeltaPcalcolata As Double = 0
    ''' <summary>
    ''' Last index each unit combo handled. Because both start at 0, selecting index 0 during Load
    ''' matches and leaves the values unconverted.
    ''' </summary>
    Dim oldIndex1 As Integer = 0
    Dim oldIndex2 As Integer = 0
    ''' <summary>
    ''' Base pressure-drop caption, captured once in TraduciForm so the flow combo can rebuild the
    ''' caption without appending to an already extended text.
    ''' </summary>
    Dim strPressureLabel As String
    ''' <summary>
    ''' The order matters here: cmbEffCmpAriaUM.Tag must be set before the power is derived, and
    ''' TraduciForm runs last because it reads the flow and that Tag to build the pressure caption.
    ''' </summary>
    Private Sub EnergySaving_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = (programma & " - " & labelGeneric)
        ' These captions are only defaults, and TraduciForm may later overwrite them from the
        ' database.
        If language <> "I" Then
            lblDetail_2.Text = "  Our Dryer  "
            lblPriceDifference.Text = "Price difference (Us - Competitor)"
            Label6.Text = "1 year operating cost difference (Competitor - Us)"
            Label7.Text = "Price difference  payback time  (years)"
        Else
            lblDetail_2.Text = "  Nostro Dryer  "
            lblPriceDifference.Text = "Costo d'esercizio annuo nostro dryer"
            Label6.Text = "Costo d'esercizio annuo dryer concorrenza"
            Label7.Text = "Tempo di recupero differenza prezzo (anni)"
        End If

        txtPressureDropMaxAirFlow.Text = "kPa"
        cmbPerditeCaricoUM.SelectedIndex = 0
        ' A Tag of 1 means pressure values are already in kPa. Index 1 uses 1/10 so mbar values
        ' are scaled back to kPa in the calculation.
        cmbPerditeCaricoUM.Tag = 1      ' kPa

        TextBox5.Text = "kW"
        TextBox3.Text = "€"
        ' The competitor price uses the same currency symbol as ours.
        TextBox12.Text = TextBox3.Text

        rbtEfficenza.Checked = True

        txtModelDryer.Text = ESModel(0)
        txtConsumoLanrotec.Text = ESModel(2)
        LanrotecPortataRichiesta = ESModel(7)
        LanrotecDeltaPcalcolata = ESModel(8)
        ' Shows the third '/'-separated part of ESModel(11). With fewer parts, or on any failure,
        ' the label stays blank.
        Try
            Label21.Text = ESModel(11).split("/")(2)
        Catch ex As Exception
            Label21.Text = ""
        End Try

        ' A missing or zero ESModel(7) makes both the required flow and the pressure drop come
        ' from the fallback items 3 and 1 together.
        If ESModel(7) Is Nothing Or ESModel(7) = 0 Then
            LanrotecPortataRichiesta = ESModel(3)
            LanrotecDeltaPcalcolata = ESModel(1)
        End If
        txtDeltaPiLanrotec.Text = LanrotecDeltaPcalcolata

        cmbEffCmpAriaUM.SelectedIndex = 0
        ' Index 0 shows flows per minute, so the m³/h flow is divided by 60. For example, 600 m³/h
        ' shows as 10.0 m³/min.
        cmbEffCmpAriaUM.Tag = 1 / 60

        cmpAriaPotenza = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag * cmpAriaEfficenza
        txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")
        txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.0")

        ' Translation runs after the captions above, so database text wins over them.
        TraduciForm()
    End Sub

    ''' <summary>
    ''' First any non-numeric field is reset to "0". Then fields are checked in a fixed order, and
    ''' the first bad one gets a pink background, its marker label and Label8, and the click ends.
    ''' Only when every check passes are the yearly costs, their difference and the payback worked
    ''' out from the field texts.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim Lanrotec As Double
        Dim Misuratore As Double
        Dim CostoEnergia As Double
        Dim OreAnno As Double
        Dim Risultato As Double
        Dim RisultatoH As Double

        Dim PotCmpAria As Double
        Dim EffCmpAria As Double
        Dim kpa As Double
        Dim PotKW As Double

        Dim CostoLanrotec As Double
        Dim CostoMisuratore As Double
        Dim DeltaCP As Double

        ' Resetting to "0" keeps the comparisons below from throwing on text. A non-numeric entry
        ' therefore fails the checks that need a value above zero.
        If Not IsNumeric(TextBox7.Text) Then TextBox7.Text = "0"
        If Not IsNumeric(TextBox4.Text) Then TextBox4.Text = "0"
        If Not IsNumeric(txtEffCmpAria.Text) Then txtEffCmpAria.Text = "0"
        If Not IsNumeric(txtPotCmpAria.Text) Then txtPotCmpAria.Text = "0"
        If Not IsNumeric(txtValoriH.Text) Then txtValoriH.Text = "0"
        If Not IsNumeric(txtConsumoLanrotec.Text) Then txtConsumoLanrotec.Text = "0"
        If Not IsNumeric(txtDeltaPiLanrotec.Text) Then txtDeltaPiLanrotec.Text = "0"
        If Not IsNumeric(txtValoriC.Text) Then txtValoriC.Text = "0"
        If Not IsNumeric(txtValori3.Text) Then txtValori3.Text = "0"
        If Not IsNumeric(txtPortataConcorrenza.Text) Then txtPortataConcorrenza.Text = "0"
        If Not IsNumeric(txtPerditeConcorrenza.Text) Then txtPerditeConcorrenza.Text = "0"
        If Not IsNumeric(txtPerditeConcorrenzaNormalizzate.Text) Then txtPerditeConcorrenzaNormalizzate.Text = "0"

        If Not IsNumeric(TextBox7.Text) Then TextBox7.Text = ""
        ' The string is compared to 0 through implicit conversion to Double. Energy cost and
        ' yearly hours must be strictly positive.
        If IIf(TextBox7.Text = "", "0", TextBox7.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            TextBox7.BackColor = Color.FromArgb(255, 221, 221)
            Label12.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(TextBox4.Text = "", "0", TextBox4.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            TextBox4.BackColor = Color.FromArgb(255, 221, 221)
            Label11.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        ' Efficiency, power and our purchase price may be zero but not negative. The competitor
        ' price txtValoriC only has to be numeric.
        If IIf(txtEffCmpAria.Text = "", "0", txtEffCmpAria.Text) < 0 Then
            MsgBox("Insert a valid value!")
            txtEffCmpAria.BackColor = Color.FromArgb(255, 221, 221)
            Label17.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(txtPotCmpAria.Text = "", "0", txtPotCmpAria.Text) < 0 Then
            MsgBox("Insert a valid value!")
            txtPotCmpAria.BackColor = Color.FromArgb(255, 221, 221)
            Label18.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(txtValoriH.Text = "", "0", txtValoriH.Text) < 0 Then
            MsgBox("Insert a valid value!")
            txtValoriH.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        ' Both consumptions, our pressure drop and the competitor's flow and drop must be strictly
        ' positive. The normalized competitor drop is not checked.
        If IIf(txtValori3.Text = "", "0", txtValori3.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            txtValori3.BackColor = Color.FromArgb(255, 221, 221)
            Label10.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(txtConsumoLanrotec.Text = "", "0", txtConsumoLanrotec.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            txtConsumoLanrotec.BackColor = Color.FromArgb(255, 221, 221)
            Label19.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(txtDeltaPiLanrotec.Text = "", "0", txtDeltaPiLanrotec.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            txtDeltaPiLanrotec.BackColor = Color.FromArgb(255, 221, 221)
            Label20.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        If IIf(txtPortataConcorrenza.Text = "", "0", txtPortataConcorrenza.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            txtPortataConcorrenza.BackColor = Color.FromArgb(255, 221, 221)
            Label15.Visible = True
            Label8.Visible = True
            Exit Sub
        End If
        If IIf(txtPerditeConcorrenza.Text = "", "0", txtPerditeConcorrenza.Text) <= 0 Then
            MsgBox("Insert a valid value!")
            txtPerditeConcorrenza.BackColor = Color.FromArgb(255, 221, 221)
            Label16.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        ' Each conversion below sits in its own Try, so a value that cannot be read stays at the 0
        ' set just before it.
        CostoEnergia = 0
        OreAnno = 0

        Try
            CostoEnergia = TextBox7.Text
        Catch ex As Exception
        End Try
        Try
            OreAnno = TextBox4.Text
        Catch ex As Exception
        End Try

        EffCmpAria = 0
        PotCmpAria = 0
        PotKW = 0
        kpa = 0
        Lanrotec = 0
        Misuratore = 0

        Try
            EffCmpAria = txtPotCmpAria.Text
        Catch ex As Exception
        End Try
        Try
            PotCmpAria = txtPotCmpAria.Text
        Catch ex As Exception
        End Try
        Try    ' delta pi
            'delta ({kpa=10}/delta {kpa=1})*(%dellafiltrazione/100){=8}*potenza{kw}/100 
            PotKW = txtDeltaPiLanrotec.Text * cmbPerditeCaricoUM.Tag

            ' Extra power from the pressure drop is 0.08% of the kW value per kPa. For example, 20
            ' kPa with 55 in EffCmpAria gives 20 * 55 * 0.0008 = 0.88 kW.
            PotKW = PotKW * EffCmpAria * 0.08 / 100
        Catch ex As Exception
        End Try
        Try 'dpi
            kpa = txtPerditeConcorrenzaNormalizzate.Text * cmbPerditeCaricoUM.Tag

            ' The competitor's normalized drop goes through the same rule with PotCmpAria. For
            ' example, 30 kPa and 55 kW give 1.32 kW.
            kpa = kpa * PotCmpAria * 0.08 / 100
        Catch ex As Exception
        End Try

        Try
            Lanrotec = txtConsumoLanrotec.Text
        Catch ex As Exception
        End Try
        Try
            Misuratore = txtValori3.Text
        Catch ex As Exception
        End Try

        RisultatoH = 0
        Risultato = 0

        ' costo energetico = (delta pi + consumo) * costo energia * ore anno
        RisultatoH = (PotKW + Lanrotec) * CostoEnergia * OreAnno
        ' With 1.32 kW extra plus 3 kW, the same cost and hours give 4.32 * 1200 = 5,184.00 a
        ' year.
        Risultato = (kpa + Misuratore) * CostoEnergia * OreAnno

        txtRisNostro.Text = Format(RisultatoH, "#,##0.00")      ' costo energetico nostro dryer
        txtRisConcorrenza.Text = Format(Risultato, "#,##0.00")      ' costo energetico concorrenza

        ' The shown difference is taken from the two rounded costs, while the colour follows the
        ' sign of the unrounded difference. A zero or positive saving for our dryer is green, for
        ' example 5,184 - 3,456 = 1,728.
        txtDeltaCosto.Text = Format(Math.Round(Risultato, 2) - Math.Round(RisultatoH, 2), "#,##0.00")
        If (Risultato - RisultatoH) >= 0 Then
            txtDeltaCosto.BackColor = Color.LightGreen
            txtDeltaCosto.ForeColor = Color.Black
        Else
            txtDeltaCosto.BackColor = Color.Red
            txtDeltaCosto.ForeColor = Color.White
        End If


        CostoLanrotec = 0
        ' differenza prezzo d'acquisto
        Try
            ' Our price minus the competitor's. Both fields were reset to numeric text above, and
            ' a failed conversion leaves 0.
            CostoLanrotec = (txtValoriH.Text - txtValoriC.Text)
        Catch ex As Exception
        End Try
        DeltaCP = Risultato - RisultatoH

        ' CostoLanrotec is our price minus the competitor's, and DeltaCP is the yearly saving of
        ' our dryer. A positive price with zero saving matches no branch, so txtPayBack keeps its
        ' earlier text.
        If (CostoLanrotec <= 0) And (DeltaCP >= 0) Then   ' il nostro costa meno e fa di più
            CostoMisuratore = 0
            ' Our dryer costs no more and saves at least as much, so there is nothing to pay back.
            txtPayBack.Text = 0
        ElseIf (CostoLanrotec <= 0) And (DeltaCP < 0) Then    ' il nostro costa meno ma fa di meno
            txtPayBack.Text = "No payback!"
        ElseIf (CostoLanrotec > 0) And (DeltaCP < 0) Then   ' il nostro costa di più e fa di meno
            txtPayBack.Text = "No payback!"
        ElseIf (CostoLanrotec > 0) And (DeltaCP > 0) Then   ' il nostro costa di più ma fa di più
            ' For example, a price difference of 3,000 with a yearly saving of 1,728 gives 1.74
            ' years.
            txtPayBack.Text = Format(CostoLanrotec / DeltaCP, "0.00")
        Else
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Try
            ' This local dialog hides the designer's PrintDialog1. Any printing error is
            ' reported in a message box.
            Dim PrintDialog1 As New PrintDialog()

            PrintDialog1.Document = PrintDoc 'Dichiara il documento che deve stampare 

            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' The printer chosen in the dialog is copied onto PrintDoc, so the PrintPage
                ' handler renders for that printer.
                PrintDoc.PrinterSettings = PrintDialog1.PrinterSettings

                'Chiama il metodo print del documento 
                PrintDoc.Print()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a single page from the current field texts, so it shows what was last typed and
    ''' calculated. Captions sit at x = 32 and values at x = 550, with rows 22 apart and sections 55
    ''' apart. ScalaStampa runs before On Error Resume Next is set, so an error there reaches the
    ''' message box in btnStampa, while later drawing errors are skipped.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ScalaStampa(e.Graphics)
        On Error Resume Next
        Dim posX, posY, posXX As Integer
        Dim Arial10 As New Font("arial", 10, FontStyle.Regular)
        Dim Arial9 As New Font("arial", 9, FontStyle.Regular)
        Dim Arial12U As New Font("arial", 12, FontStyle.Underline)
        Dim myBrush As New SolidBrush(Color.Black)
        Dim logoSeldelio As Image
        Dim myPen As System.Drawing.Pen = System.Drawing.Pens.Black

        posX = e.MarginBounds.X
        posY = e.MarginBounds.Y
        posXX = 0
        ' Called ahead of the header, which reads StampaRow(0) to StampaRow(2).
        Call RecuperaRigheDiStampa()

        ' BRAND picks the logo resource, and any value not listed falls back to the default logo.
        Select Case BRAND
            Case "PRISAVEL"
                logoSeldelio = My.Resources.prisavel
            Case "TALSANOR"
                logoSeldelio = My.Resources.logo_talsanor
            Case "SOLVOTIA_BRAMERIX"
                logoSeldelio = My.Resources.solvotia
            Case Else
                logoSeldelio = My.Resources.logo_seldelio
        End Select

        ' The logo sits at a fixed y of 30 whatever the margins are. The text starts 100 below the
        ' top margin.
        e.Graphics.DrawImage(logoSeldelio, posX + 125, 30, 360, 93)
        posXX = 32

        posY = posY + 100
        e.Graphics.DrawLine(myPen, posXX, posY, posXX + 700, posY)

        posY = posY + 25
        ' Stampiamo nome e data
        e.Graphics.DrawString(StampaRow(0), Arial10, myBrush, posXX, posY)
        ' Today is drawn through implicit Date-to-String conversion in the current culture.
        e.Graphics.DrawString(Today, Arial10, myBrush, posXX + 150, posY)

        ' stampiamo riferimento
        posY = posY + 25
        e.Graphics.DrawString(StampaRow(1), Arial10, myBrush, posXX, posY)
        e.Graphics.DrawString(RIFERIMENTO, Arial10, myBrush, posXX + 150, posY)

        ' stampiamo cliente
        posY = posY + 25
        e.Graphics.DrawString(StampaRow(2), Arial10, myBrush, posXX, posY)
        e.Graphics.DrawString(CLIENTE, Arial10, myBrush, posXX + 150, posY)

        posY = posY + 32
        e.Graphics.DrawLine(myPen, posXX, posY, posXX + 720, posY)

        posY = posY + 45
        e.Graphics.DrawString(lblCostoEnergia.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(TextBox7.Text & " " & TextBox10.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblOreAnno.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(TextBox4.Text & " " & TextBox6.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblEfficenza.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtEffCmpAria.Text & " " & cmbEffCmpAriaUM.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblPotenza.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtPotCmpAria.Text & " " & txtPotCmpAriaUM.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 55

        posXX = 32
        e.Graphics.DrawString(lblDetail_2.Text, Arial12U, myBrush, posXX, posY)
        posY = posY + 40

        ' Label - dati fissi
        e.Graphics.DrawString(lblModelDryer.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtModelDryer.Text & " - " & Label21.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblBuyPrice.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtValoriH.Text & " " & TextBox3.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblFullLoadPres.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtConsumoLanrotec.Text & " " & TextBox5.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(lblPressureDropAt.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtDeltaPiLanrotec.Text & " " & cmbPerditeCaricoUM.Text, Arial9, myBrush, posXX, posY)
        posY = posY + 55
        '
        ' Dati concorrenza
        posXX = 32
        e.Graphics.DrawString(lblConcorrenza.Text, Arial12U, myBrush, posXX, posY)
        posY = posY + 40
        posXX = 32
        e.Graphics.DrawString(Label3.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtValoriC.Text & " " & TextBox12.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        e.Graphics.DrawString(Label4.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtValori3.Text & " " & TextBox9.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        e.Graphics.DrawString(Label13.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtPerditeConcorrenzaNormalizzate.Text & " " & TextBox13.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        ' The competitor's raw flow and pressure drop are printed in brackets with their unit
        ' captions, under the normalized drop row.
        Dim strPrintCostoConcorrenza As String = "(" & Label2.Text & " " & txtPortataConcorrenza.Text & " " & TextBox2.Text & ", " & Label5.Text & " " & txtPerditeConcorrenza.Text & " " & txtPressureDropMaxAirFlow.Text & ")"
        e.Graphics.DrawString(strPrintCostoConcorrenza, Arial9, myBrush, posXX, posY)

        posY = posY + 55 : posXX = 32
        ' Costi

        posXX = 32
        e.Graphics.DrawString(lblPriceDifference.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtRisNostro.Text & " " & TextBox3.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(Label6.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtRisConcorrenza.Text & " " & TextBox3.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22
        posXX = 32
        e.Graphics.DrawString(Label14.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtDeltaCosto.Text & " " & TextBox3.Text, Arial9, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        e.Graphics.DrawString(Label7.Text, Arial9, myBrush, posXX, posY)
        posXX = 550
        e.Graphics.DrawString(txtPayBack.Text, Arial9, myBrush, posXX, posY)

        ' The footer rectangle runs from 10 units above the bottom margin to the page bottom, with
        ' the text centred horizontally.
        Dim printRect As New Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom)

        Dim stringFormat As New StringFormat()
        stringFormat.LineAlignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Center
        'Footer
        e.Graphics.DrawString("Software: " & programma, Arial9, myBrush, printRect, stringFormat)
        ' Only objects created in this handler are disposed. myPen is the shared Pens.Black.
        stringFormat.Dispose()
        Arial9.Dispose()
        Arial10.Dispose()
        Arial12U.Dispose()
        myBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Under On Error Resume Next a failure in drawing or opening the viewer is skipped
    ''' without a message.
    ''' </summary>
    Private Sub PrintDoc_PrintPDF()
        ' http://www.pdfsharp.com/PDFsharp/

        On Error Resume Next
        ' Builds a one-page PDF with the same rows as the printed page, with values at x = 450 and
        ' 600-wide rules to fit the page. It then saves the file in the current directory under
        ' the model name and opens it.
        Dim posX, posY, posXX As Integer
        Dim fontParameter, fontParameterBold, fontUnderline As PdfSharp.Drawing.XFont
        Dim fontRig, fontParameter2, fontR, fontSmallGrigio_C As PdfSharp.Drawing.XFont
        Dim format As PdfSharp.Drawing.XStringFormat
        Dim labelRiferimento As PdfSharp.Drawing.XRect
        ' A shared PdfSharp brush, so it is not disposed.
        Dim myBrush As PdfSharp.Drawing.XBrush = PdfSharp.Drawing.XBrushes.Black
        ' Create a new PDF document
        Dim document As New PdfSharp.Pdf.PdfDocument
        Dim logoSeldelio As PdfSharp.Drawing.XImage

        ' Create an empty page
        Dim page As PdfSharp.Pdf.PdfPage = document.AddPage()

        ' Get an XGraphics object for drawing
        Dim gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)

        ' Create fonts
        fontParameter = New PdfSharp.Drawing.XFont("Arial", 14, PdfSharp.Drawing.XFontStyle.Regular)
        fontParameterBold = New PdfSharp.Drawing.XFont("Arial", 14, PdfSharp.Drawing.XFontStyle.Bold)
        fontUnderline = New PdfSharp.Drawing.XFont("Arial", 12, PdfSharp.Drawing.XFontStyle.Underline)
        fontR = New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyle.Regular)
        fontRig = New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyle.Regular)
        fontSmallGrigio_C = New PdfSharp.Drawing.XFont("Arial", 7, PdfSharp.Drawing.XFontStyle.Italic)
        fontParameter2 = New PdfSharp.Drawing.XFont("Arial", 8.5, PdfSharp.Drawing.XFontStyle.Italic)
        fontSmallGrigio_C = New PdfSharp.Drawing.XFont("Arial", 7, PdfSharp.Drawing.XFontStyle.Regular)
        format = New PdfSharp.Drawing.XStringFormat
        format.Alignment = PdfSharp.Drawing.XStringAlignment.Center
        format.LineAlignment = PdfSharp.Drawing.XLineAlignment.Far

        labelRiferimento = New PdfSharp.Drawing.XRect

        ' PdfSharp draws in points from the page corner. No margins apply, so the positions are
        ' absolute.
        posX = 10
        posY = 10
        Dim myPen As PdfSharp.Drawing.XPen = PdfSharp.Drawing.XPens.Black

        posXX = 0
        Call RecuperaRigheDiStampa()

        Select Case BRAND
            Case "PRISAVEL"
                ' The bitmap resource is passed through PngStream so that XImage.FromStream can
                ' read it.
                logoSeldelio = PdfSharp.Drawing.XImage.FromStream(PngStream(My.Resources.prisavel))
            Case "TALSANOR"
                logoSeldelio = PdfSharp.Drawing.XImage.FromStream(PngStream(My.Resources.logo_talsanor))
            Case "SOLVOTIA_BRAMERIX"
                logoSeldelio = PdfSharp.Drawing.XImage.FromStream(PngStream(My.Resources.solvotia))
            Case Else
                logoSeldelio = PdfSharp.Drawing.XImage.FromStream(PngStream(My.Resources.logo_seldelio))
        End Select

        ' A smaller logo box than on the printed page, matching the narrower PDF layout.
        gfx.DrawImage(logoSeldelio, posX + 165, 30, 270, 68)
        posXX = 32

        posY = posY + 100
        gfx.DrawLine(myPen, posXX, posY, posXX + 600, posY)

        posY = posY + 25
        ' Stampiamo nome e data
        gfx.DrawString(StampaRow(0), fontRig, myBrush, posXX, posY)
        ' As on the printed page, Today is converted to text in the current culture.
        gfx.DrawString(Today, fontRig, myBrush, posXX + 150, posY)

        ' stampiamo riferimento
        posY = posY + 25
        gfx.DrawString(StampaRow(1), fontRig, myBrush, posXX, posY)
        gfx.DrawString(RIFERIMENTO, fontRig, myBrush, posXX + 150, posY)

        ' stampiamo cliente
        posY = posY + 25
        gfx.DrawString(StampaRow(2), fontRig, myBrush, posXX, posY)
        gfx.DrawString(CLIENTE, fontRig, myBrush, posXX + 150, posY)

        posY = posY + 32
        gfx.DrawLine(myPen, posXX, posY, posXX + 600, posY)

        posY = posY + 45
        gfx.DrawString(lblCostoEnergia.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(TextBox7.Text & " " & TextBox10.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblOreAnno.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(TextBox4.Text & " " & TextBox6.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblEfficenza.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtEffCmpAria.Text & " " & cmbEffCmpAriaUM.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblPotenza.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtPotCmpAria.Text & " " & txtPotCmpAriaUM.Text, fontR, myBrush, posXX, posY)
        posY = posY + 55

        posXX = 32
        gfx.DrawString(lblDetail_2.Text, fontUnderline, myBrush, posXX, posY)
        posY = posY + 40
        posXX = 32

        gfx.DrawString(lblModelDryer.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtModelDryer.Text & " - " & Label21.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblBuyPrice.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtValoriH.Text & " " & TextBox3.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblFullLoadPres.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtConsumoLanrotec.Text & " " & TextBox5.Text, fontR, myBrush, posXX, posY)
        posY = posY + 22
        posXX = 32
        gfx.DrawString(lblPressureDropAt.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtDeltaPiLanrotec.Text & " " & cmbPerditeCaricoUM.Text, fontR, myBrush, posXX, posY)
        posY = posY + 55
        ' Dati concorrenza
        posXX = 32
        gfx.DrawString(lblConcorrenza.Text, fontUnderline, myBrush, posXX, posY)
        posY = posY + 40
        posXX = 32
        gfx.DrawString(Label3.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtValoriC.Text & " " & TextBox12.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        gfx.DrawString(Label4.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtValori3.Text & " " & TextBox9.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        gfx.DrawString(Label13.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtPerditeConcorrenzaNormalizzate.Text & " " & TextBox13.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        Dim strPrintCostoConcorrenza As String = "(" & Label2.Text & " " & txtPortataConcorrenza.Text & " " & TextBox2.Text & ", " & Label5.Text & " " & txtPerditeConcorrenza.Text & " " & txtPressureDropMaxAirFlow.Text & ")"
        gfx.DrawString(strPrintCostoConcorrenza, fontR, myBrush, posXX, posY)

        posY = posY + 55 : posXX = 32
        ' Costi

        posXX = 32
        gfx.DrawString(lblPriceDifference.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtRisNostro.Text & " " & TextBox3.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22
        posXX = 32
        gfx.DrawString(Label6.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtRisConcorrenza.Text & " " & TextBox3.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22
        posXX = 32
        gfx.DrawString(Label14.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtDeltaCosto.Text & " " & TextBox3.Text, fontR, myBrush, posXX, posY)

        posY = posY + 22 : posXX = 32
        gfx.DrawString(Label7.Text, fontR, myBrush, posXX, posY)
        posXX = 450
        gfx.DrawString(txtPayBack.Text, fontR, myBrush, posXX, posY)


        Dim fileName As String
        ' A relative name, so it resolves against the current working directory. A model name
        ' holding characters not allowed in paths makes the save fail.
        fileName = txtModelDryer.Text & ".pdf"

        ' Under On Error Resume Next a failed Delete, for example on a file held open by a viewer,
        ' is skipped silently. The second Exists check is what reports it.
        If System.IO.File.Exists(fileName) Then
            System.IO.File.Delete(fileName)
        End If
        If System.IO.File.Exists(fileName) Then
            MsgBox("Cannot overwrite " & fileName & ". Close the file and try again.")
            Exit Sub
        End If

        ' Save errors are also skipped, so the file's presence is checked afterwards to confirm
        ' the save.
        document.Save(fileName)
        If Not System.IO.File.Exists(fileName) Then
            MsgBox("Cannot save " & fileName & ".")
            Exit Sub
        End If

        ' ...and start a viewer.
        ApriPdf(fileName)

        Dim stringFormat As New StringFormat()
        stringFormat.LineAlignment = StringAlignment.Near
        stringFormat.Alignment = StringAlignment.Center

    End Sub

    ''' <summary>
    ''' Reads the captions for this form from tbl_DryRating, taking the column named after the
    ''' current language. Each row's NomeControllo names a control, and its text becomes column 1 of
    ''' that row. A missing control or a bad row is skipped, and a connection or query failure
    ''' leaves every caption unchanged.
    ''' </summary>
    Private Sub TraduciForm()
        Try

            Dim cn As New OleDb.OleDbConnection
            cn.ConnectionString = My.Settings.DryRatingConnectionString1
            cn.Open()
            Dim dt As New DataTable
            ' The language code becomes a bracketed column name, and any ']' is doubled so it
            ' cannot end the bracket early.
            Dim query As String = "SELECT NomeControllo ,[" & Strings.Replace(language, "]", "]]") & "] FROM tbl_DryRating where form='frmCostComp'"
            Dim da As New OleDb.OleDbDataAdapter(query, cn)

            ' The connection is closed even when Fill throws. The outer Catch then swallows that
            ' error.
            Try
                da.Fill(dt)
            Finally
                cn.Close()
            End Try

            For Each R As DataRow In dt.Rows
                Try
                    Dim strControllo As String = R("NomeControllo")
                    ' Searching all children finds controls inside containers. An empty result
                    ' makes ctlrFind(0) throw, which is caught for that row alone.
                    Dim ctlrFind = Me.Controls.Find(R("NomeControllo"), True)
                    ctlrFind(0).text() = R(1)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try

        ' Traduce una label che cambia 
        strPressureLabel = lblPressureDropAt.Text
        ' Adds the required flow in the current flow unit. For example, 600 m³/h with Tag 1/60
        ' gives "10.0 m³/min". Label13 repeats the same caption for the competitor section.
        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag, "0.0") & " m³/min"
        Label13.Text = lblPressureDropAt.Text
    End Sub

    ''' <summary>
    ''' Returns False while any TextBox placed directly on the form still has the pink error
    ''' background. Me.Controls holds only top-level controls, so boxes inside containers are not
    ''' checked. Colours are compared by ToArgb because Color equality also looks at the colour
    ''' name.
    ''' </summary>
    Private Function controlloCampiValidi() As Boolean
        controlloCampiValidi = True
        Dim xx As Double
        Dim intBackcolor As Integer
        For Each ctls As Control In Me.Controls
            If TypeOf (ctls) Is TextBox Then
                intBackcolor = System.Drawing.Color.FromArgb(255, 221, 221).ToArgb
                Try
                    xx = ctls.Text
                Catch ex As Exception
                End Try
                If ctls.BackColor.ToArgb = intBackcolor Then controlloCampiValidi = False

            End If

        Next

    End Function

    ''' <summary>
    ''' Typing in a box clears its own error marker. Label8 is hidden only when no other box is
    ''' still pink. The following KeyPress handlers follow the same pattern for their own box and
    ''' marker.
    ''' </summary>
    Private Sub txtValori6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValoriH.KeyPress
        txtValoriH.BackColor = SystemColors.Window
        Label1.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    Private Sub txtValori2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValoriC.KeyPress
        txtValoriC.BackColor = SystemColors.Window
        Label9.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        TextBox7.BackColor = SystemColors.Window
        Label12.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        TextBox4.BackColor = SystemColors.Window
        Label11.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    Private Sub txtValori3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValori3.KeyPress
        txtValori3.BackColor = SystemColors.Window
        Label10.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    Private Sub txtPortataConcorrenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPortataConcorrenza.KeyPress
        txtPortataConcorrenza.BackColor = SystemColors.Window
        Label15.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub

    ''' <summary>
    ''' Pressing Enter in either competitor field recomputes the normalized drop right away and
    ''' moves focus to Calculate.
    ''' </summary>
    Private Sub txtPerditeConcorrenza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPerditeConcorrenza.KeyDown, txtPortataConcorrenza.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcolaPortataPerdite()
            btnCalculate.Focus()
        End If
    End Sub

    Private Sub txtPerditeConcorrenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPerditeConcorrenza.KeyPress
        txtPerditeConcorrenza.BackColor = SystemColors.Window
        Label16.Visible = False
        If Not controlloCampiValidi() Then Exit Sub
        Label8.Visible = False
    End Sub
''' <summary>
''' One handler for both radio buttons keeps them opposite. Only the chosen input, efficiency or
''' power, stays editable, and the other caption is greyed.
''' </summary>
Private Sub rbtEfficenza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtEfficenza.CheckedChanged, rbtPotenza.CheckedChanged
        rbtPotenza.Checked = Not rbtEfficenza.Checked

        txtPotCmpAria.Enabled = rbtPotenza.Checked
        txtPotCmpAriaUM.Enabled = rbtPotenza.Checked
        txtEffCmpAria.Enabled = Not rbtPotenza.Checked
        cmbEffCmpAriaUM.Enabled = Not rbtPotenza.Checked
        lblEfficenza.ForeColor = Color.Black
        lblPotenza.ForeColor = Color.Black
        If rbtEfficenza.Checked Then
            lblPotenza.ForeColor = Color.DarkGray
        Else
            lblEfficenza.ForeColor = Color.DarkGray
        End If
    End Sub

    ''' <summary>
    ''' Runs on Leave. It recomputes the power from the typed efficiency and leaves non-numeric text
    ''' alone. For example, 6 with flow 600 and Tag 1/60 gives 60.0.
    ''' </summary>
    Private Sub txtEffCmpAria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEffCmpAria.Leave

        If Not IsNumeric(txtEffCmpAria.Text) Then
        Else
            cmpAriaEfficenza = txtEffCmpAria.Text

            cmpAriaPotenza = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag * cmpAriaEfficenza
            txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")
        End If
    End Sub

    ''' <summary>
    ''' The inverse of the efficiency handler: efficiency = power / Tag / flow. For example, 55 /
    ''' (1/60) / 600 = 5.50. A zero flow gives 0 instead of dividing by zero.
    ''' </summary>
    Private Sub txtPotCmpAria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPotCmpAria.Leave
        If Not IsNumeric(txtPotCmpAria.Text) Then
        Else
            cmpAriaPotenza = txtPotCmpAria.Text

            If LanrotecPortataRichiesta > 0 Then
                cmpAriaEfficenza = (cmpAriaPotenza / cmbEffCmpAriaUM.Tag) / LanrotecPortataRichiesta
            Else
                cmpAriaEfficenza = 0
            End If
            txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Rescales a pressure drop measured at flow w1 to flow w2 with exponent 1.8. A zero w1 returns
    ''' 0. For example, w1 12, Dpi1 30 and w2 10 give about 0.720 * 30 = 21.6.
    ''' </summary>
    Private Function PortataNorm(ByVal w1 As Double, ByVal Dpi1 As Double, ByVal w2 As Double) As Double
        PortataNorm = 0.0
        If w1 = 0.0 Then Exit Function
        PortataNorm = ((w2 / w1) ^ 1.8) * Dpi1

    End Function
    Private Sub txtPortataConcorrenza_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortataConcorrenza.Leave, txtPerditeConcorrenza.Leave
        CalcolaPortataPerdite()
    End Sub

    Private Sub CalcolaPortataPerdite()
        If Not IsNumeric(txtPortataConcorrenza.Text) Then
        Else
            If Not IsNumeric(txtPerditeConcorrenza.Text) Then
            Else
                Dim w1, dpi1, w2, dpi2 As Double
                w1 = txtPortataConcorrenza.Text
                dpi1 = txtPerditeConcorrenza.Text
                ' Our flow is converted with the same Tag as the competitor's flow field, so both
                ' ratios use the shown unit. The result stays in the unit of the competitor's
                ' drop.
                w2 = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag
                dpi2 = PortataNorm(w1, dpi1, w2)
                txtPerditeConcorrenzaNormalizzate.Text = Format(dpi2, "0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching the flow unit keeps the compressor kW unchanged. Efficiency is per shown flow
    ''' unit, so it is multiplied by 60 going to per-minute and divided by 60 going to per-hour,
    ''' while the competitor flow moves the other way. For example, 5.5 per m³/min becomes 0.0917
    ''' per m³/h, and 600 * 1 * 0.0917 is still 55. Conversion errors, such as a non-numeric
    ''' competitor flow, are skipped.
    ''' </summary>
    Private Sub cmbEffCmpAriaUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEffCmpAriaUM.SelectedIndexChanged
        On Error Resume Next
        If cmbEffCmpAriaUM.SelectedIndex = oldIndex1 Then Exit Sub   ' passa a diverso indice
        Select Case cmbEffCmpAriaUM.SelectedIndex
            Case 0
                cmbEffCmpAriaUM.Tag = 1 / 60
                cmpAriaEfficenza = cmpAriaEfficenza * 60
                lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag, "0.0") & " m³/min"
                Label13.Text = lblPressureDropAt.Text
                TextBox2.Text = "m³/min"
                txtPortataConcorrenza.Text = txtPortataConcorrenza.Text / 60

            Case 1
                cmbEffCmpAriaUM.Tag = 1
                cmpAriaEfficenza = cmpAriaEfficenza / 60
                lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag, "0.0") & " m³/h"
                Label13.Text = lblPressureDropAt.Text
                TextBox2.Text = "m³/h"
                txtPortataConcorrenza.Text = txtPortataConcorrenza.Text * 60
        End Select

        cmpAriaPotenza = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag * cmpAriaEfficenza
        txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.00")
        txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")
        ' Saving the handled index makes a repeated event for the same selection exit early, so
        ' values are not converted twice.
        oldIndex1 = cmbEffCmpAriaUM.SelectedIndex
    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.Leave _
        , TextBox4.Leave, txtValoriC.Leave, txtValoriH.Leave, txtValori3.Leave, txtConsumoLanrotec.Leave, txtPerditeConcorrenzaNormalizzate.Leave _
        , txtDeltaPiLanrotec.Leave, txtPerditeConcorrenza.Leave, txtPotCmpAria.Leave, txtEffCmpAria.Leave, txtPortataConcorrenza.Leave
        Dim txtBox As TextBox
        txtBox = CType(sender, TextBox)
        ' When the culture uses comma decimals, turns a typed point into a comma, matching the
        ' comma decimals of defaults such as "5,5".
        ' The implicit string-to-Double conversions here read text with the current culture.
        If System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = "," AndAlso Not txtBox.Text.Contains(",") Then
            txtBox.Text = txtBox.Text.Replace(".", ",")
        End If
    End Sub

    ''' <summary>
    ''' Switching the pressure unit scales all three pressure fields by 10, so kPa 2.00 becomes mbar
    ''' 20.00. The new Tag, 1 or 1/10, brings them back to kPa in the calculation. Non-numeric
    ''' fields are left as they are, since errors are skipped.
    ''' </summary>
    Private Sub cmbPerditeCaricoUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPerditeCaricoUM.SelectedIndexChanged
        On Error Resume Next
        If cmbPerditeCaricoUM.SelectedIndex = oldIndex2 Then Exit Sub   ' cambia indice
        Select Case cmbPerditeCaricoUM.SelectedIndex
            Case 0  ' kPa da mbar
                cmbPerditeCaricoUM.Tag = 1
                txtPerditeConcorrenzaNormalizzate.Text = Format(txtPerditeConcorrenzaNormalizzate.Text / 10, "0.00")
                txtPerditeConcorrenza.Text = Format(txtPerditeConcorrenza.Text / 10, "0.00")
                txtDeltaPiLanrotec.Text = Format(txtDeltaPiLanrotec.Text / 10, "0.00")
            Case 1
                cmbPerditeCaricoUM.Tag = 1 / 10
                txtPerditeConcorrenzaNormalizzate.Text = Format(txtPerditeConcorrenzaNormalizzate.Text * 10, "0.00")
                txtPerditeConcorrenza.Text = Format(txtPerditeConcorrenza.Text * 10, "0.00")
                txtDeltaPiLanrotec.Text = Format(txtDeltaPiLanrotec.Text * 10, "0.00")
        End Select
        ' The unit captions next to the competitor's raw and normalized drops follow the combo
        ' text.
        txtPressureDropMaxAirFlow.Text = cmbPerditeCaricoUM.Text
        TextBox13.Text = cmbPerditeCaricoUM.Text

        oldIndex2 = cmbPerditeCaricoUM.SelectedIndex
    End Sub

    ''' <summary>
    ''' PrintDoc_PrintPDF skips its own errors and returns normally, so the default cursor is
    ''' restored afterwards.
    ''' </summary>
    Private Sub btnPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPdf.Click
        Me.Cursor = Cursors.WaitCursor
        Call PrintDoc_PrintPDF()
        Me.Cursor = Cursors.Default
    End Sub
End Class
