<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnergySaving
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EnergySaving))
        Me.lblDetail = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblRispAnnuo = New System.Windows.Forms.Label
        Me.btnLoadUserProfile = New System.Windows.Forms.Button
        Me.btnSaveUserProfile = New System.Windows.Forms.Button
        Me.btnRestoreFactoryProfile = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnInfo = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ProgressIndicator1 = New ProgressControls.ProgressIndicator
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRisparmio = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCostoEnergia = New System.Windows.Forms.TextBox
        Me.cbUMMonetarie = New System.Windows.Forms.ComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.optWorld = New System.Windows.Forms.RadioButton
        Me.cmbCountry = New System.Windows.Forms.ComboBox
        Me.optUS = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnPercUso = New System.Windows.Forms.Button
        Me.btnCompare = New System.Windows.Forms.Button
        Me.txtGiorniPrimavera = New System.Windows.Forms.TextBox
        Me.txtGiorniEstate = New System.Windows.Forms.TextBox
        Me.txtGiorniAutunno = New System.Windows.Forms.TextBox
        Me.txtGiorniInverno = New System.Windows.Forms.TextBox
        Me.txtAverageAmbientTemperatureEstiva = New System.Windows.Forms.TextBox
        Me.txtAverageAmbientTemperatureAutunnale = New System.Windows.Forms.TextBox
        Me.txtAverageAmbientTemperaturePrimavera = New System.Windows.Forms.TextBox
        Me.txtAverageAmbientTemperatureInvernale = New System.Windows.Forms.TextBox
        Me.chkStagioneAutun = New System.Windows.Forms.CheckBox
        Me.chkStagioneEstiva = New System.Windows.Forms.CheckBox
        Me.chkStagionePrimav = New System.Windows.Forms.CheckBox
        Me.chkStagioneInver = New System.Windows.Forms.CheckBox
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.lblTempAmbMedia = New System.Windows.Forms.Label
        Me.lblDayWorkSeason = New System.Windows.Forms.Label
        Me.lblWorkingSeason = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTempInDryer = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.txtDewPoint = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.lblDewPoint = New System.Windows.Forms.Label
        Me.txtWorkingPressure = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.txtMaxAirFlow = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lblMaxAirFlow = New System.Windows.Forms.Label
        Me.lblWorkingPressure = New System.Windows.Forms.Label
        Me.txtModelDryer = New System.Windows.Forms.TextBox
        Me.lblModelDryer = New System.Windows.Forms.Label
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDetail
        '
        Me.lblDetail.AutoSize = True
        Me.lblDetail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail.Location = New System.Drawing.Point(9, 21)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(134, 16)
        Me.lblDetail.TabIndex = 1
        Me.lblDetail.Text = "SPLcifiche tecniche"
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(481, 114)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(151, 16)
        Me.lblLocation.TabIndex = 8
        Me.lblLocation.Text = "Seleziona una località"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(153, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Condizioni di esercizio"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(481, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 16)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Costo dell'energia"
        '
        'lblRispAnnuo
        '
        Me.lblRispAnnuo.AutoSize = True
        Me.lblRispAnnuo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRispAnnuo.Location = New System.Drawing.Point(481, 236)
        Me.lblRispAnnuo.Name = "lblRispAnnuo"
        Me.lblRispAnnuo.Size = New System.Drawing.Size(116, 16)
        Me.lblRispAnnuo.TabIndex = 15
        Me.lblRispAnnuo.Text = "Risparmio annuo"
        '
        'btnLoadUserProfile
        '
        Me.btnLoadUserProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoadUserProfile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadUserProfile.Location = New System.Drawing.Point(256, 468)
        Me.btnLoadUserProfile.Name = "btnLoadUserProfile"
        Me.btnLoadUserProfile.Size = New System.Drawing.Size(88, 40)
        Me.btnLoadUserProfile.TabIndex = 26
        Me.btnLoadUserProfile.Text = "Carica profilo utente"
        Me.btnLoadUserProfile.UseVisualStyleBackColor = True
        '
        'btnSaveUserProfile
        '
        Me.btnSaveUserProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveUserProfile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveUserProfile.Location = New System.Drawing.Point(143, 468)
        Me.btnSaveUserProfile.Name = "btnSaveUserProfile"
        Me.btnSaveUserProfile.Size = New System.Drawing.Size(88, 40)
        Me.btnSaveUserProfile.TabIndex = 27
        Me.btnSaveUserProfile.Text = "Save user settings"
        Me.btnSaveUserProfile.UseVisualStyleBackColor = True
        '
        'btnRestoreFactoryProfile
        '
        Me.btnRestoreFactoryProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRestoreFactoryProfile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestoreFactoryProfile.Location = New System.Drawing.Point(29, 468)
        Me.btnRestoreFactoryProfile.Name = "btnRestoreFactoryProfile"
        Me.btnRestoreFactoryProfile.Size = New System.Drawing.Size(88, 40)
        Me.btnRestoreFactoryProfile.TabIndex = 28
        Me.btnRestoreFactoryProfile.Text = "Default settings"
        Me.btnRestoreFactoryProfile.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(595, 483)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(59, 40)
        Me.btnExit.TabIndex = 29
        Me.btnExit.Text = "Uscita"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(509, 483)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(63, 40)
        Me.btnPrint.TabIndex = 31
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(10, 516)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 15)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "*  campi non validi"
        Me.Label6.Visible = False
        '
        'btnInfo
        '
        Me.btnInfo.FlatAppearance.BorderSize = 0
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInfo.Image = My.Resources.Resources.Help
        Me.btnInfo.Location = New System.Drawing.Point(664, 3)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(28, 26)
        Me.btnInfo.TabIndex = 30
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.ProgressIndicator1)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.txtRisparmio)
        Me.Panel5.Location = New System.Drawing.Point(484, 255)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(188, 67)
        Me.Panel5.TabIndex = 12
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.BackColor = System.Drawing.Color.Transparent
        Me.ProgressIndicator1.Location = New System.Drawing.Point(136, 15)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0.0!
        Me.ProgressIndicator1.Size = New System.Drawing.Size(40, 40)
        Me.ProgressIndicator1.TabIndex = 32
        Me.ProgressIndicator1.Text = "ProgressIndicator1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 20)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "S"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRisparmio
        '
        Me.txtRisparmio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRisparmio.Location = New System.Drawing.Point(55, 26)
        Me.txtRisparmio.Name = "txtRisparmio"
        Me.txtRisparmio.ReadOnly = True
        Me.txtRisparmio.Size = New System.Drawing.Size(70, 22)
        Me.txtRisparmio.TabIndex = 0
        Me.txtRisparmio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtCostoEnergia)
        Me.Panel4.Controls.Add(Me.cbUMMonetarie)
        Me.Panel4.Location = New System.Drawing.Point(484, 39)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(188, 49)
        Me.Panel4.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(88, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 16)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "*"
        Me.Label8.Visible = False
        '
        'txtCostoEnergia
        '
        Me.txtCostoEnergia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoEnergia.Location = New System.Drawing.Point(16, 15)
        Me.txtCostoEnergia.Name = "txtCostoEnergia"
        Me.txtCostoEnergia.Size = New System.Drawing.Size(72, 21)
        Me.txtCostoEnergia.TabIndex = 11
        '
        'cbUMMonetarie
        '
        Me.cbUMMonetarie.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUMMonetarie.FormattingEnabled = True
        Me.cbUMMonetarie.Location = New System.Drawing.Point(105, 14)
        Me.cbUMMonetarie.Name = "cbUMMonetarie"
        Me.cbUMMonetarie.Size = New System.Drawing.Size(74, 23)
        Me.cbUMMonetarie.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.sfondo
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.optWorld)
        Me.Panel3.Controls.Add(Me.cmbCountry)
        Me.Panel3.Controls.Add(Me.optUS)
        Me.Panel3.Location = New System.Drawing.Point(484, 133)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(188, 81)
        Me.Panel3.TabIndex = 7
        '
        'optWorld
        '
        Me.optWorld.AutoSize = True
        Me.optWorld.BackColor = System.Drawing.Color.Transparent
        Me.optWorld.Location = New System.Drawing.Point(105, 14)
        Me.optWorld.Name = "optWorld"
        Me.optWorld.Size = New System.Drawing.Size(53, 17)
        Me.optWorld.TabIndex = 11
        Me.optWorld.TabStop = True
        Me.optWorld.Text = "World"
        Me.optWorld.UseVisualStyleBackColor = False
        '
        'cmbCountry
        '
        Me.cmbCountry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCountry.FormattingEnabled = True
        Me.cmbCountry.Location = New System.Drawing.Point(17, 44)
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Size = New System.Drawing.Size(153, 23)
        Me.cmbCountry.TabIndex = 10
        '
        'optUS
        '
        Me.optUS.AutoSize = True
        Me.optUS.BackColor = System.Drawing.Color.Transparent
        Me.optUS.Location = New System.Drawing.Point(17, 14)
        Me.optUS.Name = "optUS"
        Me.optUS.Size = New System.Drawing.Size(46, 17)
        Me.optUS.TabIndex = 10
        Me.optUS.TabStop = True
        Me.optUS.Text = "U.S."
        Me.optUS.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btnPercUso)
        Me.Panel2.Controls.Add(Me.btnCompare)
        Me.Panel2.Controls.Add(Me.txtGiorniPrimavera)
        Me.Panel2.Controls.Add(Me.txtGiorniEstate)
        Me.Panel2.Controls.Add(Me.txtGiorniAutunno)
        Me.Panel2.Controls.Add(Me.txtGiorniInverno)
        Me.Panel2.Controls.Add(Me.txtAverageAmbientTemperatureEstiva)
        Me.Panel2.Controls.Add(Me.txtAverageAmbientTemperatureAutunnale)
        Me.Panel2.Controls.Add(Me.txtAverageAmbientTemperaturePrimavera)
        Me.Panel2.Controls.Add(Me.txtAverageAmbientTemperatureInvernale)
        Me.Panel2.Controls.Add(Me.chkStagioneAutun)
        Me.Panel2.Controls.Add(Me.chkStagioneEstiva)
        Me.Panel2.Controls.Add(Me.chkStagionePrimav)
        Me.Panel2.Controls.Add(Me.chkStagioneInver)
        Me.Panel2.Controls.Add(Me.btnCalculate)
        Me.Panel2.Controls.Add(Me.lblTempAmbMedia)
        Me.Panel2.Controls.Add(Me.lblDayWorkSeason)
        Me.Panel2.Controls.Add(Me.lblWorkingSeason)
        Me.Panel2.Location = New System.Drawing.Point(12, 255)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(450, 195)
        Me.Panel2.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(346, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 16)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "4° trim."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(296, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "3° trim."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(241, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "2° trim."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(188, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "1° trim."
        '
        'btnPercUso
        '
        Me.btnPercUso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPercUso.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPercUso.Location = New System.Drawing.Point(139, 159)
        Me.btnPercUso.Name = "btnPercUso"
        Me.btnPercUso.Size = New System.Drawing.Size(88, 25)
        Me.btnPercUso.TabIndex = 25
        Me.btnPercUso.Text = "% di uso"
        Me.btnPercUso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPercUso.UseVisualStyleBackColor = True
        '
        'btnCompare
        '
        Me.btnCompare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompare.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompare.Location = New System.Drawing.Point(348, 159)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.Size = New System.Drawing.Size(88, 25)
        Me.btnCompare.TabIndex = 24
        Me.btnCompare.Text = "Confronta"
        Me.btnCompare.UseVisualStyleBackColor = True
        '
        'txtGiorniPrimavera
        '
        Me.txtGiorniPrimavera.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiorniPrimavera.Location = New System.Drawing.Point(248, 113)
        Me.txtGiorniPrimavera.Name = "txtGiorniPrimavera"
        Me.txtGiorniPrimavera.Size = New System.Drawing.Size(31, 21)
        Me.txtGiorniPrimavera.TabIndex = 23
        Me.txtGiorniPrimavera.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiorniEstate
        '
        Me.txtGiorniEstate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiorniEstate.Location = New System.Drawing.Point(301, 113)
        Me.txtGiorniEstate.Name = "txtGiorniEstate"
        Me.txtGiorniEstate.Size = New System.Drawing.Size(31, 21)
        Me.txtGiorniEstate.TabIndex = 22
        Me.txtGiorniEstate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiorniAutunno
        '
        Me.txtGiorniAutunno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiorniAutunno.Location = New System.Drawing.Point(352, 113)
        Me.txtGiorniAutunno.Name = "txtGiorniAutunno"
        Me.txtGiorniAutunno.Size = New System.Drawing.Size(31, 21)
        Me.txtGiorniAutunno.TabIndex = 21
        Me.txtGiorniAutunno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiorniInverno
        '
        Me.txtGiorniInverno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiorniInverno.Location = New System.Drawing.Point(196, 113)
        Me.txtGiorniInverno.Name = "txtGiorniInverno"
        Me.txtGiorniInverno.Size = New System.Drawing.Size(31, 21)
        Me.txtGiorniInverno.TabIndex = 20
        Me.txtGiorniInverno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAverageAmbientTemperatureEstiva
        '
        Me.txtAverageAmbientTemperatureEstiva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAverageAmbientTemperatureEstiva.Location = New System.Drawing.Point(301, 81)
        Me.txtAverageAmbientTemperatureEstiva.Name = "txtAverageAmbientTemperatureEstiva"
        Me.txtAverageAmbientTemperatureEstiva.Size = New System.Drawing.Size(31, 21)
        Me.txtAverageAmbientTemperatureEstiva.TabIndex = 19
        Me.txtAverageAmbientTemperatureEstiva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAverageAmbientTemperatureAutunnale
        '
        Me.txtAverageAmbientTemperatureAutunnale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAverageAmbientTemperatureAutunnale.Location = New System.Drawing.Point(352, 81)
        Me.txtAverageAmbientTemperatureAutunnale.Name = "txtAverageAmbientTemperatureAutunnale"
        Me.txtAverageAmbientTemperatureAutunnale.Size = New System.Drawing.Size(31, 21)
        Me.txtAverageAmbientTemperatureAutunnale.TabIndex = 18
        Me.txtAverageAmbientTemperatureAutunnale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAverageAmbientTemperaturePrimavera
        '
        Me.txtAverageAmbientTemperaturePrimavera.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAverageAmbientTemperaturePrimavera.Location = New System.Drawing.Point(248, 81)
        Me.txtAverageAmbientTemperaturePrimavera.Name = "txtAverageAmbientTemperaturePrimavera"
        Me.txtAverageAmbientTemperaturePrimavera.Size = New System.Drawing.Size(31, 21)
        Me.txtAverageAmbientTemperaturePrimavera.TabIndex = 17
        Me.txtAverageAmbientTemperaturePrimavera.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAverageAmbientTemperatureInvernale
        '
        Me.txtAverageAmbientTemperatureInvernale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAverageAmbientTemperatureInvernale.Location = New System.Drawing.Point(196, 81)
        Me.txtAverageAmbientTemperatureInvernale.Name = "txtAverageAmbientTemperatureInvernale"
        Me.txtAverageAmbientTemperatureInvernale.Size = New System.Drawing.Size(31, 21)
        Me.txtAverageAmbientTemperatureInvernale.TabIndex = 16
        Me.txtAverageAmbientTemperatureInvernale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkStagioneAutun
        '
        Me.chkStagioneAutun.AutoSize = True
        Me.chkStagioneAutun.BackColor = System.Drawing.Color.Transparent
        Me.chkStagioneAutun.Location = New System.Drawing.Point(361, 51)
        Me.chkStagioneAutun.Name = "chkStagioneAutun"
        Me.chkStagioneAutun.Size = New System.Drawing.Size(15, 14)
        Me.chkStagioneAutun.TabIndex = 10
        Me.chkStagioneAutun.UseVisualStyleBackColor = False
        '
        'chkStagioneEstiva
        '
        Me.chkStagioneEstiva.AutoSize = True
        Me.chkStagioneEstiva.BackColor = System.Drawing.Color.Transparent
        Me.chkStagioneEstiva.Location = New System.Drawing.Point(309, 51)
        Me.chkStagioneEstiva.Name = "chkStagioneEstiva"
        Me.chkStagioneEstiva.Size = New System.Drawing.Size(15, 14)
        Me.chkStagioneEstiva.TabIndex = 9
        Me.chkStagioneEstiva.UseVisualStyleBackColor = False
        '
        'chkStagionePrimav
        '
        Me.chkStagionePrimav.AutoSize = True
        Me.chkStagionePrimav.BackColor = System.Drawing.Color.Transparent
        Me.chkStagionePrimav.Location = New System.Drawing.Point(256, 51)
        Me.chkStagionePrimav.Name = "chkStagionePrimav"
        Me.chkStagionePrimav.Size = New System.Drawing.Size(15, 14)
        Me.chkStagionePrimav.TabIndex = 8
        Me.chkStagionePrimav.UseVisualStyleBackColor = False
        '
        'chkStagioneInver
        '
        Me.chkStagioneInver.AutoSize = True
        Me.chkStagioneInver.BackColor = System.Drawing.Color.Transparent
        Me.chkStagioneInver.Location = New System.Drawing.Point(204, 51)
        Me.chkStagioneInver.Name = "chkStagioneInver"
        Me.chkStagioneInver.Size = New System.Drawing.Size(15, 14)
        Me.chkStagioneInver.TabIndex = 7
        Me.chkStagioneInver.UseVisualStyleBackColor = False
        '
        'btnCalculate
        '
        Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalculate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Location = New System.Drawing.Point(244, 159)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(88, 25)
        Me.btnCalculate.TabIndex = 6
        Me.btnCalculate.Text = "Calcola"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'lblTempAmbMedia
        '
        Me.lblTempAmbMedia.AutoSize = True
        Me.lblTempAmbMedia.BackColor = System.Drawing.Color.Transparent
        Me.lblTempAmbMedia.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAmbMedia.Location = New System.Drawing.Point(10, 83)
        Me.lblTempAmbMedia.Name = "lblTempAmbMedia"
        Me.lblTempAmbMedia.Size = New System.Drawing.Size(115, 16)
        Me.lblTempAmbMedia.TabIndex = 5
        Me.lblTempAmbMedia.Text = "Temp. amb. media"
        '
        'lblDayWorkSeason
        '
        Me.lblDayWorkSeason.AutoSize = True
        Me.lblDayWorkSeason.BackColor = System.Drawing.Color.Transparent
        Me.lblDayWorkSeason.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayWorkSeason.Location = New System.Drawing.Point(10, 115)
        Me.lblDayWorkSeason.Name = "lblDayWorkSeason"
        Me.lblDayWorkSeason.Size = New System.Drawing.Size(138, 16)
        Me.lblDayWorkSeason.TabIndex = 4
        Me.lblDayWorkSeason.Text = "Giorni lavoro stagionali"
        '
        'lblWorkingSeason
        '
        Me.lblWorkingSeason.AutoSize = True
        Me.lblWorkingSeason.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkingSeason.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkingSeason.Location = New System.Drawing.Point(10, 51)
        Me.lblWorkingSeason.Name = "lblWorkingSeason"
        Me.lblWorkingSeason.Size = New System.Drawing.Size(110, 16)
        Me.lblWorkingSeason.TabIndex = 2
        Me.lblWorkingSeason.Text = "Attività stagionale"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.sfondoHigh
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtTempInDryer)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.txtDewPoint)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.lblDewPoint)
        Me.Panel1.Controls.Add(Me.txtWorkingPressure)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.txtMaxAirFlow)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.lblMaxAirFlow)
        Me.Panel1.Controls.Add(Me.lblWorkingPressure)
        Me.Panel1.Controls.Add(Me.txtModelDryer)
        Me.Panel1.Controls.Add(Me.lblModelDryer)
        Me.Panel1.Location = New System.Drawing.Point(12, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(454, 175)
        Me.Panel1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Temp. aria ingresso essic."
        '
        'txtTempInDryer
        '
        Me.txtTempInDryer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempInDryer.Location = New System.Drawing.Point(327, 142)
        Me.txtTempInDryer.Name = "txtTempInDryer"
        Me.txtTempInDryer.ReadOnly = True
        Me.txtTempInDryer.Size = New System.Drawing.Size(95, 21)
        Me.txtTempInDryer.TabIndex = 14
        Me.txtTempInDryer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(208, 142)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(95, 21)
        Me.TextBox10.TabIndex = 13
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDewPoint
        '
        Me.txtDewPoint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDewPoint.Location = New System.Drawing.Point(327, 112)
        Me.txtDewPoint.Name = "txtDewPoint"
        Me.txtDewPoint.ReadOnly = True
        Me.txtDewPoint.Size = New System.Drawing.Size(95, 21)
        Me.txtDewPoint.TabIndex = 12
        Me.txtDewPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(208, 110)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(95, 21)
        Me.TextBox8.TabIndex = 11
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDewPoint
        '
        Me.lblDewPoint.AutoSize = True
        Me.lblDewPoint.BackColor = System.Drawing.Color.Transparent
        Me.lblDewPoint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewPoint.Location = New System.Drawing.Point(14, 113)
        Me.lblDewPoint.Name = "lblDewPoint"
        Me.lblDewPoint.Size = New System.Drawing.Size(67, 16)
        Me.lblDewPoint.TabIndex = 10
        Me.lblDewPoint.Text = "Dew Point"
        '
        'txtWorkingPressure
        '
        Me.txtWorkingPressure.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkingPressure.Location = New System.Drawing.Point(327, 78)
        Me.txtWorkingPressure.Name = "txtWorkingPressure"
        Me.txtWorkingPressure.ReadOnly = True
        Me.txtWorkingPressure.Size = New System.Drawing.Size(95, 21)
        Me.txtWorkingPressure.TabIndex = 9
        Me.txtWorkingPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(208, 78)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(95, 21)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaxAirFlow
        '
        Me.txtMaxAirFlow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxAirFlow.Location = New System.Drawing.Point(327, 46)
        Me.txtMaxAirFlow.Name = "txtMaxAirFlow"
        Me.txtMaxAirFlow.ReadOnly = True
        Me.txtMaxAirFlow.Size = New System.Drawing.Size(95, 21)
        Me.txtMaxAirFlow.TabIndex = 7
        Me.txtMaxAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(208, 46)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(95, 21)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMaxAirFlow
        '
        Me.lblMaxAirFlow.AutoSize = True
        Me.lblMaxAirFlow.BackColor = System.Drawing.Color.Transparent
        Me.lblMaxAirFlow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxAirFlow.Location = New System.Drawing.Point(14, 47)
        Me.lblMaxAirFlow.Name = "lblMaxAirFlow"
        Me.lblMaxAirFlow.Size = New System.Drawing.Size(139, 16)
        Me.lblMaxAirFlow.TabIndex = 5
        Me.lblMaxAirFlow.Text = "Massima portata d'aria"
        '
        'lblWorkingPressure
        '
        Me.lblWorkingPressure.AutoSize = True
        Me.lblWorkingPressure.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkingPressure.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkingPressure.Location = New System.Drawing.Point(14, 79)
        Me.lblWorkingPressure.Name = "lblWorkingPressure"
        Me.lblWorkingPressure.Size = New System.Drawing.Size(136, 16)
        Me.lblWorkingPressure.TabIndex = 4
        Me.lblWorkingPressure.Text = "Pressione di esercizio"
        '
        'txtModelDryer
        '
        Me.txtModelDryer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelDryer.Location = New System.Drawing.Point(208, 13)
        Me.txtModelDryer.Name = "txtModelDryer"
        Me.txtModelDryer.ReadOnly = True
        Me.txtModelDryer.Size = New System.Drawing.Size(214, 21)
        Me.txtModelDryer.TabIndex = 3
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
        'EnergySaving
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 535)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnLoadUserProfile)
        Me.Controls.Add(Me.btnSaveUserProfile)
        Me.Controls.Add(Me.btnRestoreFactoryProfile)
        Me.Controls.Add(Me.lblRispAnnuo)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EnergySaving"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EnergySaving"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents lblModelDryer As System.Windows.Forms.Label
    Friend WithEvents lblMaxAirFlow As System.Windows.Forms.Label
    Friend WithEvents lblWorkingPressure As System.Windows.Forms.Label
    Friend WithEvents txtModelDryer As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTempAmbMedia As System.Windows.Forms.Label
    Friend WithEvents lblDayWorkSeason As System.Windows.Forms.Label
    Friend WithEvents lblWorkingSeason As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optWorld As System.Windows.Forms.RadioButton
    Friend WithEvents cmbCountry As System.Windows.Forms.ComboBox
    Friend WithEvents optUS As System.Windows.Forms.RadioButton
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDewPoint As System.Windows.Forms.Label
    Friend WithEvents txtWorkingPressure As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxAirFlow As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtCostoEnergia As System.Windows.Forms.TextBox
    Friend WithEvents cbUMMonetarie As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTempInDryer As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents txtDewPoint As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents lblRispAnnuo As System.Windows.Forms.Label
    Friend WithEvents txtRisparmio As System.Windows.Forms.TextBox
    Friend WithEvents chkStagioneAutun As System.Windows.Forms.CheckBox
    Friend WithEvents chkStagioneEstiva As System.Windows.Forms.CheckBox
    Friend WithEvents chkStagionePrimav As System.Windows.Forms.CheckBox
    Friend WithEvents chkStagioneInver As System.Windows.Forms.CheckBox
    Friend WithEvents txtAverageAmbientTemperatureEstiva As System.Windows.Forms.TextBox
    Friend WithEvents txtAverageAmbientTemperatureAutunnale As System.Windows.Forms.TextBox
    Friend WithEvents txtAverageAmbientTemperaturePrimavera As System.Windows.Forms.TextBox
    Friend WithEvents txtAverageAmbientTemperatureInvernale As System.Windows.Forms.TextBox
    Friend WithEvents txtGiorniPrimavera As System.Windows.Forms.TextBox
    Friend WithEvents txtGiorniEstate As System.Windows.Forms.TextBox
    Friend WithEvents txtGiorniAutunno As System.Windows.Forms.TextBox
    Friend WithEvents txtGiorniInverno As System.Windows.Forms.TextBox
    Friend WithEvents btnPercUso As System.Windows.Forms.Button
    Friend WithEvents btnCompare As System.Windows.Forms.Button
    Friend WithEvents btnLoadUserProfile As System.Windows.Forms.Button
    Friend WithEvents btnSaveUserProfile As System.Windows.Forms.Button
    Friend WithEvents btnRestoreFactoryProfile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressIndicator1 As ProgressControls.ProgressIndicator
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
