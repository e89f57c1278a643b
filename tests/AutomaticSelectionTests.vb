''' <summary>
''' Automatic selection through the main form as a user does it: Automatico, conditions, flow,
''' Calcola (btnCompute -> SceltaAutomatica -> GeneraOutputAutomatico).
''' </summary>
Public Class AutomaticSelectionTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    ' Apre il form, sceglie essiccatori ad aria (R407C, gamma PST), la selezione automatica alle
    ' condizioni ISO di partenza e la portata in m³/h FAD 20°C; i messaggi sono chiusi come farebbe
    ' l'utente e restituiti.
    Friend Shared Function SelezioneAutomatica(f As FormSelection, portata As String) As List(Of String)
        f.Show()
        f.optAria.Checked = True
        f.optAutomatico.Checked = True
        f.txtAirFlow.Text = portata
        ' un nuovo avvio parte in selezione manuale: chiuso il form, i test seguenti partono cosi'
        AddHandler f.Disposed, Sub() automatico = 0
        Return CalcolaChiudendoDialoghi(f, Function(dlg) dlg.GetType.Name)
    End Function

    <Fact>
    Public Sub AlleCondizioniNominaliTreModelliOgnunoConISuoiDati()
        Using f As New FormSelection
            ' 500 m³/h: PST 075 (-8 %) e' il piu' vicino ed e' il primo candidato, i due seguenti
            ' completano la lista
            Assert.Empty(SelezioneAutomatica(f, "500"))
            Assert.Equal({"PST 075", "PST 095", "PST 120"},
                         f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText))
            ' alimentazione di ogni modello, non quella dell'ultimo
            Assert.Equal({"230V/1ph/50Hz", "230V/1ph/50Hz", "400V/3ph/50Hz"},
                         {2, 3, 4}.Select(Function(c) CStr(f.dataResult.Rows(24).Cells(c).Value)))
            For c = 2 To 4
                Dim d = MyListOfDryerTable(c - 2)
                Assert.Equal(d.Modello, f.dataResult.Columns(c).HeaderText)
                Assert.Equal(Format(d.FlowCalcolato, "0.00"), f.dataResult.Rows(3).Cells(c).Value)
                Assert.Equal(d.ScartoPortata, f.dataResult.Rows(23).Cells(c).Value)
            Next
            ' in ordine di portata, entro il ±60 %
            Assert.True(MyListOfDryerTable(0).FlowCalcolato < MyListOfDryerTable(1).FlowCalcolato And
                        MyListOfDryerTable(1).FlowCalcolato < MyListOfDryerTable(2).FlowCalcolato)
            Assert.True(MyListOfDryerTable.All(Function(d) Math.Abs(d.ScartoPortata) <= 60))
        End Using
    End Sub

    <Fact>
    Public Sub Sopra14BarConR134aLeSPHUnaVoltaCiascunaConISuoiDati()
        Using f As New FormSelection
            f.Show()
            f.optR134a.Checked = True
            f.txtAirWorkPressure.Text = "15"
            Assert.Empty(SelezioneAutomatica(f, "214"))
            Assert.Equal({"SPH 018", "SPE 032", "SPE 040"}, MyListOfDryerTable.Select(Function(d) d.Modello))
            ' la SPH 018 con la sua portata, non quella richiesta
            Assert.Equal(124.4, MyListOfDryerTable(0).FlowCalcolato, 1)
            Assert.True(MyListOfDryerTable(1).FlowCalcolato < MyListOfDryerTable(2).FlowCalcolato)
        End Using
    End Sub

    <Fact>
    Public Sub UnModelloFuoriDal60PercentoNonEElencato()
        Using f As New FormSelection
            ' oltre il 160 % del modello piu' grande: il messaggio del programma, nessuna colonna
            Assert.Equal({"MessageBoxForm"}, SelezioneAutomatica(f, "90000"))
            Assert.Empty(MyListOfDryerGen)
            Assert.Equal(2, f.dataResult.ColumnCount)
            ' il modello piu' vicino supera il 60 % in piu': resta solo quello
            Assert.Empty(SelezioneAutomatica(f, "300"))
            Assert.Equal({"PST 075"}, MyListOfDryerTable.Select(Function(d) d.Modello))
        End Using
    End Sub

End Class
