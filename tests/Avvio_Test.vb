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

End Module
