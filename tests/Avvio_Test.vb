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

End Module
