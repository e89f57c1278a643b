Partial Class FormSelection
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelection))
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblEnergySaving = New System.Windows.Forms.Label()
        Me.lblNotaDew = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblDatiInput = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.optZENMEREX = New System.Windows.Forms.RadioButton()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.cmbModel = New System.Windows.Forms.ComboBox()
        Me.optPSH = New System.Windows.Forms.RadioButton()
        Me.optPST = New System.Windows.Forms.RadioButton()
        Me.optSPH = New System.Windows.Forms.RadioButton()
        Me.optSPL = New System.Windows.Forms.RadioButton()
        Me.lblReFrigerante = New System.Windows.Forms.Label()
        Me.lblFluidoAlCon = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.optR407C = New System.Windows.Forms.RadioButton()
        Me.optR134a = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optAcqua = New System.Windows.Forms.RadioButton()
        Me.optAria = New System.Windows.Forms.RadioButton()
        Me.lblFrequency = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opt60Hz = New System.Windows.Forms.RadioButton()
        Me.opt50Hz = New System.Windows.Forms.RadioButton()
        Me.btnCompute = New System.Windows.Forms.Button()
        Me.lblFamModelli = New System.Windows.Forms.Label()
        Me.frameInput = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPerc = New System.Windows.Forms.Label()
        Me.cmbTempAirAcqRaffCond = New System.Windows.Forms.ComboBox()
        Me.cmbTempAsp = New System.Windows.Forms.ComboBox()
        Me.cmbAirFlow = New System.Windows.Forms.ComboBox()
        Me.cmbAirWorkPressure = New System.Windows.Forms.ComboBox()
        Me.cmbTempAirIngEssic = New System.Windows.Forms.ComboBox()
        Me.cmbDewPoint = New System.Windows.Forms.ComboBox()
        Me.cmbPressAsp = New System.Windows.Forms.ComboBox()
        Me.cmbCoeffSporCond = New System.Windows.Forms.ComboBox()
        Me.cmbTempCond = New System.Windows.Forms.ComboBox()
        Me.cmbCondtions = New System.Windows.Forms.ComboBox()
        Me.txtUMREL = New System.Windows.Forms.TextBox()
        Me.txtTempAsp = New System.Windows.Forms.TextBox()
        Me.txtPressAsp = New System.Windows.Forms.TextBox()
        Me.txtAirWorkPressure = New System.Windows.Forms.TextBox()
        Me.txtTempAirIngEssic = New System.Windows.Forms.TextBox()
        Me.txtDewPoint = New System.Windows.Forms.TextBox()
        Me.txtCoeffSporCond = New System.Windows.Forms.TextBox()
        Me.txtTempCond = New System.Windows.Forms.TextBox()
        Me.txtTempAirAcqRaffCond = New System.Windows.Forms.TextBox()
        Me.txtAirFlow = New System.Windows.Forms.TextBox()
        Me.lblCoeffSporCond = New System.Windows.Forms.Label()
        Me.lblTempCond = New System.Windows.Forms.Label()
        Me.lblTempAirAcqRaffCond = New System.Windows.Forms.Label()
        Me.lblUMREL = New System.Windows.Forms.Label()
        Me.lblTempAsp = New System.Windows.Forms.Label()
        Me.lblPressAsp = New System.Windows.Forms.Label()
        Me.lblDewPoint = New System.Windows.Forms.Label()
        Me.lblTempAirIngEssic = New System.Windows.Forms.Label()
        Me.lblAirWorkPressure = New System.Windows.Forms.Label()
        Me.lblAirFlow = New System.Windows.Forms.Label()
        Me.lblCondtions = New System.Windows.Forms.Label()
        Me.lblSelectionMode = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optAutomatico = New System.Windows.Forms.RadioButton()
        Me.optManuale = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dataResult = New System.Windows.Forms.DataGridView()
        Me.pnlComandi = New System.Windows.Forms.ToolStrip()
        Me.tsbtnCanc = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnDesel = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnSel = New System.Windows.Forms.ToolStripButton()
        Me.tsbWordExport = New System.Windows.Forms.ToolStripButton()
        Me.tsbExcelExport = New System.Windows.Forms.ToolStripButton()
        Me.tsbnPDF = New System.Windows.Forms.ToolStripButton()
        Me.lblNomeProgramma = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.SSTab1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.frameInput.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dataResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlComandi.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.TabPage1)
        Me.SSTab1.Controls.Add(Me.TabPage2)
        Me.SSTab1.Location = New System.Drawing.Point(2, 68)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(944, 626)
        Me.SSTab1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.RichTextBox1)
        Me.TabPage1.Controls.Add(Me.lblEnergySaving)
        Me.TabPage1.Controls.Add(Me.lblNotaDew)
        Me.TabPage1.Controls.Add(Me.btnClear)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.lblDatiInput)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.lblReFrigerante)
        Me.TabPage1.Controls.Add(Me.lblFluidoAlCon)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.lblFrequency)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.btnCompute)
        Me.TabPage1.Controls.Add(Me.lblFamModelli)
        Me.TabPage1.Controls.Add(Me.frameInput)
        Me.TabPage1.Controls.Add(Me.lblSelectionMode)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(936, 600)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "dati di input"
        '
        'lblEnergySaving
        '
        Me.lblEnergySaving.AutoSize = True
        Me.lblEnergySaving.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergySaving.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnergySaving.Location = New System.Drawing.Point(139, 580)
        Me.lblEnergySaving.Name = "lblEnergySaving"
        Me.lblEnergySaving.Size = New System.Drawing.Size(154, 15)
        Me.lblEnergySaving.TabIndex = 16
        Me.lblEnergySaving.Text = "Modello con Energy Saving"
        Me.lblEnergySaving.Visible = False
        '
        'lblNotaDew
        '
        Me.lblNotaDew.AutoSize = True
        Me.lblNotaDew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotaDew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNotaDew.Location = New System.Drawing.Point(348, 580)
        Me.lblNotaDew.Name = "lblNotaDew"
        Me.lblNotaDew.Size = New System.Drawing.Size(185, 15)
        Me.lblNotaDew.TabIndex = 15
        Me.lblNotaDew.Text = "**  Temp. aria uscita evaporatore"
        '
        'btnClear
        '
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(739, 549)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(88, 25)
        Me.btnClear.TabIndex = 14
        Me.btnClear.Text = "Cancella"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 580)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "*  campi non validi"
        Me.Label1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(559, 211)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(362, 292)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'lblDatiInput
        '
        Me.lblDatiInput.AutoSize = True
        Me.lblDatiInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatiInput.Location = New System.Drawing.Point(11, 155)
        Me.lblDatiInput.Name = "lblDatiInput"
        Me.lblDatiInput.Size = New System.Drawing.Size(85, 16)
        Me.lblDatiInput.TabIndex = 11
        Me.lblDatiInput.Text = "Dati di Input"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.optZENMEREX)
        Me.Panel5.Controls.Add(Me.lblModel)
        Me.Panel5.Controls.Add(Me.cmbModel)
        Me.Panel5.Controls.Add(Me.optPSH)
        Me.Panel5.Controls.Add(Me.optPST)
        Me.Panel5.Controls.Add(Me.optSPH)
        Me.Panel5.Controls.Add(Me.optSPL)
        Me.Panel5.Location = New System.Drawing.Point(319, 100)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(602, 47)
        Me.Panel5.TabIndex = 4
        '
        'optZENMEREX
        '
        Me.optZENMEREX.AutoSize = True
        Me.optZENMEREX.BackColor = System.Drawing.Color.Transparent
        Me.optZENMEREX.Location = New System.Drawing.Point(356, 13)
        Me.optZENMEREX.Name = "optZENMEREX"
        Me.optZENMEREX.Size = New System.Drawing.Size(54, 20)
        Me.optZENMEREX.TabIndex = 7
        Me.optZENMEREX.TabStop = True
        Me.optZENMEREX.Text = "ZENMEREX"
        Me.optZENMEREX.UseVisualStyleBackColor = False
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.Color.Transparent
        Me.lblModel.Location = New System.Drawing.Point(426, 15)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(53, 16)
        Me.lblModel.TabIndex = 6
        Me.lblModel.Text = "Modello"
        '
        'cmbModel
        '
        Me.cmbModel.FormattingEnabled = True
        Me.cmbModel.Location = New System.Drawing.Point(485, 12)
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(104, 24)
        Me.cmbModel.TabIndex = 5
        '
        'optPSH
        '
        Me.optPSH.AutoSize = True
        Me.optPSH.BackColor = System.Drawing.Color.Transparent
        Me.optPSH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPSH.Location = New System.Drawing.Point(269, 13)
        Me.optPSH.Name = "optPSH"
        Me.optPSH.Size = New System.Drawing.Size(53, 20)
        Me.optPSH.TabIndex = 4
        Me.optPSH.TabStop = True
        Me.optPSH.Text = "PSH"
        Me.optPSH.UseVisualStyleBackColor = False
        '
        'optPST
        '
        Me.optPST.AutoSize = True
        Me.optPST.BackColor = System.Drawing.Color.Transparent
        Me.optPST.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPST.Location = New System.Drawing.Point(177, 13)
        Me.optPST.Name = "optPST"
        Me.optPST.Size = New System.Drawing.Size(51, 20)
        Me.optPST.TabIndex = 3
        Me.optPST.TabStop = True
        Me.optPST.Text = "PST"
        Me.optPST.UseVisualStyleBackColor = False
        '
        'optSPH
        '
        Me.optSPH.AutoSize = True
        Me.optSPH.BackColor = System.Drawing.Color.Transparent
        Me.optSPH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSPH.Location = New System.Drawing.Point(94, 13)
        Me.optSPH.Name = "optSPH"
        Me.optSPH.Size = New System.Drawing.Size(53, 20)
        Me.optSPH.TabIndex = 2
        Me.optSPH.TabStop = True
        Me.optSPH.Text = "SPH"
        Me.optSPH.UseVisualStyleBackColor = False
        '
        'optSPL
        '
        Me.optSPL.AutoSize = True
        Me.optSPL.BackColor = System.Drawing.Color.Transparent
        Me.optSPL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSPL.Location = New System.Drawing.Point(4, 13)
        Me.optSPL.Name = "optSPL"
        Me.optSPL.Size = New System.Drawing.Size(51, 20)
        Me.optSPL.TabIndex = 1
        Me.optSPL.TabStop = True
        Me.optSPL.Text = "SPL"
        Me.optSPL.UseVisualStyleBackColor = False
        '
        'lblReFrigerante
        '
        Me.lblReFrigerante.AutoSize = True
        Me.lblReFrigerante.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReFrigerante.Location = New System.Drawing.Point(633, 3)
        Me.lblReFrigerante.Name = "lblReFrigerante"
        Me.lblReFrigerante.Size = New System.Drawing.Size(87, 16)
        Me.lblReFrigerante.TabIndex = 10
        Me.lblReFrigerante.Text = "Refrigerante"
        '
        'lblFluidoAlCon
        '
        Me.lblFluidoAlCon.AutoSize = True
        Me.lblFluidoAlCon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFluidoAlCon.Location = New System.Drawing.Point(6, 5)
        Me.lblFluidoAlCon.Name = "lblFluidoAlCon"
        Me.lblFluidoAlCon.Size = New System.Drawing.Size(156, 16)
        Me.lblFluidoAlCon.TabIndex = 9
        Me.lblFluidoAlCon.Text = "Fluido al Condensatore"
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.optR407C)
        Me.Panel4.Controls.Add(Me.optR134a)
        Me.Panel4.Location = New System.Drawing.Point(631, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(290, 47)
        Me.Panel4.TabIndex = 8
        '
        'optR407C
        '
        Me.optR407C.AutoSize = True
        Me.optR407C.BackColor = System.Drawing.Color.Transparent
        Me.optR407C.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optR407C.Location = New System.Drawing.Point(199, 13)
        Me.optR407C.Name = "optR407C"
        Me.optR407C.Size = New System.Drawing.Size(65, 20)
        Me.optR407C.TabIndex = 2
        Me.optR407C.TabStop = True
        Me.optR407C.Text = "R407C"
        Me.optR407C.UseVisualStyleBackColor = False
        '
        'optR134a
        '
        Me.optR134a.AutoSize = True
        Me.optR134a.BackColor = System.Drawing.Color.Transparent
        Me.optR134a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optR134a.Location = New System.Drawing.Point(44, 13)
        Me.optR134a.Name = "optR134a"
        Me.optR134a.Size = New System.Drawing.Size(63, 20)
        Me.optR134a.TabIndex = 1
        Me.optR134a.TabStop = True
        Me.optR134a.Text = "R134a"
        Me.optR134a.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.optAcqua)
        Me.Panel3.Controls.Add(Me.optAria)
        Me.Panel3.Location = New System.Drawing.Point(10, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 47)
        Me.Panel3.TabIndex = 3
        '
        'optAcqua
        '
        Me.optAcqua.AutoSize = True
        Me.optAcqua.BackColor = System.Drawing.Color.Transparent
        Me.optAcqua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAcqua.Location = New System.Drawing.Point(4, 24)
        Me.optAcqua.Name = "optAcqua"
        Me.optAcqua.Size = New System.Drawing.Size(63, 20)
        Me.optAcqua.TabIndex = 2
        Me.optAcqua.TabStop = True
        Me.optAcqua.Text = "Acqua"
        Me.optAcqua.UseVisualStyleBackColor = False
        '
        'optAria
        '
        Me.optAria.AutoSize = True
        Me.optAria.BackColor = System.Drawing.Color.Transparent
        Me.optAria.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAria.Location = New System.Drawing.Point(4, 4)
        Me.optAria.Name = "optAria"
        Me.optAria.Size = New System.Drawing.Size(49, 20)
        Me.optAria.TabIndex = 1
        Me.optAria.TabStop = True
        Me.optAria.Text = "Aria"
        Me.optAria.UseVisualStyleBackColor = False
        '
        'lblFrequency
        '
        Me.lblFrequency.AutoSize = True
        Me.lblFrequency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrequency.Location = New System.Drawing.Point(10, 80)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(156, 16)
        Me.lblFrequency.TabIndex = 7
        Me.lblFrequency.Text = "Alimentazione elettrica"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.opt60Hz)
        Me.Panel2.Controls.Add(Me.opt50Hz)
        Me.Panel2.Location = New System.Drawing.Point(10, 100)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(292, 47)
        Me.Panel2.TabIndex = 3
        '
        'opt60Hz
        '
        Me.opt60Hz.AutoSize = True
        Me.opt60Hz.BackColor = System.Drawing.Color.Transparent
        Me.opt60Hz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt60Hz.Location = New System.Drawing.Point(157, 13)
        Me.opt60Hz.Name = "opt60Hz"
        Me.opt60Hz.Size = New System.Drawing.Size(60, 20)
        Me.opt60Hz.TabIndex = 2
        Me.opt60Hz.TabStop = True
        Me.opt60Hz.Text = "60 Hz"
        Me.opt60Hz.UseVisualStyleBackColor = False
        '
        'opt50Hz
        '
        Me.opt50Hz.AutoSize = True
        Me.opt50Hz.BackColor = System.Drawing.Color.Transparent
        Me.opt50Hz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt50Hz.Location = New System.Drawing.Point(24, 13)
        Me.opt50Hz.Name = "opt50Hz"
        Me.opt50Hz.Size = New System.Drawing.Size(60, 20)
        Me.opt50Hz.TabIndex = 1
        Me.opt50Hz.TabStop = True
        Me.opt50Hz.Text = "50 Hz"
        Me.opt50Hz.UseVisualStyleBackColor = False
        '
        'btnCompute
        '
        Me.btnCompute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompute.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.Location = New System.Drawing.Point(830, 549)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(88, 25)
        Me.btnCompute.TabIndex = 6
        Me.btnCompute.Text = "Calcola"
        Me.btnCompute.UseVisualStyleBackColor = True
        '
        'lblFamModelli
        '
        Me.lblFamModelli.AutoSize = True
        Me.lblFamModelli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamModelli.Location = New System.Drawing.Point(320, 80)
        Me.lblFamModelli.Name = "lblFamModelli"
        Me.lblFamModelli.Size = New System.Drawing.Size(199, 16)
        Me.lblFamModelli.TabIndex = 4
        Me.lblFamModelli.Text = "Seleziona Famiglia e Modello"
        '
        'frameInput
        '
        Me.frameInput.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.frameInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.frameInput.Controls.Add(Me.Label11)
        Me.frameInput.Controls.Add(Me.Label10)
        Me.frameInput.Controls.Add(Me.Label9)
        Me.frameInput.Controls.Add(Me.Label8)
        Me.frameInput.Controls.Add(Me.Label7)
        Me.frameInput.Controls.Add(Me.Label6)
        Me.frameInput.Controls.Add(Me.Label5)
        Me.frameInput.Controls.Add(Me.Label4)
        Me.frameInput.Controls.Add(Me.Label3)
        Me.frameInput.Controls.Add(Me.Label2)
        Me.frameInput.Controls.Add(Me.lblPerc)
        Me.frameInput.Controls.Add(Me.cmbTempAirAcqRaffCond)
        Me.frameInput.Controls.Add(Me.cmbTempAsp)
        Me.frameInput.Controls.Add(Me.cmbAirFlow)
        Me.frameInput.Controls.Add(Me.cmbAirWorkPressure)
        Me.frameInput.Controls.Add(Me.cmbTempAirIngEssic)
        Me.frameInput.Controls.Add(Me.cmbDewPoint)
        Me.frameInput.Controls.Add(Me.cmbPressAsp)
        Me.frameInput.Controls.Add(Me.cmbCoeffSporCond)
        Me.frameInput.Controls.Add(Me.cmbTempCond)
        Me.frameInput.Controls.Add(Me.cmbCondtions)
        Me.frameInput.Controls.Add(Me.txtUMREL)
        Me.frameInput.Controls.Add(Me.txtTempAsp)
        Me.frameInput.Controls.Add(Me.txtPressAsp)
        Me.frameInput.Controls.Add(Me.txtAirWorkPressure)
        Me.frameInput.Controls.Add(Me.txtTempAirIngEssic)
        Me.frameInput.Controls.Add(Me.txtDewPoint)
        Me.frameInput.Controls.Add(Me.txtCoeffSporCond)
        Me.frameInput.Controls.Add(Me.txtTempCond)
        Me.frameInput.Controls.Add(Me.txtTempAirAcqRaffCond)
        Me.frameInput.Controls.Add(Me.txtAirFlow)
        Me.frameInput.Controls.Add(Me.lblCoeffSporCond)
        Me.frameInput.Controls.Add(Me.lblTempCond)
        Me.frameInput.Controls.Add(Me.lblTempAirAcqRaffCond)
        Me.frameInput.Controls.Add(Me.lblUMREL)
        Me.frameInput.Controls.Add(Me.lblTempAsp)
        Me.frameInput.Controls.Add(Me.lblPressAsp)
        Me.frameInput.Controls.Add(Me.lblDewPoint)
        Me.frameInput.Controls.Add(Me.lblTempAirIngEssic)
        Me.frameInput.Controls.Add(Me.lblAirWorkPressure)
        Me.frameInput.Controls.Add(Me.lblAirFlow)
        Me.frameInput.Controls.Add(Me.lblCondtions)
        Me.frameInput.Location = New System.Drawing.Point(10, 175)
        Me.frameInput.Name = "frameInput"
        Me.frameInput.Size = New System.Drawing.Size(521, 398)
        Me.frameInput.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(338, 374)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 16)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "*"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(338, 338)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 16)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "*"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(338, 304)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 16)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "*"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(338, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 16)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "*"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.Location = New System.Drawing.Point(338, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 16)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "*"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(338, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "*"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(338, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 16)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "*"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(338, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 16)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "*"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(338, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 16)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "*"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(338, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 16)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "*"
        Me.Label2.Visible = False
        '
        'lblPerc
        '
        Me.lblPerc.AutoSize = True
        Me.lblPerc.BackColor = System.Drawing.Color.Transparent
        Me.lblPerc.Location = New System.Drawing.Point(436, 266)
        Me.lblPerc.Name = "lblPerc"
        Me.lblPerc.Size = New System.Drawing.Size(20, 16)
        Me.lblPerc.TabIndex = 43
        Me.lblPerc.Text = "%"
        '
        'cmbTempAirAcqRaffCond
        '
        Me.cmbTempAirAcqRaffCond.FormattingEnabled = True
        Me.cmbTempAirAcqRaffCond.Location = New System.Drawing.Point(388, 299)
        Me.cmbTempAirAcqRaffCond.Name = "cmbTempAirAcqRaffCond"
        Me.cmbTempAirAcqRaffCond.Size = New System.Drawing.Size(121, 24)
        Me.cmbTempAirAcqRaffCond.TabIndex = 42
        '
        'cmbTempAsp
        '
        Me.cmbTempAsp.FormattingEnabled = True
        Me.cmbTempAsp.Location = New System.Drawing.Point(388, 222)
        Me.cmbTempAsp.Name = "cmbTempAsp"
        Me.cmbTempAsp.Size = New System.Drawing.Size(121, 24)
        Me.cmbTempAsp.TabIndex = 41
        '
        'cmbAirFlow
        '
        Me.cmbAirFlow.FormattingEnabled = True
        Me.cmbAirFlow.Location = New System.Drawing.Point(388, 41)
        Me.cmbAirFlow.Name = "cmbAirFlow"
        Me.cmbAirFlow.Size = New System.Drawing.Size(121, 24)
        Me.cmbAirFlow.TabIndex = 40
        '
        'cmbAirWorkPressure
        '
        Me.cmbAirWorkPressure.FormattingEnabled = True
        Me.cmbAirWorkPressure.Location = New System.Drawing.Point(388, 75)
        Me.cmbAirWorkPressure.Name = "cmbAirWorkPressure"
        Me.cmbAirWorkPressure.Size = New System.Drawing.Size(121, 24)
        Me.cmbAirWorkPressure.TabIndex = 39
        '
        'cmbTempAirIngEssic
        '
        Me.cmbTempAirIngEssic.FormattingEnabled = True
        Me.cmbTempAirIngEssic.Location = New System.Drawing.Point(388, 111)
        Me.cmbTempAirIngEssic.Name = "cmbTempAirIngEssic"
        Me.cmbTempAirIngEssic.Size = New System.Drawing.Size(121, 24)
        Me.cmbTempAirIngEssic.TabIndex = 38
        '
        'cmbDewPoint
        '
        Me.cmbDewPoint.FormattingEnabled = True
        Me.cmbDewPoint.Location = New System.Drawing.Point(388, 148)
        Me.cmbDewPoint.Name = "cmbDewPoint"
        Me.cmbDewPoint.Size = New System.Drawing.Size(121, 24)
        Me.cmbDewPoint.TabIndex = 37
        '
        'cmbPressAsp
        '
        Me.cmbPressAsp.FormattingEnabled = True
        Me.cmbPressAsp.Location = New System.Drawing.Point(388, 186)
        Me.cmbPressAsp.Name = "cmbPressAsp"
        Me.cmbPressAsp.Size = New System.Drawing.Size(121, 24)
        Me.cmbPressAsp.TabIndex = 36
        '
        'cmbCoeffSporCond
        '
        Me.cmbCoeffSporCond.FormattingEnabled = True
        Me.cmbCoeffSporCond.Location = New System.Drawing.Point(388, 371)
        Me.cmbCoeffSporCond.Name = "cmbCoeffSporCond"
        Me.cmbCoeffSporCond.Size = New System.Drawing.Size(121, 24)
        Me.cmbCoeffSporCond.TabIndex = 35
        '
        'cmbTempCond
        '
        Me.cmbTempCond.FormattingEnabled = True
        Me.cmbTempCond.Location = New System.Drawing.Point(388, 336)
        Me.cmbTempCond.Name = "cmbTempCond"
        Me.cmbTempCond.Size = New System.Drawing.Size(121, 24)
        Me.cmbTempCond.TabIndex = 34
        '
        'cmbCondtions
        '
        Me.cmbCondtions.FormattingEnabled = True
        Me.cmbCondtions.Location = New System.Drawing.Point(388, 7)
        Me.cmbCondtions.Name = "cmbCondtions"
        Me.cmbCondtions.Size = New System.Drawing.Size(121, 24)
        Me.cmbCondtions.TabIndex = 33
        '
        'txtUMREL
        '
        Me.txtUMREL.Location = New System.Drawing.Point(247, 263)
        Me.txtUMREL.Name = "txtUMREL"
        Me.txtUMREL.Size = New System.Drawing.Size(87, 22)
        Me.txtUMREL.TabIndex = 32
        '
        'txtTempAsp
        '
        Me.txtTempAsp.Location = New System.Drawing.Point(247, 224)
        Me.txtTempAsp.Name = "txtTempAsp"
        Me.txtTempAsp.Size = New System.Drawing.Size(87, 22)
        Me.txtTempAsp.TabIndex = 31
        '
        'txtPressAsp
        '
        Me.txtPressAsp.Location = New System.Drawing.Point(247, 186)
        Me.txtPressAsp.Name = "txtPressAsp"
        Me.txtPressAsp.Size = New System.Drawing.Size(87, 22)
        Me.txtPressAsp.TabIndex = 30
        '
        'txtAirWorkPressure
        '
        Me.txtAirWorkPressure.Location = New System.Drawing.Point(247, 75)
        Me.txtAirWorkPressure.Name = "txtAirWorkPressure"
        Me.txtAirWorkPressure.Size = New System.Drawing.Size(87, 22)
        Me.txtAirWorkPressure.TabIndex = 29
        '
        'txtTempAirIngEssic
        '
        Me.txtTempAirIngEssic.Location = New System.Drawing.Point(247, 111)
        Me.txtTempAirIngEssic.Name = "txtTempAirIngEssic"
        Me.txtTempAirIngEssic.Size = New System.Drawing.Size(87, 22)
        Me.txtTempAirIngEssic.TabIndex = 28
        '
        'txtDewPoint
        '
        Me.txtDewPoint.Location = New System.Drawing.Point(247, 148)
        Me.txtDewPoint.Name = "txtDewPoint"
        Me.txtDewPoint.Size = New System.Drawing.Size(87, 22)
        Me.txtDewPoint.TabIndex = 27
        '
        'txtCoeffSporCond
        '
        Me.txtCoeffSporCond.Location = New System.Drawing.Point(247, 371)
        Me.txtCoeffSporCond.Name = "txtCoeffSporCond"
        Me.txtCoeffSporCond.Size = New System.Drawing.Size(87, 22)
        Me.txtCoeffSporCond.TabIndex = 26
        '
        'txtTempCond
        '
        Me.txtTempCond.Location = New System.Drawing.Point(247, 336)
        Me.txtTempCond.Name = "txtTempCond"
        Me.txtTempCond.Size = New System.Drawing.Size(87, 22)
        Me.txtTempCond.TabIndex = 25
        '
        'txtTempAirAcqRaffCond
        '
        Me.txtTempAirAcqRaffCond.Location = New System.Drawing.Point(247, 301)
        Me.txtTempAirAcqRaffCond.Name = "txtTempAirAcqRaffCond"
        Me.txtTempAirAcqRaffCond.Size = New System.Drawing.Size(87, 22)
        Me.txtTempAirAcqRaffCond.TabIndex = 24
        '
        'txtAirFlow
        '
        Me.txtAirFlow.Location = New System.Drawing.Point(247, 41)
        Me.txtAirFlow.Name = "txtAirFlow"
        Me.txtAirFlow.Size = New System.Drawing.Size(87, 22)
        Me.txtAirFlow.TabIndex = 23
        '
        'lblCoeffSporCond
        '
        Me.lblCoeffSporCond.AutoSize = True
        Me.lblCoeffSporCond.BackColor = System.Drawing.Color.Transparent
        Me.lblCoeffSporCond.Location = New System.Drawing.Point(13, 374)
        Me.lblCoeffSporCond.Name = "lblCoeffSporCond"
        Me.lblCoeffSporCond.Size = New System.Drawing.Size(184, 16)
        Me.lblCoeffSporCond.TabIndex = 22
        Me.lblCoeffSporCond.Text = "Coeff. di sporcamento al cond."
        '
        'lblTempCond
        '
        Me.lblTempCond.AutoSize = True
        Me.lblTempCond.BackColor = System.Drawing.Color.Transparent
        Me.lblTempCond.Location = New System.Drawing.Point(13, 339)
        Me.lblTempCond.Name = "lblTempCond"
        Me.lblTempCond.Size = New System.Drawing.Size(148, 16)
        Me.lblTempCond.TabIndex = 12
        Me.lblTempCond.Text = "Temp. di condensazione"
        '
        'lblTempAirAcqRaffCond
        '
        Me.lblTempAirAcqRaffCond.AutoSize = True
        Me.lblTempAirAcqRaffCond.BackColor = System.Drawing.Color.Transparent
        Me.lblTempAirAcqRaffCond.Location = New System.Drawing.Point(13, 304)
        Me.lblTempAirAcqRaffCond.Name = "lblTempAirAcqRaffCond"
        Me.lblTempAirAcqRaffCond.Size = New System.Drawing.Size(178, 16)
        Me.lblTempAirAcqRaffCond.TabIndex = 13
        Me.lblTempAirAcqRaffCond.Text = "Temp. acqua di raffr.  al cond."
        '
        'lblUMREL
        '
        Me.lblUMREL.AutoSize = True
        Me.lblUMREL.BackColor = System.Drawing.Color.Transparent
        Me.lblUMREL.Location = New System.Drawing.Point(13, 266)
        Me.lblUMREL.Name = "lblUMREL"
        Me.lblUMREL.Size = New System.Drawing.Size(180, 16)
        Me.lblUMREL.TabIndex = 14
        Me.lblUMREL.Text = "Umidità relativa in aspirazione"
        '
        'lblTempAsp
        '
        Me.lblTempAsp.AutoSize = True
        Me.lblTempAsp.BackColor = System.Drawing.Color.Transparent
        Me.lblTempAsp.Location = New System.Drawing.Point(13, 227)
        Me.lblTempAsp.Name = "lblTempAsp"
        Me.lblTempAsp.Size = New System.Drawing.Size(163, 16)
        Me.lblTempAsp.TabIndex = 15
        Me.lblTempAsp.Text = "Temperatura in aspirazione"
        '
        'lblPressAsp
        '
        Me.lblPressAsp.AutoSize = True
        Me.lblPressAsp.BackColor = System.Drawing.Color.Transparent
        Me.lblPressAsp.Location = New System.Drawing.Point(13, 189)
        Me.lblPressAsp.Name = "lblPressAsp"
        Me.lblPressAsp.Size = New System.Drawing.Size(150, 16)
        Me.lblPressAsp.TabIndex = 16
        Me.lblPressAsp.Text = "Pressione in aspirazione"
        '
        'lblDewPoint
        '
        Me.lblDewPoint.AutoSize = True
        Me.lblDewPoint.BackColor = System.Drawing.Color.Transparent
        Me.lblDewPoint.Location = New System.Drawing.Point(13, 151)
        Me.lblDewPoint.Name = "lblDewPoint"
        Me.lblDewPoint.Size = New System.Drawing.Size(132, 16)
        Me.lblDewPoint.TabIndex = 17
        Me.lblDewPoint.Text = "Dew point richiesto **"
        '
        'lblTempAirIngEssic
        '
        Me.lblTempAirIngEssic.AutoSize = True
        Me.lblTempAirIngEssic.BackColor = System.Drawing.Color.Transparent
        Me.lblTempAirIngEssic.Location = New System.Drawing.Point(13, 114)
        Me.lblTempAirIngEssic.Name = "lblTempAirIngEssic"
        Me.lblTempAirIngEssic.Size = New System.Drawing.Size(160, 16)
        Me.lblTempAirIngEssic.TabIndex = 18
        Me.lblTempAirIngEssic.Text = "Temp. aria ingresso essic."
        '
        'lblAirWorkPressure
        '
        Me.lblAirWorkPressure.AutoSize = True
        Me.lblAirWorkPressure.BackColor = System.Drawing.Color.Transparent
        Me.lblAirWorkPressure.Location = New System.Drawing.Point(13, 78)
        Me.lblAirWorkPressure.Name = "lblAirWorkPressure"
        Me.lblAirWorkPressure.Size = New System.Drawing.Size(136, 16)
        Me.lblAirWorkPressure.TabIndex = 19
        Me.lblAirWorkPressure.Text = "Pressione di esercizio"
        '
        'lblAirFlow
        '
        Me.lblAirFlow.AutoSize = True
        Me.lblAirFlow.BackColor = System.Drawing.Color.Transparent
        Me.lblAirFlow.Location = New System.Drawing.Point(13, 44)
        Me.lblAirFlow.Name = "lblAirFlow"
        Me.lblAirFlow.Size = New System.Drawing.Size(75, 16)
        Me.lblAirFlow.TabIndex = 20
        Me.lblAirFlow.Text = "Portata aria"
        '
        'lblCondtions
        '
        Me.lblCondtions.AutoSize = True
        Me.lblCondtions.BackColor = System.Drawing.Color.Transparent
        Me.lblCondtions.Location = New System.Drawing.Point(13, 10)
        Me.lblCondtions.Name = "lblCondtions"
        Me.lblCondtions.Size = New System.Drawing.Size(68, 16)
        Me.lblCondtions.TabIndex = 21
        Me.lblCondtions.Text = "Condizioni"
        '
        'lblSelectionMode
        '
        Me.lblSelectionMode.AutoSize = True
        Me.lblSelectionMode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectionMode.Location = New System.Drawing.Point(316, 3)
        Me.lblSelectionMode.Name = "lblSelectionMode"
        Me.lblSelectionMode.Size = New System.Drawing.Size(72, 16)
        Me.lblSelectionMode.TabIndex = 1
        Me.lblSelectionMode.Text = "Selezione"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.optAutomatico)
        Me.Panel1.Controls.Add(Me.optManuale)
        Me.Panel1.Location = New System.Drawing.Point(319, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(292, 47)
        Me.Panel1.TabIndex = 0
        '
        'optAutomatico
        '
        Me.optAutomatico.AutoSize = True
        Me.optAutomatico.BackColor = System.Drawing.Color.Transparent
        Me.optAutomatico.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAutomatico.Location = New System.Drawing.Point(147, 13)
        Me.optAutomatico.Name = "optAutomatico"
        Me.optAutomatico.Size = New System.Drawing.Size(92, 20)
        Me.optAutomatico.TabIndex = 2
        Me.optAutomatico.TabStop = True
        Me.optAutomatico.Text = "Automatica"
        Me.optAutomatico.UseVisualStyleBackColor = False
        '
        'optManuale
        '
        Me.optManuale.AutoSize = True
        Me.optManuale.BackColor = System.Drawing.Color.Transparent
        Me.optManuale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optManuale.Location = New System.Drawing.Point(4, 13)
        Me.optManuale.Name = "optManuale"
        Me.optManuale.Size = New System.Drawing.Size(75, 20)
        Me.optManuale.TabIndex = 1
        Me.optManuale.TabStop = True
        Me.optManuale.Text = "Manuale"
        Me.optManuale.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.dataResult)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(936, 600)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "dati di output"
        '
        'dataResult
        '
        Me.dataResult.AllowUserToAddRows = False
        Me.dataResult.AllowUserToDeleteRows = False
        Me.dataResult.AllowUserToResizeRows = False
        Me.dataResult.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dataResult.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dataResult.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dataResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dataResult.ColumnHeadersHeight = 24
        Me.dataResult.EnableHeadersVisualStyles = False
        Me.dataResult.Location = New System.Drawing.Point(6, 6)
        Me.dataResult.Name = "dataResult"
        Me.dataResult.RowHeadersVisible = False
        Me.dataResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataResult.Size = New System.Drawing.Size(924, 537)
        Me.dataResult.TabIndex = 0
        '
        'pnlComandi
        '
        Me.pnlComandi.AllowMerge = False
        Me.pnlComandi.AutoSize = False
        Me.pnlComandi.BackColor = System.Drawing.Color.Transparent
        Me.pnlComandi.Dock = System.Windows.Forms.DockStyle.None
        Me.pnlComandi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlComandi.GripMargin = New System.Windows.Forms.Padding(0)
        Me.pnlComandi.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.pnlComandi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnCanc, Me.tsbtnDesel, Me.tsbtnSel, Me.tsbWordExport, Me.tsbExcelExport, Me.tsbnPDF})
        Me.pnlComandi.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.pnlComandi.Location = New System.Drawing.Point(254, 6)
        Me.pnlComandi.Name = "pnlComandi"
        Me.pnlComandi.Padding = New System.Windows.Forms.Padding(0)
        Me.pnlComandi.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.pnlComandi.Size = New System.Drawing.Size(312, 59)
        Me.pnlComandi.Stretch = True
        Me.pnlComandi.TabIndex = 3
        Me.pnlComandi.Text = "ToolStrip1"
        '
        'tsbtnCanc
        '
        Me.tsbtnCanc.BackgroundImage = My.Resources.Resources.Del
        Me.tsbtnCanc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnCanc.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnCanc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnCanc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnCanc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCanc.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbtnCanc.Name = "tsbtnCanc"
        Me.tsbtnCanc.Size = New System.Drawing.Size(49, 59)
        Me.tsbtnCanc.Text = "Canc. All"
        Me.tsbtnCanc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.tsbtnCanc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnDesel
        '
        Me.tsbtnDesel.BackgroundImage = My.Resources.Resources.Desel
        Me.tsbtnDesel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnDesel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnDesel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnDesel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnDesel.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbtnDesel.Name = "tsbtnDesel"
        Me.tsbtnDesel.Size = New System.Drawing.Size(47, 59)
        Me.tsbtnDesel.Text = "Deselez."
        Me.tsbtnDesel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbtnDesel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbtnSel
        '
        Me.tsbtnSel.BackgroundImage = My.Resources.Resources.Sel
        Me.tsbtnSel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbtnSel.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbtnSel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbtnSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbtnSel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSel.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbtnSel.Name = "tsbtnSel"
        Me.tsbtnSel.Size = New System.Drawing.Size(37, 59)
        Me.tsbtnSel.Text = "Selez."
        Me.tsbtnSel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbtnSel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbWordExport
        '
        Me.tsbWordExport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbWordExport.BackgroundImage = My.Resources.Resources.Doc
        Me.tsbWordExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbWordExport.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbWordExport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbWordExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbWordExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWordExport.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbWordExport.Name = "tsbWordExport"
        Me.tsbWordExport.Size = New System.Drawing.Size(52, 59)
        Me.tsbWordExport.Text = "Stampa in"
        Me.tsbWordExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbWordExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbExcelExport
        '
        Me.tsbExcelExport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbExcelExport.BackgroundImage = My.Resources.Resources.XLS
        Me.tsbExcelExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbExcelExport.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbExcelExport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbExcelExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbExcelExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExcelExport.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbExcelExport.Name = "tsbExcelExport"
        Me.tsbExcelExport.Size = New System.Drawing.Size(52, 59)
        Me.tsbExcelExport.Text = "Stampa in"
        Me.tsbExcelExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbExcelExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbnPDF
        '
        Me.tsbnPDF.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbnPDF.BackgroundImage = My.Resources.Resources.PDF
        Me.tsbnPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsbnPDF.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbnPDF.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tsbnPDF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbnPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbnPDF.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbnPDF.Name = "tsbnPDF"
        Me.tsbnPDF.Size = New System.Drawing.Size(52, 59)
        Me.tsbnPDF.Text = "Stampa in"
        Me.tsbnPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbnPDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblNomeProgramma
        '
        Me.lblNomeProgramma.AutoSize = True
        Me.lblNomeProgramma.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold)
        Me.lblNomeProgramma.Location = New System.Drawing.Point(620, 20)
        Me.lblNomeProgramma.Name = "lblNomeProgramma"
        Me.lblNomeProgramma.Size = New System.Drawing.Size(102, 21)
        Me.lblNomeProgramma.TabIndex = 4
        Me.lblNomeProgramma.Text = "DryRating "
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Image = My.Resources.Resources.logo_seldelio
        Me.PictureBox1.Location = New System.Drawing.Point(12, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(204, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(559, 509)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(100, 66)
        Me.RichTextBox1.TabIndex = 17
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'FormSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(947, 698)
        Me.Controls.Add(Me.lblNomeProgramma)
        Me.Controls.Add(Me.pnlComandi)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SSTab1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DryRating - Selezione"
        Me.SSTab1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.frameInput.ResumeLayout(False)
        Me.frameInput.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dataResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlComandi.ResumeLayout(False)
        Me.pnlComandi.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
