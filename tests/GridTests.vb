''' <summary>
''' The results grid and its toolbar: tick all, untick all, delete ticked (row 28 holds the ticks)
''' and Clear, as a user uses them after a selection.
''' </summary>
Public Class GridTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    Private Function Spunte(f As FormSelection) As Object()
        Return Enumerable.Range(2, f.dataResult.ColumnCount - 2).Select(Function(c) f.dataResult.Rows(28).Cells(c).Value).ToArray()
    End Function

    <Fact>
    Public Sub SelezionaTutto_DeselezionaTutto_EliminaSelezionati_Cancella()
        Using f As New FormSelection
            AutomaticSelectionTests.SelezioneAutomatica(f, "500")     ' PST 075, 095, 120
            f.tsbtnSel.PerformClick()
            Assert.Equal({True, True, True}, Spunte(f))
            f.tsbtnDesel.PerformClick()
            Assert.Equal({False, False, False}, Spunte(f))
            ' spunta la colonna centrale ed eliminala: le altre restano con i loro dati
            f.dataResult.Rows(28).Cells(3).Value = True
            f.tsbtnCanc.PerformClick()
            Assert.Equal({"PST 075", "PST 120"}, f.dataResult.Columns.Cast(Of DataGridViewColumn).Skip(2).Select(Function(c) c.HeaderText))
            Assert.Equal({"PST 075", "PST 120"}, MyListOfDryerTable.Select(Function(d) d.Modello))
            Assert.Equal("400V/3ph/50Hz", f.dataResult.Rows(24).Cells(3).Value)
            ' Cancella (prima scheda): griglia vuota, liste vuote, portata da riscrivere
            f.SSTab1.SelectedIndex = 0
            f.btnClear.PerformClick()
            Assert.Equal(2, f.dataResult.ColumnCount)
            Assert.Empty(MyListOfDryerTable)
            Assert.Equal("", f.txtAirFlow.Text)
        End Using
    End Sub

    ' Il clic del mouse sulla casella di una colonna: spunta e la toglie, e la spunta conta subito
    ' (Mono non solleva CurrentCellDirtyStateChanged, solo CellContentClick).
    <Fact>
    Public Sub LaCasellaCliccataEContataSubito()
        Using f As New FormSelection
            AutomaticSelectionTests.SelezioneAutomatica(f, "500")     ' PST 075, 095, 120
            Dim griglia = f.dataResult
            griglia.FirstDisplayedScrollingRowIndex = 28
            Dim centro = griglia.GetCellDisplayRectangle(3, 28, False)
            Dim clic = New MouseEventArgs(MouseButtons.Left, 1, centro.X + centro.Width \ 2, centro.Y + centro.Height \ 2, 0)
            Dim premi = Sub()
                            Invoca(griglia, "OnMouseDown", clic)
                            Invoca(griglia, "OnMouseUp", clic)
                            Invoca(griglia, "OnMouseClick", clic)
                        End Sub
            premi()
            Assert.Equal({False, True, False}, Spunte(f))
            premi()
            Assert.Equal({False, False, False}, Spunte(f))
        End Using
    End Sub

    <Fact>
    Public Sub UnaNuovaValutazioneNonTogliLeSpunteDelleAltre()
        Using f As New FormSelection
            f.Show()
            f.cmbModel.SelectedItem = "PST 300"
            f.btnCompute.PerformClick()
            f.tsbtnSel.PerformClick()
            f.SSTab1.SelectedIndex = 0
            f.cmbModel.SelectedItem = "PST 350"
            f.btnCompute.PerformClick()
            Assert.Equal({True, False}, Spunte(f))
        End Using
    End Sub

End Class
