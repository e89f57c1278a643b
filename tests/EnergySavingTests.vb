''' <summary>
''' Risparmio energetico (EnergySaving con FormPercentOfUsage e profilo utente), confronto con la
''' concorrenza (EnergySaving_2) e confronto dei costi (frmCostComp), attraverso le form.
''' </summary>
Public Class EnergySavingTests

    Public Sub New()
        ' Prepara returns at once after its first call, so the program starts only once per run;
        ' the synchronization context, though, is set again on each construction.
        Avvio_Test.Prepara()
        ' come sotto Application.Run: il BackgroundWorker torna al thread delle form
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    ' Valuta i modelli a mano (condizioni ISO) e apre l'energy saving dalla riga 0 della colonna del
    ' primo, come il clic dell'utente.
    Private Shared Sub ValutaEApriEnergySaving(modelli As String(), lavoro As Action(Of EnergySaving))
        Using sel As New FormSelection
            sel.Show()
            sel.optAria.Checked = True
            ' The refrigerant and range options are chosen from the first name only and then apply
            ' to every later name in modelli.
            If modelli(0).StartsWith("SPE") Then
                sel.optR134a.Checked = True
                sel.optSPL.Checked = True
            End If
            ' The list is module state that outlives each form, so it is emptied to drop models
            ' that earlier tests evaluated.
            MyListOfDryerTable.Clear()
            For Each modello In modelli
                ' After each compute the form shows its results, so the first tab is selected
                ' again before the next model is picked.
                sel.SSTab1.SelectedIndex = 0
                sel.cmbModel.SelectedItem = modello
                sel.btnCompute.PerformClick()
            Next
            ' Cell (row 0, column 2) belongs to the first evaluated model, because the grid's
            ' first two columns are not model columns; the current cell and the event args both
            ' point there, as after a real click.
            sel.dataResult.CurrentCell = sel.dataResult.Rows(0).Cells(2)
            ' The click handler is not public, so Invoca reaches it through reflection; it opens
            ' EnergySaving as a modal dialog, inside which NelDialogo runs lavoro.
            NelDialogo(Sub() Invoca(sel, "dataResult_CellContentClick", sel.dataResult, New DataGridViewCellEventArgs(2, 0)), lavoro)
        End Using
    End Sub

    ' Apre un dialogo modale; dal suo ciclo di messaggi esegue lavoro e poi lo chiude.
    Private Shared Sub NelDialogo(Of T As Form)(apri As Action, lavoro As Action(Of T))
        ' An assertion that fails in the Tick handler would be raised in the dialog's message loop
        ' rather than in the test; it is kept here and thrown once apri has returned.
        Dim errore As Exception = Nothing
        ' A Windows Forms timer ticks on the form thread's message loop, so its Tick runs while
        ' the modal dialog blocks apri.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' This takes the newest open form of type T, so a
                                   ' FormPercentOfUsage opened from an EnergySaving is found while
                                   ' that EnergySaving is still open.
                                   Dim dlg = Application.OpenForms.OfType(Of T)().LastOrDefault()
                                   ' Until the dialog is shown, the tick does nothing and waits
                                   ' for the next one.
                                   If dlg Is Nothing OrElse Not dlg.Visible Then Return
                                   ' The timer is stopped before lavoro, because lavoro may pump
                                   ' messages itself (Calcola loops on DoEvents) and would
                                   ' otherwise re-enter this tick and run twice.
                                   timer.Stop()
                                   Try
                                       lavoro(dlg)
                                   Catch ex As Exception
                                       errore = ex
                                   End Try
                                   ' The dialog is closed even after a failure, which ends its
                                   ' modal loop and lets apri return instead of hanging the test.
                                   dlg.Close()
                               End Sub
        timer.Start()
        apri()
        ' If apri returned without a visible dialog of type T, lavoro never ran and no error is
        ' stored.
        timer.Stop()
        ' The original exception is kept as the inner exception, with its message repeated on the
        ' outer one.
        If errore IsNot Nothing Then Throw New Exception(errore.Message, errore)
    End Sub

    ' Finestre di messaggio aperte da un thread che non e' quello delle form.
    Private Shared fuoriThread As Integer

    ' Esegue azione chiudendo ogni finestra di messaggio che apre; rende quante ne ha chiuse.
    Private Shared Function Messaggi(azione As Action) As Integer
        ' Only the Tick handler changes this count, and it runs on the form thread, so no locking
        ' is needed.
        Dim chiusi As Integer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Message boxes are recognised by the runtime type name
                                   ' MessageBoxForm. The matches are copied with ToList because
                                   ' closing a form changes OpenForms while it is being
                                   ' enumerated.
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToList
                                       ' InvokeRequired is true for a form created on another
                                       ' thread; the shared count lets a test assert that no
                                       ' message came from the worker.
                                       If f.InvokeRequired Then fuoriThread += 1
                                       f.Close()
                                       chiusi += 1
                                   Next
                               End Sub
        timer.Start()
        ' azione runs synchronously, so boxes are closed only while it pumps messages (a modal
        ' box, or Avvia's DoEvents loop); a box opened after it returns is not counted.
        azione()
        timer.Stop()
        Return chiusi
    End Function

    ' Calcola e attende il BackgroundWorker (al massimo un minuto); rende il risparmio mostrato.
    Private Shared Function Calcola(es As EnergySaving) As Integer
        ' Clearing first stops a value from the previous calculation from passing as the new one;
        ' if nothing is written, CInt("") throws and the test fails.
        es.txtRisparmio.Text = ""
        Avvia(es)
        Return CInt(es.txtRisparmio.Text)
    End Function

    Private Shared Sub Avvia(es As EnergySaving)
        ' The click only starts the BackgroundWorker; its completion is posted to the
        ' synchronization context and runs only while this loop pumps messages.
        es.btnCalculate.PerformClick()
        ' With the one-minute limit a stuck worker ends the wait, and Calcola then fails on the
        ' still empty box instead of blocking the run.
        Dim limite = Now.AddMinutes(1)
        ' Do...Loop While makes one pass even when the click started no worker, for example when
        ' the input was rejected.
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While es.BackgroundWorker1.IsBusy AndAlso Now < limite
    End Sub

    <Fact>
    Public Sub RisparmioAnnuoPSTSegueCittàGiorniEPercentualiDiUso()
        ' Holds one saving per Calcola, in order: supplied profile, Dubai, Boston, 10 summer days,
        ' every hour at 100 %; the asserts at the end read these by index.
        Dim risparmi As New List(Of Integer)
        ' con la PST 520 valutata dopo: la colonna cliccata, non l'ultimo modello scelto
        ValutaEApriEnergySaving({"PST 260", "PST 520"}, Sub(es)
                                               ' il profilo fornito apre su una città: si calcola subito
                                               risparmi.Add(Calcola(es))
                                               ' Decimal comma, as the it-IT culture set in Prepara
                                               ' expects.
                                               es.txtCostoEnergia.Text = "0,15"
                                               es.optWorld.Checked = True
                                               es.cmbCountry.SelectedItem = "Dubai"
                                               ' The summer mean shows that picking the city filled
                                               ' the seasonal temperatures before the calculation.
                                               Assert.Equal("34,7", es.txtAverageAmbientTemperatureEstiva.Text)
                                               risparmi.Add(Calcola(es))
                                               es.optUS.Checked = True
                                               es.cmbCountry.SelectedItem = "Boston MA"
                                               risparmi.Add(Calcola(es))
                                               ' la stampa, con il logo letto da disco
                                               Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
                                                   ' OnPrintPage is protected, so it is invoked through
                                                   ' reflection and draws onto a bitmap's Graphics; no
                                                   ' printer is needed, and the test only needs it not
                                                   ' to throw.
                                                   Invoca(es.PrintDoc, "OnPrintPage", New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing))
                                               End Using
                                               ' i giorni scritti a schermo contano
                                               es.txtGiorniEstate.Text = "10"
                                               risparmi.Add(Calcola(es))
                                               ' giorni fuori misura: il calcolo si ferma con un messaggio e il
                                               ' risparmio di prima non resta a schermo
                                               es.txtGiorniEstate.Text = "100000000"
                                               ' Avvia does not clear the result box, so the empty
                                               ' text checked next can only come from the program
                                               ' itself.
                                               Assert.Equal(1, Messaggi(Sub() Avvia(es)))
                                               Assert.Equal("", es.txtRisparmio.Text)
                                               ' giorni vuoti: un messaggio, nessun calcolo
                                               es.txtGiorniEstate.Text = ""
                                               Assert.Equal(1, Messaggi(Sub() Avvia(es)))
                                               ' A valid value is put back so that the last
                                               ' calculation runs.
                                               es.txtGiorniEstate.Text = "10"
                                               ' tutte le ore al 100 % di portata: nessun risparmio
                                               NelDialogo(Of FormPercentOfUsage)(Sub() es.btnPercUso.PerformClick(),
                                                   Sub(p)
                                                       ' Rows 0 to 3 are filled alike: 24 goes to column
                                                       ' 10, the column the comment above calls 100 % flow,
                                                       ' and 0 goes to every other column.
                                                       For s = 0 To 3
                                                           For k = 0 To 10
                                                               p.dgvPercentuali.Rows(s).Cells(k).Value = If(k = 10, "24", "0")
                                                           Next
                                                       Next
                                                       ' After OK, the asserts read the module-level flag
                                                       ' and array, which outlive the dialog and are used
                                                       ' by the next calculation.
                                                       p.btnOK.PerformClick()
                                                   End Sub)
                                               Assert.True(SceltePercentualiUtilizzo)
                                               Assert.Equal(24, PercentualiUtilizzo(1, 10))
                                               risparmi.Add(Calcola(es))
                                           End Sub)
        Assert.True(risparmi(0) > 0)
        ' A fixed value for PST 260 at a price of 0,15; it also shows that the clicked column, not
        ' the later PST 520, was used.
        Assert.Equal(332, risparmi(1))                ' PST 260 a Dubai
        Assert.True(risparmi(2) > 0)
        ' The message lists every saving, so a failure shows the whole sequence.
        Assert.True(risparmi(1) > risparmi(2), String.Join(" ", risparmi))
        ' Index 3 is the 10-summer-day run, compared with Boston (index 2), the city still
        ' selected.
        Assert.True(risparmi(3) < risparmi(2), String.Join(" ", risparmi))
        Assert.Equal(0, risparmi(4))
    End Sub

    <Fact>
    Public Sub RisparmioAnnuoSPEAiutoEConfrontoCosti()
        ' An SPE name makes ValutaEApriEnergySaving choose R134a and the SPL range first.
        ValutaEApriEnergySaving({"SPE 026-ES"}, Sub(es)
                                                  es.optWorld.Checked = True
                                                  es.cmbCountry.SelectedItem = "Milano"
                                                  ' un prezzo vuoto è segnato, il calcolo non parte
                                                  es.txtCostoEnergia.Text = ""
                                                  ' With the price empty the click starts no worker,
                                                  ' so a plain PerformClick is enough here instead of
                                                  ' Avvia.
                                                  es.btnCalculate.PerformClick()
                                                  ' Colours are compared through ToArgb, because Color
                                                  ' equality also compares how the colour was made,
                                                  ' not just its value.
                                                  Assert.Equal(Color.FromArgb(255, 221, 221).ToArgb, es.txtCostoEnergia.BackColor.ToArgb)
                                                  Assert.False(es.BackgroundWorker1.IsBusy)
                                                  es.txtCostoEnergia.Text = "0,15"
                                                  ' un secondo clic a calcolo in corso e' ignorato
                                                  es.btnCalculate.PerformClick()
                                                  ' Calcola clicks again while the worker from the
                                                  ' click above may still be running; a
                                                  ' BackgroundWorker throws if it is started while
                                                  ' busy, so this passes only if that click is
                                                  ' ignored.
                                                  Assert.True(Calcola(es) > 0)
                                                  ' una media stagionale oltre i 50 °C: il messaggio, dal thread delle form
                                                  es.txtAverageAmbientTemperatureEstiva.Text = "55"
                                                  Assert.Equal(1, Messaggi(Sub() Avvia(es)))
                                                  ' fuoriThread is shared and never reset, so it
                                                  ' counts boxes closed through Messaggi by every test
                                                  ' run before this point.
                                                  Assert.Equal(0, fuoriThread)
                                                  NelDialogo(Of FormESHelp)(Sub() es.btnInfo.PerformClick(),
                                                      Sub(h) Assert.StartsWith("[ % di Impiego ]", h.txtHelp01.Text))
                                                  ' per un SPE il confronto è quello dei costi
                                                  NelDialogo(Of frmCostComp)(Sub() es.btnCompare.PerformClick(),
                                                      Sub(cc) Assert.Equal(es.txtModelDryer.Text, cc.txtModelDryer.Text))
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ProfiloSalvatoERicaricatoRipristinaCittàPrezzoGiorniEPercentuali()
        ' The file's bytes are kept so that whatever the profile buttons change in it is undone in
        ' Finally, even when an assertion fails.
        Dim originale = IO.File.ReadAllBytes("DryRatingConfig.xml")
        Try
            Using es As New EnergySaving
                es.Show()
                es.optWorld.Checked = True
                es.cmbCountry.SelectedItem = "Roma"
                es.txtCostoEnergia.Text = "0,22"
                es.txtGiorniInverno.Text = "50"
                es.chkStagioneEstiva.Checked = False
                ' The shared usage table is set directly, without opening FormPercentOfUsage.
                PercentualiUtilizzo(2, 7) = 9
                Assert.Equal(0, Messaggi(Sub() es.btnSaveUserProfile.PerformClick()))
                ' Each saved value is changed before loading, so each assertion after the load
                ' passes only if the value came back from the profile.
                es.chkStagioneEstiva.Checked = True
                es.cmbCountry.SelectedItem = "Tokyo"
                es.txtCostoEnergia.Text = "0,9"
                es.txtGiorniInverno.Text = "1"
                PercentualiUtilizzo(2, 7) = 0
                Assert.Equal(0, Messaggi(Sub() es.btnLoadUserProfile.PerformClick()))
                Assert.Equal("Roma", CStr(es.cmbCountry.SelectedItem))
                Assert.Equal("9,5", es.txtAverageAmbientTemperatureInvernale.Text)
                Assert.Equal("0,22", es.txtCostoEnergia.Text)
                Assert.Equal("50", es.txtGiorniInverno.Text)
                Assert.False(es.chkStagioneEstiva.Checked)
                ' giorni vuoti: un messaggio, niente salvataggio
                es.txtGiorniInverno.Text = ""
                Assert.Equal(1, Messaggi(Sub() es.btnSaveUserProfile.PerformClick()))
                ' The 9 was restored by the load (it was set to 0 before) and was not changed by
                ' the refused save.
                Assert.Equal(9, PercentualiUtilizzo(2, 7))
            End Using
        Finally
            IO.File.WriteAllBytes("DryRatingConfig.xml", originale)
        End Try
    End Sub

    <Fact>
    Public Sub ConfrontoConcorrenzaDaRitornoDellaDifferenzaDiPrezzoERifiutaIlCampoVuoto()
        ' The module fields are set directly before the form is created, in place of an
        ' EnergySaving run.
        ESModel(0) = "PST 1000" : ESModel(1) = 10 : ESModel(2) = 4
        IndiceModello = 1000
        CostoEnergia = 0.15 : OreAnno = 8000
        CostoMassimoAnnuale = 2000 : RisparmioAnnuale = 500
        Using cmp As New EnergySaving_2
            cmp.Show()
            cmp.txtValori2.Text = "5000" : cmp.txtValori3.Text = "6" : cmp.txtValori4.Text = "20"
            cmp.optYes.Checked = True
            ' txtValori6 is still empty: one message, the field marked, no total.
            Assert.Equal(1, Messaggi(Sub() cmp.btnCalculate.PerformClick()))
            Assert.Equal(Color.FromArgb(255, 221, 221).ToArgb, cmp.txtValori6.BackColor.ToArgb)
            Assert.Equal("", cmp.txtSavingTotale.Text)
            ' un prezzo non numerico è segnato come quello vuoto; la perdita vuota è rifiutata
            cmp.txtValori6.Text = "7000" : cmp.txtValori2.Text = "cinquemila"
            ' The price field is filled, but txtValori2 now holds text that is not a number.
            Assert.Equal(1, Messaggi(Sub() cmp.btnCalculate.PerformClick()))
            Assert.Equal(Color.FromArgb(255, 221, 221).ToArgb, cmp.txtValori2.BackColor.ToArgb)
            cmp.txtValori2.Text = "5000" : cmp.txtValori4.Text = ""
            Assert.Equal(1, Messaggi(Sub() cmp.btnCalculate.PerformClick()))
            Assert.Equal("", cmp.txtSavingTotale.Text)
            cmp.txtValori4.Text = "20"
            cmp.btnCalculate.PerformClick()
            ' perdite di carico: 4995; consumo: 1500 × 6/4 − 1500 = 750
            Assert.Equal("5745", cmp.txtSavingTotale.Text)
            ' 7000 − 5000 = 2000.
            Assert.Equal("2000", cmp.txtDifferenza_Prezzo.Text)
            ' 2000 / 5745 ≈ 0,348, shown with two decimals as 0,35.
            Assert.Equal("0,35", cmp.txtPayBack.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConfrontoCostiConUnitàDiverseEPdf()
        ESModel(0) = "SPE 026" : ESModel(1) = 3 : ESModel(2) = 5 : ESModel(7) = 600 : ESModel(8) = 3 : ESModel(11) = "1/50/230V"
        Using cc As New frmCostComp
            cc.Show()
            ' Shown as soon as the form loads, before any field is typed, so it comes from the
            ' values set above.
            Assert.Equal("55,0", cc.txtPotCmpAria.Text)
            ' Values are typed with decimal commas, as the it-IT culture expects.
            cc.TextBox7.Text = "0,15" : cc.TextBox4.Text = "8000"
            cc.txtValoriH.Text = "3000" : cc.txtValoriC.Text = "1500" : cc.txtValori3.Text = "5,6"
            cc.txtPortataConcorrenza.Text = "12" : cc.txtPerditeConcorrenza.Text = "20"
            ' OnLeave is protected, so it is invoked through reflection, as when focus leaves the
            ' box, to fill the normalized losses.
            Invoca(cc.txtPerditeConcorrenza, "OnLeave", EventArgs.Empty)
            ' 20 kPa a 12 m³/min riportati a 10 m³/min
            Assert.Equal("14,40", cc.txtPerditeConcorrenzaNormalizzate.Text)
            cc.btnCalculate.PerformClick()
            Assert.Equal("6.158,40", cc.txtRisNostro.Text)
            Assert.Equal("7.480,32", cc.txtRisConcorrenza.Text)
            Assert.Equal("1,13", cc.txtPayBack.Text)
            ' in mBar e kW/m³/h i costi restano gli stessi
            cc.cmbPerditeCaricoUM.SelectedIndex = 1
            cc.cmbEffCmpAriaUM.SelectedIndex = 1
            ' 30,00 mbar is 3 kPa.
            Assert.Equal("30,00", cc.txtDeltaPiLanrotec.Text)
            Assert.Equal("0,09", cc.txtEffCmpAria.Text)
            cc.btnCalculate.PerformClick()
            ' 1.321,92 equals 7.480,32 − 6.158,40 from the first calculation, so changing the
            ' units left both costs unchanged.
            Assert.Equal("1.321,92", cc.txtDeltaCosto.Text)
            ' File.Delete does not throw when the file is missing, and deleting first ensures the
            ' next assertion reads a file written by this click.
            IO.File.Delete("SPE 026.pdf")
            cc.btnPdf.PerformClick()
            ' Every PDF file begins with the %PDF header.
            Assert.StartsWith("%PDF", IO.File.ReadAllText("SPE 026.pdf"))
        End Using
    End Sub

End Class
