' Windows Forms state is global (the program's modules, the current directory): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test class runs first: the program's own start (Avvio.Inizializza), from the folder
''' that holds the program and its data, as the README's start command does.
''' </summary>
Public Module Avvio_Test

    Private avviato As Boolean

    Public Sub Prepara()
        If avviato Then Return
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' As LANG=it_IT.UTF-8 gives: the code reads and writes decimal commas.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("it-IT")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Avvio.Inizializza()
        avviato = True
    End Sub

    ' Preme Calcola e chiude, come farebbe l'utente, ogni finestra che si apre sopra il form
    ' principale; rende la descrizione di ciascuna.
    Public Function CalcolaChiudendoDialoghi(f As FormSelection, descrivi As Func(Of Form, String)) As List(Of String)
        Dim chiusi As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each dlg In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is FormSelection).ToList()
                                       chiusi.Add(descrivi(dlg))
                                       dlg.Close()
                                   Next
                               End Sub
            t.Start()
            f.btnCompute.PerformClick()
        End Using
        Return chiusi
    End Function

    ' Chiama un metodo non pubblico (un gestore d'evento, un On... del controllo), come fa il programma.
    Public Sub Invoca(oggetto As Object, metodo As String, ParamArray argomenti As Object())
        Dim tipo = oggetto.GetType
        Dim m As Reflection.MethodInfo = Nothing
        While m Is Nothing
            m = tipo.GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            tipo = tipo.BaseType
        End While
        m.Invoke(oggetto, argomenti)
    End Sub

    ' Sceglie il modello e preme Calcola dalla prima scheda (dopo un calcolo il form mostra i
    ' risultati); i titoli dei messaggi chiusi vanno in messaggi. Rende le righe chieste della colonna
    ' aggiunta, Nothing se nessuna colonna e' aggiunta.
    Public Function Valuta(f As FormSelection, modello As String, messaggi As List(Of String), ParamArray righe As Integer()) As String()
        f.SSTab1.SelectedIndex = 0
        f.cmbModel.SelectedItem = modello
        Dim n = f.dataResult.ColumnCount
        messaggi.AddRange(CalcolaChiudendoDialoghi(f, Function(dlg) dlg.Text))
        If f.dataResult.ColumnCount = n Then Return Nothing
        Return righe.Select(Function(r) CStr(f.dataResult.Rows(r).Cells(n).Value)).ToArray()
    End Function

End Module
