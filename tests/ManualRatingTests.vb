''' <summary>
''' Manual rating through the main form as a user does it: range, model, conditions, Calcola
''' (btnCompute -> SceltaManuale -> SPL/NGB/PST/ZENMEREX(indice)); the unit presets and UNITMIS.
''' </summary>
Public Class ManualRatingTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    ' Titoli dei messaggi apparsi durante le valutazioni: chiusi come farebbe l'utente.
    Private messaggi As New List(Of String)

    ' La colonna aggiunta: righe portata calcolata, temp. ingresso evaporatore, perdita di carico,
    ' potenza assorbita, portata acqua.
    Private Function Valuta(f As FormSelection, modello As String) As String()
        Return Avvio_Test.Valuta(f, modello, messaggi, 3, 6, 9, 12, 19)
    End Function

    Private Function Campi(f As FormSelection) As String()
        Return {f.txtAirWorkPressure.Text, f.txtTempAirIngEssic.Text, f.txtDewPoint.Text, f.txtPressAsp.Text, f.txtTempAsp.Text,
                f.txtUMREL.Text, f.txtTempCond.Text, f.txtCoeffSporCond.Text, f.txtTempAirAcqRaffCond.Text}
    End Function

    Private Function Unita(f As FormSelection) As Integer()
        Return {f.cmbAirFlow.SelectedIndex, f.cmbAirWorkPressure.SelectedIndex, f.cmbTempAirIngEssic.SelectedIndex, f.cmbDewPoint.SelectedIndex,
                f.cmbPressAsp.SelectedIndex, f.cmbTempAsp.SelectedIndex, f.cmbTempCond.SelectedIndex, f.cmbCoeffSporCond.SelectedIndex,
                f.cmbTempAirAcqRaffCond.SelectedIndex}
    End Function

    <Fact>
    Public Sub OgniGammaRiempieUnaColonnaDiValoriCalcolati()
        Using f As New FormSelection
            f.Show()
            ' all'avvio: acqua, R407C, 50 Hz, PST, condizioni ISO
            Dim pst = Valuta(f, "PST 300")
            f.optZENMEREX.Checked = True
            Dim zen = Valuta(f, "ZENMEREX 170")
            f.optR134a.Checked = True       ' aria e SPL (SPE)
            Dim spl = Valuta(f, "SPE 018")
            f.optSPH.Checked = True         ' GammaDryer NGB
            Dim ngb = Valuta(f, "SPH 012")
            For Each colonna In {pst, zen, spl, ngb}
                Assert.NotNull(colonna)
                Assert.True(CDbl(colonna(0)) > 0 And CDbl(colonna(1)) > 3 And CDbl(colonna(1)) < 35)
                Assert.True(CDbl(colonna(2)) > 0 And CDbl(colonna(3)) > 0)
            Next
            Assert.Empty(messaggi)
            Assert.True(CDbl(pst(4)) > 0 And CDbl(zen(4)) > 0)
            Assert.Equal("NOT USED", spl(4))
            Assert.Equal({"PST 300W", "ZENMEREX 170W", "SPE 018", "SPH 012"},
                         f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText))
        End Using
    End Sub

    <Fact>
    Public Sub LaStessaValutazioneDueVolteDaGliStessiValori()
        Using f As New FormSelection
            f.Show()
            Assert.Equal(Valuta(f, "PST 300"), Valuta(f, "PST 300"))
            ' NGB da capo (TEV come all'avvio), poi dopo una ZENMEREX, che lascia TEV = 1
            TEV = 0
            f.optR134a.Checked = True
            f.optSPH.Checked = True
            Dim ngb = Valuta(f, "SPH 012")
            f.optR407C.Checked = True
            f.optZENMEREX.Checked = True
            ' a 65 °C la ZENMEREX lascia T_Ingr_Evap sopra i 35 °C della valutazione seguente
            f.txtTempAirIngEssic.Text = "65"
            Valuta(f, "ZENMEREX 170")
            f.txtTempAirIngEssic.Text = "35"
            Assert.Equal(Valuta(f, "ZENMEREX 170"), Valuta(f, "ZENMEREX 170"))
            f.optR134a.Checked = True
            f.optSPH.Checked = True
            Assert.Equal(ngb, Valuta(f, "SPH 012"))
            f.optSPL.Checked = True
            Assert.Equal(Valuta(f, "SPE 018"), Valuta(f, "SPE 018"))
            ' ZENMEREX ad acqua: l'esito viene dai valori appena calcolati (acqua a 28 °C, oltre 100 kPa di
            ' perdita, poi a 25 °C), e a 60 Hz la superficie del condensatore e' quella del modello, non
            ' quella valutata prima
            f.optR407C.Checked = True
            f.optAcqua.Checked = True
            f.optZENMEREX.Checked = True
            f.txtTempAirAcqRaffCond.Text = "28"
            Valuta(f, "ZENMEREX 130")
            Assert.False(DatiCoerenti)
            f.txtTempAirAcqRaffCond.Text = "25"
            Valuta(f, "ZENMEREX 130")
            Assert.True(DatiCoerenti)
            f.opt60Hz.Checked = True
            Dim dopo130 = Valuta(f, "ZENMEREX 130")
            f.opt50Hz.Checked = True
            Valuta(f, "ZENMEREX 225")
            f.opt60Hz.Checked = True
            Assert.Equal(dopo130, Valuta(f, "ZENMEREX 130"))
            Assert.Empty(messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub UnCampoVuotoOFuoriDaiLimitiDellaGammaERifiutato()
        Using f As New FormSelection
            f.Show()
            ' un campo vuoto (non la portata): niente calcolo, la nota "campi non validi"
            f.txtDewPoint.Text = ""
            Assert.Null(Valuta(f, "PST 300"))
            Assert.True(f.Label1.Visible)
            f.txtDewPoint.Text = "3"
            ' SPH (NGB) fino a 60 °C in ingresso: ControlloInput mostra il suo messaggio (in manuale) e
            ' la valutazione si ferma senza colonna
            f.optR134a.Checked = True
            f.optSPH.Checked = True
            f.txtTempAirIngEssic.Text = "61"
            Assert.Null(Valuta(f, "SPH 012"))
            Assert.Equal({MsgError(5)}, messaggi)
            Assert.False(DatiCoerenti)
            Assert.Equal(Color.FromArgb(255, 221, 221).ToArgb, f.txtTempAirIngEssic.BackColor.ToArgb)
            ' la gamma PST arriva a 65 °C
            messaggi.Clear()
            f.optR407C.Checked = True
            Assert.NotNull(Valuta(f, "PST 300"))
            Assert.Empty(messaggi)
            ' umidità oltre il 100 %: il messaggio dice il limite
            f.txtUMREL.Text = "120"
            f.SSTab1.SelectedIndex = 0
            Dim testi = Avvio_Test.CalcolaChiudendoDialoghi(f, Function(dlg) CStr(dlg.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dlg)))
            Assert.Contains("100%", Assert.Single(testi))
        End Using
    End Sub

    <Fact>
    Public Sub SottoNAStandardIlCondensatoreEInBtuMinELAcquaInGalloniUS()
        Using f As New FormSelection
            f.Show()
            f.cmbCondtions.SelectedIndex = 1    ' N.A. Standard
            Valuta(f, "PST 300")                ' acqua: PST 300W
            Assert.Equal("Btu/min", f.dataResult.Rows(13).Cells(1).Value)
            Assert.InRange(CDbl(f.dataResult.Rows(13).Cells(2).Value) / ESSICCATORE_SELEZIONATO.ReqCondCapacity, 56.8, 56.95)
            ' 1 m³/h = 4,403 gal/min US
            Assert.InRange(CDbl(f.dataResult.Rows(19).Cells(2).Value) / ESSICCATORE_SELEZIONATO.WaterFlow, 4.39, 4.42)
        End Using
    End Sub

    ' Gli altri marchi (BRAND nel .config): le loro gamme e i loro nomi di modello.
    <Fact>
    Public Sub GliAltriMarchiValutanoConIlNomeDelMarchio()
        Dim intestazioni = Function(f As FormSelection) f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText)
        Dim marchio = BRAND
        ' avvio con il marchio, poi aria e R134a
        Dim apri = Function(altro As String)
                       BRAND = altro
                       Dim f As New FormSelection
                       f.Show()
                       f.optAria.Checked = True
                       f.optR134a.Checked = True
                       Return f
                   End Function
        Try
            Using f = apri("SOLVOTIA_BRAMERIX")
                Assert.False(f.optZENMEREX.Visible)
                f.optSPL.Checked = True
                Valuta(f, "GDD18HS")
                Assert.Equal({"GDD18HS"}, intestazioni(f))
            End Using
            Using f = apri("TALSANOR")
                Assert.False(f.optZENMEREX.Enabled)
                Assert.False(f.optPST.Enabled)
                f.optSPL.Checked = True
                Valuta(f, "F12HS")
                Valuta(f, "F39HS")
                Assert.Equal({"F12HS", "F39HS"}, intestazioni(f))
                ' di nuovo R407C: la PST torna selezionabile, la SPE no
                f.optR407C.Checked = True
                Assert.True(f.optPST.Enabled)
                Assert.False(f.optSPL.Enabled)
                f.optPST.Checked = True
                f.cmbModel.SelectedItem = "F900HS"      ' scelto prima: la F1210HS ha la sua taglia
                Valuta(f, "F1210HS")
                Assert.Equal({"F12HS", "F39HS", "F1210HS"}, intestazioni(f))
            End Using
            Using f = apri("PRISAVEL")
                f.optSPH.Checked = True
                Assert.Equal({"DH4", "DH6", "DH12", "DH22"}, f.cmbModel.Items.Cast(Of String))
                Valuta(f, "DH12")
                Assert.Equal({"DH 012"}, intestazioni(f))
                ' a 60 Hz nessuna PST o PSH per R134a
                f.opt60Hz.Checked = True
                Assert.False(f.optPST.Enabled Or f.optPSH.Enabled)
            End Using
            Assert.Empty(messaggi)
        Finally
            BRAND = marchio
        End Try
    End Sub

    <Fact>
    Public Sub UNITMIS_LeStesseCondizioniInUnitaAmericaneDannoLaStessaPortata()
        Using f As New FormSelection
            f.Show()
            f.optR134a.Checked = True
            ' ISO: m³/h FAD 20 °C, bar g, °C
            Dim iso = CDbl(Valuta(f, "SPE 018")(0))
            f.SSTab1.SelectedIndex = 0
            f.btnClear.PerformClick()
            f.cmbCondtions.SelectedIndex = 3
            f.cmbAirFlow.SelectedIndex = 4              ' Scfm @ 68°F
            f.cmbAirWorkPressure.SelectedIndex = 3      ' psi gauge
            f.cmbTempAirIngEssic.SelectedIndex = 1      ' °F
            f.cmbTempAsp.SelectedIndex = 1
            f.cmbTempAirAcqRaffCond.SelectedIndex = 1
            f.cmbPressAsp.SelectedIndex = 5             ' f.a.s.l.
            f.txtAirWorkPressure.Text = "101,527"       ' 7 bar g
            f.txtTempAirIngEssic.Text = "95"
            f.txtTempAsp.Text = "77"
            f.txtTempAirAcqRaffCond.Text = "77"
            Dim scfm = CDbl(Valuta(f, "SPE 018")(0))
            Assert.Equal(7.0, PRSC, 3)
            Assert.Equal(35.0, T_Ingr_Dryer, 6)
            Assert.Equal(3.0, DWPC, 6)
            Assert.Equal(25.0, T_Ambiente, 6)
            Assert.Equal(0.0, PASPC, 6)
            ' le due portate in Nm³/h (alle condizioni ISO la SPL mostra la portata arrotondata all'unita')
            Assert.InRange(scfm * 1.5830967040637491 / (iso * 273.15 / 293.15), 0.99, 1.01)
        End Using
    End Sub

    <Fact>
    Public Sub OgniPresetRiempieCampiEUnitaDiMisura()
        Using f As New FormSelection
            f.Show()
            ' all'avvio: acqua, 50 Hz, Nominal ISO
            Assert.Equal({"7", "35", "3", "0", "25", "60", "40", "0,0001", "25"}, Campi(f))
            Assert.Equal({1, 0, 0, 0, 0, 0, 0, 0, 0}, Unita(f))
            f.opt60Hz.Checked = True
            f.cmbCondtions.SelectedIndex = 1            ' N.A. Standard
            Assert.Equal({"100", "100", "38", "0", "100", "60", "110", "0,000488", "85"}, Campi(f))
            Assert.Equal({4, 3, 1, 1, 5, 1, 1, 1, 1}, Unita(f))
            Assert.Equal({"Btu/min", "oz/scf", "gal/min", "gal/h"}, {UMHeat, UMCond, UMCondwater, UMTotal})
            f.cmbCondtions.SelectedIndex = 2            ' Nominal PSH: m³/min, unita' di risultato invariate
            Assert.Equal({"7", "35", "3", "0", "25", "60", "40", "0,0001", "25"}, Campi(f))
            Assert.Equal({2, 0, 0, 0, 0, 0, 0, 0, 0}, Unita(f))
            Assert.Equal("Btu/min", UMHeat)
            f.txtAirWorkPressure.Text = "9"
            f.cmbCondtions.SelectedIndex = 3            ' Free Mode lascia tutto com'e'
            Assert.Equal("9", f.txtAirWorkPressure.Text)
            Assert.Equal({2, 0, 0, 0, 0, 0, 0, 0, 0}, Unita(f))
            f.opt50Hz.Checked = True
            f.cmbCondtions.SelectedIndex = 0
            Assert.Equal("7", f.txtAirWorkPressure.Text)
            Assert.Equal({1, 0, 0, 0, 0, 0, 0, 0, 0}, Unita(f))
            Assert.Equal({"kW", "gr/Nm³", "m³/h", "lt/h"}, {UMHeat, UMCond, UMCondwater, UMTotal})
        End Using
    End Sub

End Class
