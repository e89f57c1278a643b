Imports System
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms.Application
Imports System.Diagnostics
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Interop.Excel
Imports Action = Microsoft.Office.Interop.Word.WdUnits
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports PdfSharp
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormStampa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Building the controls here means every WithEvents field is set before Load runs or any
    ''' CheckedChanged handler can reach them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' The Nothing check is needed because InitializeComponent never creates components.
            ' When disposing is False, only managed cleanup by the base form happens.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStampa))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optNO = New System.Windows.Forms.RadioButton
        Me.optSI = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.optF = New System.Windows.Forms.RadioButton
        Me.optE = New System.Windows.Forms.RadioButton
        Me.optD = New System.Windows.Forms.RadioButton
        Me.optITA = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNO)
        Me.Panel1.Controls.Add(Me.optSI)
        Me.Panel1.Location = New System.Drawing.Point(12, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 48)
        Me.Panel1.TabIndex = 0
        '
        'optNO
        '
        Me.optNO.AutoSize = True
        Me.optNO.Location = New System.Drawing.Point(13, 27)
        Me.optNO.Name = "optNO"
        Me.optNO.Size = New System.Drawing.Size(41, 17)
        Me.optNO.TabIndex = 2
        Me.optNO.TabStop = True
        Me.optNO.Text = "NO"
        Me.optNO.UseVisualStyleBackColor = True
        '
        'optSI
        '
        Me.optSI.AutoSize = True
        Me.optSI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSI.Location = New System.Drawing.Point(13, 3)
        Me.optSI.Name = "optSI"
        Me.optSI.Size = New System.Drawing.Size(36, 19)
        Me.optSI.TabIndex = 1
        Me.optSI.TabStop = True
        Me.optSI.Text = "SI"
        Me.optSI.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vuoi selezionare una seconda lingua per la stampa?"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(285, 258)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(102, 23)
        Me.btnAnnulla.TabIndex = 31
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(407, 258)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(102, 23)
        Me.btnPrint.TabIndex = 30
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optF)
        Me.Panel2.Controls.Add(Me.optE)
        Me.Panel2.Controls.Add(Me.optD)
        Me.Panel2.Controls.Add(Me.optITA)
        Me.Panel2.Location = New System.Drawing.Point(12, 127)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 106)
        Me.Panel2.TabIndex = 3
        Me.Panel2.Visible = False
        '
        'optF
        '
        Me.optF.AutoSize = True
        Me.optF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optF.Location = New System.Drawing.Point(13, 78)
        Me.optF.Name = "optF"
        Me.optF.Size = New System.Drawing.Size(77, 19)
        Me.optF.TabIndex = 5
        Me.optF.TabStop = True
        Me.optF.Text = "Francese"
        Me.optF.UseVisualStyleBackColor = True
        '
        'optE
        '
        Me.optE.AutoSize = True
        Me.optE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optE.Location = New System.Drawing.Point(13, 53)
        Me.optE.Name = "optE"
        Me.optE.Size = New System.Drawing.Size(78, 19)
        Me.optE.TabIndex = 4
        Me.optE.TabStop = True
        Me.optE.Text = "Spagnolo"
        Me.optE.UseVisualStyleBackColor = True
        '
        'optD
        '
        Me.optD.AutoSize = True
        Me.optD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optD.Location = New System.Drawing.Point(13, 28)
        Me.optD.Name = "optD"
        Me.optD.Size = New System.Drawing.Size(72, 19)
        Me.optD.TabIndex = 3
        Me.optD.TabStop = True
        Me.optD.Text = "Tedesco"
        Me.optD.UseVisualStyleBackColor = True
        '
        'optITA
        '
        Me.optITA.AutoSize = True
        Me.optITA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optITA.Location = New System.Drawing.Point(13, 3)
        Me.optITA.Name = "optITA"
        Me.optITA.Size = New System.Drawing.Size(65, 19)
        Me.optITA.TabIndex = 1
        Me.optITA.TabStop = True
        Me.optITA.Text = "Italiano"
        Me.optITA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Puoi scegliere tra:"
        Me.Label2.Visible = False
        '
        'FormStampa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 293)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormStampa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormStampa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Declaring the controls WithEvents is what lets the Handles clauses below bind the Click and
    ''' CheckedChanged handlers to them.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNO As System.Windows.Forms.RadioButton
    Friend WithEvents optSI As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The buttons map to codes through their handlers: optD, shown as Tedesco, sets "D"; optE,
    ''' shown as Spagnolo, sets "E"; optF, shown as Francese, sets "F". None of the handlers in this
    ''' class sets a code for optITA.
    ''' </summary>
    Friend WithEvents optE As System.Windows.Forms.RadioButton
    Friend WithEvents optD As System.Windows.Forms.RadioButton
    Friend WithEvents optITA As System.Windows.Forms.RadioButton
    Friend WithEvents optF As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Form-level fields that live as long as this form instance.
    ''' </summary>
    Dim msgSovr As String = ""
    Dim contPrint As String = ""
    Private Sub FormStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TraduciForm runs before the radio defaults are set, so later handler text changes
        ' override whatever it sets on these buttons.
        TraduciForm()
        ' Clearing SI and then checking NO raises both CheckedChanged handlers, so the language
        ' panel and its label start hidden.
        optSI.Checked = False
        ' This raises optNO_CheckedChanged, which hides Panel2 and Label2. They are already hidden
        ' by the designer settings, so the result is the same either way.
        optNO.Checked = True
    End Sub
    ''' <summary>
    ''' If RecuperaRigheDiStampa throws, creaPDF is skipped. Only the exception message is shown,
    ''' and no state changed before the failure is rolled back here.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print lines are gathered before the PDF is built from them.
        Try
            Call RecuperaRigheDiStampa()
            creaPDF()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Closes the form without gathering print lines or building a PDF.
        Me.Close()
    End Sub

    Private Sub optSI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSI.CheckedChanged
        ' Only the True case is handled here. When SI is cleared, the optNO handler hides the
        ' panel instead.
        Select Case optSI.Checked
            ' The panel is shown whatever the language is. If language matches none of the cases,
            ' the options keep the text and Enabled state they last had, which is the designer's
            ' Italian text with all enabled on first use.
            Case True
                Label2.Visible = True
                Panel2.Visible = True

                ' traduzione della form
                Select Case language
                    ' English is not one of the four choices, so all four stay enabled.
                    Case "UK"
                        optITA.Text = "Italian"
                        optF.Text = "French"
                        optD.Text = "German"
                        optE.Text = "Spanish"
                        optITA.Enabled = True
                        optITA.Visible = True

                        optD.Enabled = True
                        optD.Visible = True

                        optF.Enabled = True
                        optF.Visible = True

                        optE.Enabled = True
                        optE.Visible = True

                    ' For Italian, the Italian option is shown but cannot be chosen.
                    Case "I"
                        optITA.Text = "Italiano"
                        optD.Text = "Tedesco"
                        optF.Text = "Francese"
                        optE.Text = "Spagnolo"

                        ' Disabling the option that matches the current language means the second
                        ' language cannot be the same as the first. The option stays visible so
                        ' the list keeps the same four entries.
                        optITA.Enabled = False

                        optITA.Visible = True

                        optD.Enabled = True
                        optD.Visible = True

                        optF.Enabled = True
                        optF.Visible = True

                        optE.Enabled = True
                        optE.Visible = True

                    ' For French, the French option is shown but cannot be chosen.
                    Case "F"
                        optITA.Text = "Italien"
                        optD.Text = "Allemand"
                        optF.Text = "Français"
                        optE.Text = "Espagnol"

                        optITA.Enabled = True

                        optITA.Visible = True

                        optD.Enabled = True
                        optD.Visible = True

                        optF.Enabled = False
                        optF.Visible = True

                        optE.Enabled = True
                        optE.Visible = True

                    ' For Spanish, the Spanish option is shown but cannot be chosen.
                    Case "E"

                        optITA.Text = "Italiano"
                        optD.Text = "Alemán"
                        optF.Text = "Francés"
                        optE.Text = "Español"

                        optITA.Enabled = True

                        optITA.Visible = True

                        optD.Enabled = True
                        optD.Visible = True

                        optF.Enabled = True
                        optF.Visible = True

                        optE.Enabled = False
                        optE.Visible = True

                    ' For German, the German option is shown but cannot be chosen.
                    Case "D"
                        optITA.Text = "Italienisch"
                        optD.Text = "Deutsch"
                        optF.Text = "Französisch"
                        optE.Text = "Spanisch"

                        optITA.Enabled = True

                        optITA.Visible = True

                        optD.Enabled = False
                        optD.Visible = True

                        optF.Enabled = True
                        optF.Visible = True

                        optE.Enabled = True
                        optE.Visible = True

                End Select

        End Select
    End Sub

    Private Sub optNO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNO.CheckedChanged
        ' CheckedChanged also fires when NO is cleared, so the panel is hidden only when NO
        ' becomes checked.
        If optNO.Checked = True Then
            ' Hiding the panel leaves optD, optE and optF checked as they were. It also leaves
            ' language_2_option unchanged, so a choice made before pressing NO still holds.
            Panel2.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub optD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optD.CheckedChanged
        ' CheckedChanged fires both when this button is checked and when it is cleared, so this
        ' assignment and the call run in both cases.
        language_2_option = "D"
        ' The lines for the chosen language are fetched on each selection change, not when Stampa
        ' is pressed. With optD checked, language_2_option becomes "D" and that code is passed on.
        Call RecuperaRigheDiStampaLangChoice(language_2_option)
    End Sub

    Private Sub optE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optE.CheckedChanged
        ' Same pattern as optD, with the code "E" for the button labelled Spagnolo. It also runs
        ' when this button is cleared.
        language_2_option = "E"
        Call RecuperaRigheDiStampaLangChoice(language_2_option)
    End Sub

    Private Sub optF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optF.CheckedChanged
        ' Same pattern as optD, with the code "F" for the button labelled Francese. It also runs
        ' when this button is cleared.
        language_2_option = "F"
        Call RecuperaRigheDiStampaLangChoice(language_2_option)
    End Sub

End Class
