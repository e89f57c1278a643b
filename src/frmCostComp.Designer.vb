<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCostComp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCostComp))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbPerditeCaricoUM = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDeltaPiLanrotec = New System.Windows.Forms.TextBox
        Me.lblPressureDropAt = New System.Windows.Forms.Label
        Me.txtConsumoLanrotec = New System.Windows.Forms.TextBox
        Me.txtValoriH = New System.Windows.Forms.TextBox
        Me.lblBuyPrice = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.lblFullLoadPres = New System.Windows.Forms.Label
        Me.txtModelDryer = New System.Windows.Forms.TextBox
        Me.lblModelDryer = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lblDetail_2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPortataConcorrenza = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPerditeConcorrenza = New System.Windows.Forms.TextBox
        Me.txtPressureDropMaxAirFlow = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.txtPerditeConcorrenzaNormalizzate = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtValori3 = New System.Windows.Forms.TextBox
        Me.txtValoriC = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtDeltaCosto = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPayBack = New System.Windows.Forms.TextBox
        Me.txtRisConcorrenza = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRisNostro = New System.Windows.Forms.TextBox
        Me.lblPriceDifference = New System.Windows.Forms.Label
        Me.lblConcorrenza = New System.Windows.Forms.Label
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnStampa = New System.Windows.Forms.Button
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbEffCmpAriaUM = New System.Windows.Forms.ComboBox
        Me.lblPotenza = New System.Windows.Forms.Label
        Me.lblEfficenza = New System.Windows.Forms.Label
        Me.rbtPotenza = New System.Windows.Forms.RadioButton
        Me.rbtEfficenza = New System.Windows.Forms.RadioButton
        Me.txtPotCmpAria = New System.Windows.Forms.TextBox
        Me.txtPotCmpAriaUM = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtEffCmpAria = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.lblCostoEnergia = New System.Windows.Forms.Label
        Me.lblOreAnno = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.btnPdf = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.cmbPerditeCaricoUM)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtDeltaPiLanrotec)
        Me.Panel1.Controls.Add(Me.lblPressureDropAt)
        Me.Panel1.Controls.Add(Me.txtConsumoLanrotec)
        Me.Panel1.Controls.Add(Me.txtValoriH)
        Me.Panel1.Controls.Add(Me.lblBuyPrice)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.lblFullLoadPres)
        Me.Panel1.Controls.Add(Me.txtModelDryer)
        Me.Panel1.Controls.Add(Me.lblModelDryer)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Location = New System.Drawing.Point(15, 168)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(463, 136)
        Me.Panel1.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(400, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 13)
        Me.Label21.TabIndex = 57
        Me.Label21.Text = "Label21"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkRed
        Me.Label20.Location = New System.Drawing.Point(336, 97)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 16)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "*"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkRed
        Me.Label19.Location = New System.Drawing.Point(336, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 16)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "*"
        Me.Label19.Visible = False
        '
        'cmbPerditeCaricoUM
        '
        Me.cmbPerditeCaricoUM.BackColor = System.Drawing.SystemColors.Control
        Me.cmbPerditeCaricoUM.FormattingEnabled = True
        Me.cmbPerditeCaricoUM.Items.AddRange(New Object() {"kPa", "mBar"})
        Me.cmbPerditeCaricoUM.Location = New System.Drawing.Point(355, 97)
        Me.cmbPerditeCaricoUM.Name = "cmbPerditeCaricoUM"
        Me.cmbPerditeCaricoUM.Size = New System.Drawing.Size(86, 21)
        Me.cmbPerditeCaricoUM.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(336, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 16)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "*"
        Me.Label1.Visible = False
        '
        'txtDeltaPiLanrotec
        '
        Me.txtDeltaPiLanrotec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaPiLanrotec.Location = New System.Drawing.Point(252, 95)
        Me.txtDeltaPiLanrotec.Name = "txtDeltaPiLanrotec"
        Me.txtDeltaPiLanrotec.Size = New System.Drawing.Size(78, 21)
        Me.txtDeltaPiLanrotec.TabIndex = 8
        Me.txtDeltaPiLanrotec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPressureDropAt
        '
        Me.lblPressureDropAt.AutoSize = True
        Me.lblPressureDropAt.BackColor = System.Drawing.Color.Transparent
        Me.lblPressureDropAt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressureDropAt.Location = New System.Drawing.Point(14, 97)
        Me.lblPressureDropAt.Name = "lblPressureDropAt"
        Me.lblPressureDropAt.Size = New System.Drawing.Size(177, 16)
        Me.lblPressureDropAt.TabIndex = 10
        Me.lblPressureDropAt.Text = "Pressure drop at max air flow"
        '
        'txtConsumoLanrotec
        '
        Me.txtConsumoLanrotec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsumoLanrotec.Location = New System.Drawing.Point(252, 68)
        Me.txtConsumoLanrotec.Name = "txtConsumoLanrotec"
        Me.txtConsumoLanrotec.Size = New System.Drawing.Size(78, 21)
        Me.txtConsumoLanrotec.TabIndex = 7
        Me.txtConsumoLanrotec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtValoriH
        '
        Me.txtValoriH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoriH.Location = New System.Drawing.Point(252, 41)
        Me.txtValoriH.Name = "txtValoriH"
        Me.txtValoriH.Size = New System.Drawing.Size(78, 21)
        Me.txtValoriH.TabIndex = 6
        Me.txtValoriH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBuyPrice
        '
        Me.lblBuyPrice.AutoSize = True
        Me.lblBuyPrice.BackColor = System.Drawing.Color.Transparent
        Me.lblBuyPrice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuyPrice.Location = New System.Drawing.Point(14, 43)
        Me.lblBuyPrice.Name = "lblBuyPrice"
        Me.lblBuyPrice.Size = New System.Drawing.Size(65, 16)
        Me.lblBuyPrice.TabIndex = 5
        Me.lblBuyPrice.Text = "Buy Price"
        '
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(355, 68)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(86, 21)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.TabStop = False
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFullLoadPres
        '
        Me.lblFullLoadPres.AutoSize = True
        Me.lblFullLoadPres.BackColor = System.Drawing.Color.Transparent
        Me.lblFullLoadPres.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullLoadPres.Location = New System.Drawing.Point(14, 70)
        Me.lblFullLoadPres.Name = "lblFullLoadPres"
        Me.lblFullLoadPres.Size = New System.Drawing.Size(122, 16)
        Me.lblFullLoadPres.TabIndex = 4
        Me.lblFullLoadPres.Text = "Power consumption"
        '
        'txtModelDryer
        '
        Me.txtModelDryer.Enabled = False
        Me.txtModelDryer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelDryer.Location = New System.Drawing.Point(252, 14)
        Me.txtModelDryer.Name = "txtModelDryer"
        Me.txtModelDryer.ReadOnly = True
        Me.txtModelDryer.Size = New System.Drawing.Size(141, 21)
        Me.txtModelDryer.TabIndex = 3
        Me.txtModelDryer.TabStop = False
        Me.txtModelDryer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblModelDryer
        '
        Me.lblModelDryer.AutoSize = True
        Me.lblModelDryer.BackColor = System.Drawing.Color.Transparent
        Me.lblModelDryer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModelDryer.Location = New System.Drawing.Point(14, 16)
        Me.lblModelDryer.Name = "lblModelDryer"
        Me.lblModelDryer.Size = New System.Drawing.Size(124, 16)
        Me.lblModelDryer.TabIndex = 2
        Me.lblModelDryer.Text = "Modello essiccatore"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(355, 41)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(86, 21)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.TabStop = False
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDetail_2
        '
        Me.lblDetail_2.AutoSize = True
        Me.lblDetail_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail_2.Location = New System.Drawing.Point(12, 149)
        Me.lblDetail_2.Name = "lblDetail_2"
        Me.lblDetail_2.Size = New System.Drawing.Size(85, 16)
        Me.lblDetail_2.TabIndex = 16
        Me.lblDetail_2.Text = "Nostro dryer"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.TextBox13)
        Me.Panel2.Controls.Add(Me.txtPerditeConcorrenzaNormalizzate)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.txtValori3)
        Me.Panel2.Controls.Add(Me.txtValoriC)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TextBox9)
        Me.Panel2.Controls.Add(Me.TextBox12)
        Me.Panel2.Location = New System.Drawing.Point(15, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(463, 165)
        Me.Panel2.TabIndex = 16
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txtPortataConcorrenza)
        Me.Panel5.Controls.Add(Me.TextBox2)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.txtPerditeConcorrenza)
        Me.Panel5.Controls.Add(Me.txtPressureDropMaxAirFlow)
        Me.Panel5.Location = New System.Drawing.Point(6, 95)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(448, 61)
        Me.Panel5.TabIndex = 54
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(330, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 16)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "*"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkRed
        Me.Label15.Location = New System.Drawing.Point(90, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 16)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "*"
        Me.Label15.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Alla portata di"
        '
        'txtPortataConcorrenza
        '
        Me.txtPortataConcorrenza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortataConcorrenza.Location = New System.Drawing.Point(10, 26)
        Me.txtPortataConcorrenza.Name = "txtPortataConcorrenza"
        Me.txtPortataConcorrenza.Size = New System.Drawing.Size(78, 21)
        Me.txtPortataConcorrenza.TabIndex = 12
        Me.txtPortataConcorrenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(108, 26)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(69, 21)
        Me.TextBox2.TabIndex = 49
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "m³/min"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(243, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 16)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Le perdite di carico sono pari a"
        '
        'txtPerditeConcorrenza
        '
        Me.txtPerditeConcorrenza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerditeConcorrenza.Location = New System.Drawing.Point(246, 26)
        Me.txtPerditeConcorrenza.Name = "txtPerditeConcorrenza"
        Me.txtPerditeConcorrenza.Size = New System.Drawing.Size(78, 21)
        Me.txtPerditeConcorrenza.TabIndex = 13
        Me.txtPerditeConcorrenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPressureDropMaxAirFlow
        '
        Me.txtPressureDropMaxAirFlow.Enabled = False
        Me.txtPressureDropMaxAirFlow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPressureDropMaxAirFlow.Location = New System.Drawing.Point(349, 26)
        Me.txtPressureDropMaxAirFlow.Name = "txtPressureDropMaxAirFlow"
        Me.txtPressureDropMaxAirFlow.ReadOnly = True
        Me.txtPressureDropMaxAirFlow.Size = New System.Drawing.Size(86, 21)
        Me.txtPressureDropMaxAirFlow.TabIndex = 11
        Me.txtPressureDropMaxAirFlow.TabStop = False
        Me.txtPressureDropMaxAirFlow.Text = "kPa"
        Me.txtPressureDropMaxAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(358, 68)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(86, 21)
        Me.TextBox13.TabIndex = 53
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "kPa"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPerditeConcorrenzaNormalizzate
        '
        Me.txtPerditeConcorrenzaNormalizzate.Enabled = False
        Me.txtPerditeConcorrenzaNormalizzate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPerditeConcorrenzaNormalizzate.Location = New System.Drawing.Point(252, 68)
        Me.txtPerditeConcorrenzaNormalizzate.Name = "txtPerditeConcorrenzaNormalizzate"
        Me.txtPerditeConcorrenzaNormalizzate.Size = New System.Drawing.Size(78, 21)
        Me.txtPerditeConcorrenzaNormalizzate.TabIndex = 11
        Me.txtPerditeConcorrenzaNormalizzate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(14, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 16)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Perdite di carico"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(336, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 16)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "*"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(336, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 16)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "*"
        Me.Label9.Visible = False
        '
        'txtValori3
        '
        Me.txtValori3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValori3.Location = New System.Drawing.Point(252, 41)
        Me.txtValori3.Name = "txtValori3"
        Me.txtValori3.Size = New System.Drawing.Size(78, 21)
        Me.txtValori3.TabIndex = 10
        Me.txtValori3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtValoriC
        '
        Me.txtValoriC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValoriC.Location = New System.Drawing.Point(252, 15)
        Me.txtValoriC.Name = "txtValoriC"
        Me.txtValoriC.Size = New System.Drawing.Size(78, 21)
        Me.txtValoriC.TabIndex = 9
        Me.txtValoriC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Prezzo d'acquisto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Consumo compressore"
        '
        'TextBox9
        '
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(358, 42)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(86, 21)
        Me.TextBox9.TabIndex = 8
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "kW"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Enabled = False
        Me.TextBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(358, 15)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(86, 21)
        Me.TextBox12.TabIndex = 6
        Me.TextBox12.TabStop = False
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.txtDeltaCosto)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.txtPayBack)
        Me.Panel3.Controls.Add(Me.txtRisConcorrenza)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtRisNostro)
        Me.Panel3.Controls.Add(Me.lblPriceDifference)
        Me.Panel3.Location = New System.Drawing.Point(18, 497)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(460, 125)
        Me.Panel3.TabIndex = 17
        '
        'txtDeltaCosto
        '
        Me.txtDeltaCosto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeltaCosto.Location = New System.Drawing.Point(333, 65)
        Me.txtDeltaCosto.Name = "txtDeltaCosto"
        Me.txtDeltaCosto.ReadOnly = True
        Me.txtDeltaCosto.Size = New System.Drawing.Size(107, 21)
        Me.txtDeltaCosto.TabIndex = 11
        Me.txtDeltaCosto.TabStop = False
        Me.txtDeltaCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 16)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Delta costo"
        '
        'txtPayBack
        '
        Me.txtPayBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayBack.Location = New System.Drawing.Point(334, 92)
        Me.txtPayBack.Name = "txtPayBack"
        Me.txtPayBack.ReadOnly = True
        Me.txtPayBack.Size = New System.Drawing.Size(107, 21)
        Me.txtPayBack.TabIndex = 9
        Me.txtPayBack.TabStop = False
        Me.txtPayBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRisConcorrenza
        '
        Me.txtRisConcorrenza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRisConcorrenza.Location = New System.Drawing.Point(334, 38)
        Me.txtRisConcorrenza.Name = "txtRisConcorrenza"
        Me.txtRisConcorrenza.ReadOnly = True
        Me.txtRisConcorrenza.Size = New System.Drawing.Size(107, 21)
        Me.txtRisConcorrenza.TabIndex = 7
        Me.txtRisConcorrenza.TabStop = False
        Me.txtRisConcorrenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(251, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "costo energetico annuo dryer concorrenza"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(252, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Tempo di recupero differenza prezzo (anni)"
        '
        'txtRisNostro
        '
        Me.txtRisNostro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRisNostro.Location = New System.Drawing.Point(334, 11)
        Me.txtRisNostro.Name = "txtRisNostro"
        Me.txtRisNostro.ReadOnly = True
        Me.txtRisNostro.Size = New System.Drawing.Size(107, 21)
        Me.txtRisNostro.TabIndex = 3
        Me.txtRisNostro.TabStop = False
        Me.txtRisNostro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPriceDifference
        '
        Me.lblPriceDifference.AutoSize = True
        Me.lblPriceDifference.BackColor = System.Drawing.Color.Transparent
        Me.lblPriceDifference.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriceDifference.Location = New System.Drawing.Point(14, 16)
        Me.lblPriceDifference.Name = "lblPriceDifference"
        Me.lblPriceDifference.Size = New System.Drawing.Size(216, 16)
        Me.lblPriceDifference.TabIndex = 2
        Me.lblPriceDifference.Text = "costo energetico annuo nostro dryer"
        '
        'lblConcorrenza
        '
        Me.lblConcorrenza.AutoSize = True
        Me.lblConcorrenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcorrenza.Location = New System.Drawing.Point(12, 307)
        Me.lblConcorrenza.Name = "lblConcorrenza"
        Me.lblConcorrenza.Size = New System.Drawing.Size(122, 16)
        Me.lblConcorrenza.TabIndex = 26
        Me.lblConcorrenza.Text = "Dryer concorrente"
        '
        'btnBack
        '
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(151, 629)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(88, 25)
        Me.btnBack.TabIndex = 14
        Me.btnBack.Text = "Indietro"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnStampa
        '
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.Location = New System.Drawing.Point(339, 629)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(88, 25)
        Me.btnStampa.TabIndex = 16
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.UseVisualStyleBackColor = True
        '
        'btnCalculate
        '
        Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalculate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Location = New System.Drawing.Point(245, 629)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(88, 25)
        Me.btnCalculate.TabIndex = 15
        Me.btnCalculate.Text = "Calcola"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'PrintDoc
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(18, 625)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 15)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "*  campi non validi"
        Me.Label8.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.cmbEffCmpAriaUM)
        Me.Panel4.Controls.Add(Me.lblPotenza)
        Me.Panel4.Controls.Add(Me.lblEfficenza)
        Me.Panel4.Controls.Add(Me.rbtPotenza)
        Me.Panel4.Controls.Add(Me.rbtEfficenza)
        Me.Panel4.Controls.Add(Me.txtPotCmpAria)
        Me.Panel4.Controls.Add(Me.txtPotCmpAriaUM)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtEffCmpAria)
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Controls.Add(Me.TextBox7)
        Me.Panel4.Controls.Add(Me.lblCostoEnergia)
        Me.Panel4.Controls.Add(Me.lblOreAnno)
        Me.Panel4.Controls.Add(Me.TextBox10)
        Me.Panel4.Controls.Add(Me.TextBox6)
        Me.Panel4.Location = New System.Drawing.Point(15, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(463, 134)
        Me.Panel4.TabIndex = 48
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(336, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 16)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "*"
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(336, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 16)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "*"
        Me.Label17.Visible = False
        '
        'cmbEffCmpAriaUM
        '
        Me.cmbEffCmpAriaUM.BackColor = System.Drawing.SystemColors.Control
        Me.cmbEffCmpAriaUM.FormattingEnabled = True
        Me.cmbEffCmpAriaUM.Items.AddRange(New Object() {"kW/m³/min", "kW/m³/h"})
        Me.cmbEffCmpAriaUM.Location = New System.Drawing.Point(355, 66)
        Me.cmbEffCmpAriaUM.Name = "cmbEffCmpAriaUM"
        Me.cmbEffCmpAriaUM.Size = New System.Drawing.Size(86, 21)
        Me.cmbEffCmpAriaUM.TabIndex = 53
        '
        'lblPotenza
        '
        Me.lblPotenza.AutoSize = True
        Me.lblPotenza.BackColor = System.Drawing.Color.Transparent
        Me.lblPotenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPotenza.ForeColor = System.Drawing.Color.DarkGray
        Me.lblPotenza.Location = New System.Drawing.Point(35, 98)
        Me.lblPotenza.Name = "lblPotenza"
        Me.lblPotenza.Size = New System.Drawing.Size(160, 16)
        Me.lblPotenza.TabIndex = 48
        Me.lblPotenza.Text = "Potenza compressore aria"
        '
        'lblEfficenza
        '
        Me.lblEfficenza.AutoSize = True
        Me.lblEfficenza.BackColor = System.Drawing.Color.Transparent
        Me.lblEfficenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEfficenza.Location = New System.Drawing.Point(35, 71)
        Me.lblEfficenza.Name = "lblEfficenza"
        Me.lblEfficenza.Size = New System.Drawing.Size(165, 16)
        Me.lblEfficenza.TabIndex = 10
        Me.lblEfficenza.Text = "Efficenza compressore aria"
        '
        'rbtPotenza
        '
        Me.rbtPotenza.AutoSize = True
        Me.rbtPotenza.BackColor = System.Drawing.Color.Transparent
        Me.rbtPotenza.Location = New System.Drawing.Point(17, 100)
        Me.rbtPotenza.MinimumSize = New System.Drawing.Size(140, 0)
        Me.rbtPotenza.Name = "rbtPotenza"
        Me.rbtPotenza.Size = New System.Drawing.Size(140, 13)
        Me.rbtPotenza.TabIndex = 5
        Me.rbtPotenza.TabStop = True
        Me.rbtPotenza.UseVisualStyleBackColor = False
        '
        'rbtEfficenza
        '
        Me.rbtEfficenza.AutoSize = True
        Me.rbtEfficenza.BackColor = System.Drawing.Color.Transparent
        Me.rbtEfficenza.Location = New System.Drawing.Point(17, 73)
        Me.rbtEfficenza.MinimumSize = New System.Drawing.Size(140, 0)
        Me.rbtEfficenza.Name = "rbtEfficenza"
        Me.rbtEfficenza.Size = New System.Drawing.Size(140, 13)
        Me.rbtEfficenza.TabIndex = 4
        Me.rbtEfficenza.TabStop = True
        Me.rbtEfficenza.UseVisualStyleBackColor = False
        '
        'txtPotCmpAria
        '
        Me.txtPotCmpAria.Enabled = False
        Me.txtPotCmpAria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPotCmpAria.Location = New System.Drawing.Point(252, 93)
        Me.txtPotCmpAria.Name = "txtPotCmpAria"
        Me.txtPotCmpAria.Size = New System.Drawing.Size(78, 21)
        Me.txtPotCmpAria.TabIndex = 3
        Me.txtPotCmpAria.Text = "0"
        Me.txtPotCmpAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPotCmpAriaUM
        '
        Me.txtPotCmpAriaUM.Enabled = False
        Me.txtPotCmpAriaUM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPotCmpAriaUM.Location = New System.Drawing.Point(355, 93)
        Me.txtPotCmpAriaUM.Name = "txtPotCmpAriaUM"
        Me.txtPotCmpAriaUM.ReadOnly = True
        Me.txtPotCmpAriaUM.Size = New System.Drawing.Size(86, 21)
        Me.txtPotCmpAriaUM.TabIndex = 49
        Me.txtPotCmpAriaUM.TabStop = False
        Me.txtPotCmpAriaUM.Text = "kW"
        Me.txtPotCmpAriaUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(336, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 16)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "*"
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(336, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 16)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "*"
        Me.Label12.Visible = False
        '
        'txtEffCmpAria
        '
        Me.txtEffCmpAria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEffCmpAria.Location = New System.Drawing.Point(252, 66)
        Me.txtEffCmpAria.Name = "txtEffCmpAria"
        Me.txtEffCmpAria.Size = New System.Drawing.Size(78, 21)
        Me.txtEffCmpAria.TabIndex = 2
        Me.txtEffCmpAria.Text = "5,5"
        Me.txtEffCmpAria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(252, 39)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(78, 21)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.Text = "1"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(252, 12)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(78, 21)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Text = "1"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCostoEnergia
        '
        Me.lblCostoEnergia.AutoSize = True
        Me.lblCostoEnergia.BackColor = System.Drawing.Color.Transparent
        Me.lblCostoEnergia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostoEnergia.Location = New System.Drawing.Point(20, 17)
        Me.lblCostoEnergia.Name = "lblCostoEnergia"
        Me.lblCostoEnergia.Size = New System.Drawing.Size(110, 16)
        Me.lblCostoEnergia.TabIndex = 5
        Me.lblCostoEnergia.Text = "Costo dell'energia"
        '
        'lblOreAnno
        '
        Me.lblOreAnno.AutoSize = True
        Me.lblOreAnno.BackColor = System.Drawing.Color.Transparent
        Me.lblOreAnno.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOreAnno.Location = New System.Drawing.Point(20, 44)
        Me.lblOreAnno.Name = "lblOreAnno"
        Me.lblOreAnno.Size = New System.Drawing.Size(116, 16)
        Me.lblOreAnno.TabIndex = 4
        Me.lblOreAnno.Text = "Ore anno operative"
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(355, 12)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(86, 21)
        Me.TextBox10.TabIndex = 6
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "€/kWh"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(355, 39)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(86, 21)
        Me.TextBox6.TabIndex = 8
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "h"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnPdf
        '
        Me.btnPdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPdf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Location = New System.Drawing.Point(433, 629)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(45, 25)
        Me.btnPdf.TabIndex = 49
        Me.btnPdf.Text = "PDF"
        Me.btnPdf.UseVisualStyleBackColor = True
        '
        'frmCostComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(495, 666)
        Me.Controls.Add(Me.btnPdf)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblConcorrenza)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnStampa)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblDetail_2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCostComp"
        Me.Text = "EnergySaving_2"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDeltaPiLanrotec As System.Windows.Forms.TextBox
    Friend WithEvents lblPressureDropAt As System.Windows.Forms.Label
    Friend WithEvents txtConsumoLanrotec As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtValoriH As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lblBuyPrice As System.Windows.Forms.Label
    Friend WithEvents lblFullLoadPres As System.Windows.Forms.Label
    Friend WithEvents txtModelDryer As System.Windows.Forms.TextBox
    Friend WithEvents lblModelDryer As System.Windows.Forms.Label
    Friend WithEvents lblDetail_2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtPerditeConcorrenza As System.Windows.Forms.TextBox
    Friend WithEvents txtPressureDropMaxAirFlow As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtValori3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents txtValoriC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtPayBack As System.Windows.Forms.TextBox
    Friend WithEvents txtRisConcorrenza As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRisNostro As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceDifference As System.Windows.Forms.Label
    Friend WithEvents lblConcorrenza As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents rbtPotenza As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEfficenza As System.Windows.Forms.RadioButton
    Friend WithEvents txtPotCmpAria As System.Windows.Forms.TextBox
    Friend WithEvents txtPotCmpAriaUM As System.Windows.Forms.TextBox
    Friend WithEvents lblPotenza As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtEffCmpAria As System.Windows.Forms.TextBox
    Friend WithEvents lblEfficenza As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents lblCostoEnergia As System.Windows.Forms.Label
    Friend WithEvents lblOreAnno As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPortataConcorrenza As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents txtPerditeConcorrenzaNormalizzate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDeltaCosto As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cmbEffCmpAriaUM As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPerditeCaricoUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnPdf As System.Windows.Forms.Button
End Class
