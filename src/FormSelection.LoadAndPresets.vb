' Sets up the selection form when it loads: it translates it, fills the unit combo boxes, chooses
' default options and builds the two-column result grid, whose first header comes from the
' database in the current language. Picking a standard in cmbCondtions runs one of three preset
' routines. Each preset writes default numbers into the text boxes and selects matching units by
' index, so the presets depend on the order in which CaricaUnitaMisura adds the items. The option
' handlers set shared state (GammaDryer, RAFF, AIR) and then refresh the model family list.
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    Private Sub FormSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TraduciForm()

        Me.Text = programma & " - " & lblSelectionMode.Text

        lblNomeProgramma.Text = programma

        Label1.ForeColor = Drawing.Color.DarkRed

        ' UCase makes the match case-insensitive, so any casing of that text in RIFERIMENTO turns
        ' off the automatic option.
        If UCase(RIFERIMENTO) = "DISABILITA LIMITI" Then
            optAutomatico.Enabled = False
        Else
            optAutomatico.Enabled = True
        End If

        ' Must run before the defaults below, because it ends by selecting index 0 in
        ' cmbCondtions. That raises SelectedIndexChanged and applies the ISO preset while the unit
        ' combos are already filled.
        CaricaUnitaMisura()
        CaricaBrand()

        RecuperaElementiGenerici()

        ' RAFF takes the second generic element once RecuperaElementiGenerici has run; the air
        ' option uses ElemGen(0) instead.
        RAFF = ElemGen(1)

        optAcqua.Checked = True

        ' Setting these Checked values can raise the CheckedChanged handlers, and optPST's handler
        ' sets GammaDryer and refreshes the model list.
        optManuale.Checked = True
        optR407C.Checked = True
        opt50Hz.Checked = True

        optPST.Checked = True
        ' AIR is reset after the option changes above, so the load always leaves it at 0 whatever
        ' the handlers set.
        AIR = 0
        pnlComandi.Visible = False

        tableOutputDryer()

    End Sub


    '-----------------------------------------------------------------------------------
    'carica unità di misura
    Private Sub CaricaUnitaMisura()

        ' Item order defines the indexes the presets select, for example index 1 is m³/h FAD 20°C
        ' and index 4 is Scfm @ 68°F. Chr(179) and Chr(178) supply the superscript 3 and 2.
        cmbAirFlow.Items.Add(" Nm" & Chr(179) & "/h")
        cmbAirFlow.Items.Add(" m" & Chr(179) & "/h FAD 20°C")
        cmbAirFlow.Items.Add(" m" & Chr(179) & "/min FAD 20°C")
        cmbAirFlow.Items.Add(" cfm FAD 60°F")
        cmbAirFlow.Items.Add(" Scfm @ 68°F")

        cmbAirWorkPressure.Items.Add(" bar gauge")
        cmbAirWorkPressure.Items.Add(" ate")
        cmbAirWorkPressure.Items.Add(" kPa gauge")
        cmbAirWorkPressure.Items.Add(" psi gauge")
        cmbAirWorkPressure.Items.Add(" mmHg")

        cmbTempAirIngEssic.Items.Add(" °C")
        cmbTempAirIngEssic.Items.Add(" °F")

        cmbDewPoint.Items.Add(" °C")
        cmbDewPoint.Items.Add(" °F")

        cmbPressAsp.Items.Add(" m.a.s.l.")
        cmbPressAsp.Items.Add(" ate")
        cmbPressAsp.Items.Add(" bar gauge")
        cmbPressAsp.Items.Add(" kPa gauge")
        cmbPressAsp.Items.Add(" psig")
        cmbPressAsp.Items.Add(" f.a.s.l.")

        cmbTempAsp.Items.Add(" °C")
        cmbTempAsp.Items.Add(" °F")

        cmbTempAirAcqRaffCond.Items.Add(" °C")
        cmbTempAirAcqRaffCond.Items.Add(" °F")

        cmbCoeffSporCond.Items.Add(" m" & Chr(178) & "h°C/kcal")
        cmbCoeffSporCond.Items.Add(" ft" & Chr(178) & "h°F/Btu")
        cmbCoeffSporCond.Items.Add(" m" & Chr(178) & "°C/Watt")

        cmbTempCond.Items.Add(" °C")
        cmbTempCond.Items.Add(" °F")

        cmbCondtions.Items.Add("Nominal ISO")
        cmbCondtions.Items.Add("N.A. Standard")
        cmbCondtions.Items.Add("Nominal PSH")
        ' "Free Mode" (index 3) has no preset, so choosing it keeps whatever values are already
        ' entered.
        cmbCondtions.Items.Add("Free Mode")
        cmbCondtions.SelectedIndex = 0

    End Sub

    Private Sub cmbCondtions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCondtions.SelectedIndexChanged
        ' standard receives the item text, for example "Nominal PSH" for index 2.
        standard = cmbCondtions.SelectedItem
        UnitaMisuraCondizioni()
    End Sub

    Private Sub UnitaMisuraCondizioni()

        Select Case cmbCondtions.SelectedIndex

            Case 0
                NominalISO()

            Case 1
                NominalCAGI()

            Case 2
                NominalPSH()

        End Select

    End Sub

    Private Sub tableOutputDryer()

        ' Header style is assigned before the columns exist, so both columns get it.
        Dim columnHeaderStyle3 As New DataGridViewCellStyle()
        columnHeaderStyle3.Alignment = DataGridViewContentAlignment.MiddleCenter
        columnHeaderStyle3.BackColor = Color.PowderBlue
        columnHeaderStyle3.Font = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        columnHeaderStyle3.ForeColor = SystemColors.WindowText
        columnHeaderStyle3.SelectionBackColor = SystemColors.Highlight
        columnHeaderStyle3.SelectionForeColor = SystemColors.HighlightText
        columnHeaderStyle3.WrapMode = DataGridViewTriState.[True]
        dataResult.ColumnHeadersDefaultCellStyle = columnHeaderStyle3

        Try

            Dim l_sSQL As String
            Dim l_adoConnection As OleDbConnection
            Dim l_adoDataAdapter As OleDbDataAdapter
            Dim l_adoDataTable As DataTable

            l_adoConnection = New System.Data.OleDb.OleDbConnection

            l_adoConnection.ConnectionString = My.Settings.DryRatingConnectionString1
            l_adoConnection.Open()
            l_adoDataTable = New System.Data.DataTable
            ' Builds the query with the language value as the column name and keeps rows whose
            ' control name starts with "column". Only the first returned row is used.
            l_sSQL = "SELECT " & language & " FROM tbl_DryRating where form='Hash' and NomeControllo like 'column%' "
            l_adoDataAdapter = New System.Data.OleDb.OleDbDataAdapter(l_sSQL, l_adoConnection)
            ' Finally closes the connection even when Fill throws; the exception then goes to the
            ' outer Catch.
            Try
                l_adoDataAdapter.Fill(l_adoDataTable)
            Finally
                l_adoConnection.Close()
            End Try

            ' Rows(0) throws when the query returns nothing, and the Catch below then supplies
            ' blank headers.
            dataResult.Columns.Add(0, l_adoDataTable.Rows(0).Item(0).ToString)

            dataResult.Columns.Add(1, " ")

            dataResult.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

            dataResult.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        Catch ex As Exception
            MessageBox.Show(ex.Message, programma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The fallback adds the two columns only if none were added, so a failure still leaves
            ' the grid with its two columns and no duplicates.
            If dataResult.Columns.Count = 0 Then
                dataResult.Columns.Add(0, " ")
                dataResult.Columns.Add(1, " ")
            End If
        End Try

    End Sub

    Private Sub NominalISO()

        ' The unit strings change only when HERTZ50 is 1; otherwise they keep their earlier
        ' values.
        If HERTZ50 = 1 Then
            UMHeat = "kW"
            UMCond = "gr/Nm³"
            UMCondwater = "m³/h"
            UMTotal = "lt/h"
        End If

        txtAirWorkPressure.Text = "7"
        txtTempAirIngEssic.Text = "35"
        txtDewPoint.Text = "3"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "25"
        txtUMREL.Text = "60"
        txtTempCond.Text = "40"
        ' The decimal comma follows the format in which this value is entered.
        txtCoeffSporCond.Text = "0,0001"
        txtTempAirAcqRaffCond.Text = "25"

        ' Selects m³/h FAD 20°C for flow; the other combos take index 0: bar gauge, °C, m.a.s.l.
        ' and m²h°C/kcal.
        cmbAirFlow.SelectedIndex = 1
        cmbAirWorkPressure.SelectedIndex = 0
        cmbTempAirIngEssic.SelectedIndex = 0
        cmbDewPoint.SelectedIndex = 0
        cmbPressAsp.SelectedIndex = 0
        cmbTempAsp.SelectedIndex = 0
        cmbTempCond.SelectedIndex = 0
        cmbCoeffSporCond.SelectedIndex = 0
        cmbTempAirAcqRaffCond.SelectedIndex = 0
        cmbCondtions.SelectedIndex = 0
    End Sub

    Private Sub NominalCAGI()

        If HERTZ60 = 1 Then
            UMHeat = "Btu/min"
            UMCond = "oz/scf"
            UMCondwater = "gal/min"
            UMTotal = "gal/h"

        End If

        ' These are imperial figures. For example, 100 goes with index 3 (psi gauge), 38 goes with
        ' °F, and suction pressure 0 goes with index 5 (f.a.s.l.).
        txtAirWorkPressure.Text = "100"
        txtTempAirIngEssic.Text = "100"
        txtDewPoint.Text = "38"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "100"
        txtUMREL.Text = "60"
        txtTempCond.Text = "110"
        txtCoeffSporCond.Text = "0,000488"

        ' AIR is 1 after the air option handler has run, which selects 100 °F instead of 85 °F for
        ' the cooling medium.
        If AIR = 1 Then
            txtTempAirAcqRaffCond.Text = "100"
        Else
            txtTempAirAcqRaffCond.Text = "85"
        End If

        cmbAirFlow.SelectedIndex = 4
        cmbAirWorkPressure.SelectedIndex = 3
        cmbTempAirIngEssic.SelectedIndex = 1
        cmbDewPoint.SelectedIndex = 1
        cmbPressAsp.SelectedIndex = 5
        cmbTempAsp.SelectedIndex = 1
        cmbTempCond.SelectedIndex = 1
        cmbCoeffSporCond.SelectedIndex = 1
        cmbTempAirAcqRaffCond.SelectedIndex = 1
        cmbCondtions.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Same values as the ISO preset, except that flow uses index 2 (m³/min FAD 20°C) and no unit
    ''' strings are changed.
    ''' </summary>
    Private Sub NominalPSH()

        txtAirWorkPressure.Text = "7"
        txtTempAirIngEssic.Text = "35"
        txtDewPoint.Text = "3"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "25"
        txtUMREL.Text = "60"
        txtTempCond.Text = "40"
        txtCoeffSporCond.Text = "0,0001"
        txtTempAirAcqRaffCond.Text = "25"

        cmbAirFlow.SelectedIndex = 2
        cmbAirWorkPressure.SelectedIndex = 0
        cmbTempAirIngEssic.SelectedIndex = 0
        cmbDewPoint.SelectedIndex = 0
        cmbPressAsp.SelectedIndex = 0
        cmbTempAsp.SelectedIndex = 0
        cmbTempCond.SelectedIndex = 0
        cmbCoeffSporCond.SelectedIndex = 0
        cmbTempAirAcqRaffCond.SelectedIndex = 0
        cmbCondtions.SelectedIndex = 2

    End Sub

    Private Sub optSPL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSPL.CheckedChanged

        ' The picture changes only for this brand, and the SPL range shows the SPE resource.
        If BRAND = "LANROTEC" Then
            PictureBox2.Image = My.Resources.SPE
            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

        End If

        ' GammaDryer must be set before AggiornaFamigliaModelli so the refresh sees the new range.
        GammaDryer = "SPL"
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optPST_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPST.CheckedChanged

        GammaDryer = "PST"

        If BRAND = "LANROTEC" Then
            PictureBox2.Image = My.Resources.PST

        End If

        AggiornaFamigliaModelli()

    End Sub

    Private Sub optAria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAria.CheckedChanged

        ' The label follows the current checked state. The lines after it run whenever the event
        ' fires, whether the option was checked or unchecked.
        If optAria.Checked Then
            lblTempAirAcqRaffCond.Text = etichettaAria
        Else
            lblTempAirAcqRaffCond.Text = etichettaAcqua
        End If
        RAFF = ElemGen(0)
        AIR = 1

        ' Hides the condensing temperature and fouling coefficient inputs together with their
        ' labels and unit combos.
        lblTempCond.Visible = False
        txtTempCond.Visible = False
        cmbTempCond.Visible = False
        lblCoeffSporCond.Visible = False
        txtCoeffSporCond.Visible = False
        cmbCoeffSporCond.Visible = False

        AggiornaFamigliaModelli()
    End Sub

End Class
