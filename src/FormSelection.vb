<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose, not from the finalizer path,
            ' and components stays Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally makes the base form release its resources even when disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbAirWorkPressure As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAirIngEssic As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDewPoint As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPressAsp As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCoeffSporCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCondtions As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAirAcqRaffCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAsp As System.Windows.Forms.ComboBox
    Friend WithEvents lblPerc As System.Windows.Forms.Label
    Friend WithEvents dataResult As System.Windows.Forms.DataGridView
    Friend WithEvents tsbExcelExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbWordExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbnPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblNomeProgramma As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents optZENMEREX As System.Windows.Forms.RadioButton
    Friend WithEvents lblNotaDew As System.Windows.Forms.Label
    Friend WithEvents lblEnergySaving As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    Private contPrint As String = ""

    ''' <summary>
    ''' Unlike contPrint, _results starts as Nothing, so code reading it before assignment must
    ''' allow for that.
    ''' </summary>
    Private _results As String

    ' vengono utilizzate tante matrici in quanti sono i filtri da applicare
    ' le matrici contengono effettivamente gli indici riga (cioé il valore del ciclo for)
    ' il cui modello presenta un valore maggiore del filtro specificato.
    ' Il valore iniziale è maggiore (e uno ad uno diminuisce) soltanto per le pressioni di aspirazione;
    ' in questo caso esso può essere negativo.
    'se le condizioni sono implicite il valore iniziale non è maggiore, e non può diminuire
    ' perciò  si mette uno per poter cominciare il ciclo

    '0 = visualizza tutti gli schemi , ovvero i modelli anche se il condens è ad acqua ma non tutta la
    'gamma è disponibile con acqua (esclude  modelli da 6000 a 20000 m3/hr) piú quelli ad aria
    ' 1 = esclude  tutti i modelli a condensazione ad acqua 2 = mette in evidenza quelli a condens ad acqua
    Private TipoGriglia As Integer
    ''' <summary>
    ''' Starts False until the selection logic sets it.
    ''' </summary>
    Private CondensazioneAcqua As Boolean
    ' variabili sul numero di modelli
    Private MDL(NumeroModelli) As Integer
    ''' <summary>
    ''' No As clause, so DF, DF_fin and NAM hold Object elements and every read is late bound; each
    ''' also has 121 slots.
    ''' </summary>
    Private DF(NumeroModelli)
    Private DF_fin(NumeroModelli)
    Private NAM(NumeroModelli)


    ''' <summary>
    ''' pos, segno, range, ind and ind1 each hold five Object elements, indices 0 to 4.
    ''' </summary>
    Private pos(4)
    Private segno(4)
    Private range(4)
    Private ind(4)
    Private ind1(4)
    ''' <summary>
    ''' alfa is a 121 by 43 grid, rows 0 to 120 per model slot and columns 0 to 42, so 121 * 43 =
    ''' 5203 cells.
    ''' </summary>
    Private alfa(NumeroModelli, 42)

    Private etichettaAria As String = ""
    Private etichettaAcqua As String = ""

End Class
