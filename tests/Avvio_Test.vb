''' <summary>
''' What every test class runs first: the program's own start (Avvio.Inizializza), from the folder
''' that holds the program and its data, as the README's start command does.
''' </summary>
Public Module Avvio_Test

    Private avviato As Boolean

    Public Sub Prepara()
        If avviato Then Return
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Avvio.Inizializza()
        avviato = True
    End Sub

End Module

' Windows Forms state is global (the program's modules, the current directory): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
