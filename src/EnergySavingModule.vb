' Holds the program's energy-saving settings as public module fields and moves some of them
' between these fields and DryRatingConfig.xml. LoadUserProfile reads five things into the fields:
' the city row, the currency, the energy cost, a running flag and working-day count per season,
' and four rows of eleven usage percentages. SaveUserProfile loads the same file, overwrites the
' text of those existing elements from the fields, and writes the file back. Both look up the file
' name in the current working directory. Both show any exception in an error message box instead
' of passing it on.
Imports System.Xml
''' <summary>
''' Every field is shared by the whole program, so whatever the forms have set when SaveUserProfile
''' runs is what gets stored.
''' </summary>
Module EnergySavingModule
    Public SceltePercentualiUtilizzo As Boolean
    Public CostoEnergia As Double                                   'Costo dell'energia elettrica espresso in euro/kWh
    Public OreAnno As Double                                        'Ore di lavoro dell'impianto per anno
    Public RisparmioAnnuale As Double                               'Differenza tra il costo massimo annuale e quello effettivo
    Public CostoMassimoAnnuale As Double
    Public RigaCittàSelezionata As Integer                          'Rappresenta l'indice di riga in cui è presente il valore relativo della città su un datagridview
    Public Moneta As String 'Tipo di moneta scelta dall'utente
    Public UserSettings As Boolean
    Public FactorySettings As Boolean
    Public RunWinter As Boolean
    Public RunSpring As Boolean
    Public RunSummer As Boolean
    Public RunAutumn As Boolean
    Public Lanrotec_Model As String
    Public Lanrotec_DeltaPi As Double                             'Differenza di temperatura tra il valore di targa e quello nominale della refrigerante per evaporatori diretto
    Public Lanrotec_Compressor_Power As Double
    Public IndiceModello As Integer
    Public P_max_invernale_H As Object
    Public SettimaneInvernali As Double                             'Numero di settimane in cui il modello viene lavorato in inverno
    Public TotaleOreInvernali As Double                             'Ore di lavoro in inverno
    Public CostoMassimoInvernale As Double
    Public RisparmioInvernale As Double
    Public CostoEffettivoInvernale As Double
    Public PotenzaEquivalenteInvernale As Double
    Public CoefficienteDiRiduzioneInvernale As Double
    Public P_max_primaverile_H As Object
    Public SettimanePrimaverili As Double                           'Numero di settimane in cui il modello viene lavorato in primavera
    Public TotaleOrePrimaverili As Double                           'Ore di lavoro in primavera
    Public CostoMassimoPrimaverile As Double
    Public RisparmioPrimaverile As Double
    Public CostoEffettivoPrimaverile As Double
    Public PotenzaEquivalentePrimaverile As Double
    Public CoefficienteDiRiduzionePrimaverile As Double
    Public P_max_estiva_H As Object
    Public SettimaneEstive As Double                                'Numero di settimane in cui il modello viene lavorato in estate
    Public TotaleOreEstive As Double                                'Ore di lavoro in estate
    Public CostoMassimoEstivo As Double
    Public RisparmioEstivo As Double
    Public CostoEffettivoEstivo As Double
    Public PotenzaEquivalenteEstiva As Double
    Public CoefficienteDiRiduzioneEstivo As Double
    Public P_max_autunnale_H As Object
    Public SettimaneAutunnali As Double                             'Numero di settimane in cui il modello viene lavorato in autunno
    Public TotaleOreAutunnali As Double                             'Ore di lavoro in autunno
    Public CostoMassimoAutunnale As Double
    Public RisparmioAutunnale As Double
    Public CostoEffettivoAutunnale As Double
    Public PotenzaEquivalenteAutunnale As Double
    Public CoefficienteDiRiduzioneAutunnale As Double
    ''' <summary>
    ''' Rows 0 to 3 are filled from PrimoTrimestre to QuartoTrimestre, and columns 0 to 10 from
    ''' elements perc0 to perc100; row 4 and column 11 are neither read nor written by the load and
    ''' save routines here.
    ''' </summary>
    Public PercentualiUtilizzo(4, 11) As Integer                    'Matrice delle percentuali di utilizzo tra le 4 stagioni e i 12 orari di utilizzo
    Public EsisteEnergyConfiguration As Boolean
    ''' <summary>
    ''' Indices 0 to 3 hold Inverno, Primavera, Estate and Autunno in that order, and each value
    ''' travels through the XML as the text True or False.
    ''' </summary>
    Public PeriodiFunzionamento(4) As Boolean
    Public TemperaturaAmbienteMedia(4) As Double
    ''' <summary>
    ''' Uses the same season order as PeriodiFunzionamento; index 4 is not touched by the load and
    ''' save routines.
    ''' </summary>
    Public GiorniLavoroStagionali(4) As Integer
    Public ESModel(11) As Object
    Public PrimoAccesso As Boolean

    ''' <summary>
    ''' If an element is missing, SelectSingleNode yields Nothing and the next member access throws.
    ''' The remaining sections are then skipped while values already assigned stay, so a damaged
    ''' file can leave the fields partly updated.
    ''' </summary>
    Public Sub LoadUserProfile()
        Try
            Dim document As New XmlDocument
            ' A missing or malformed file throws here, before any field has been changed.
            document.Load("DryRatingConfig.xml")

            ' The absolute path matches only the root itself, so this loop runs once, or not at
            ' all if the root has another name, which leaves these three fields unchanged.
            Dim GeneralParametersXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig")
            For Each item In GeneralParametersXML
                ' The element text is converted implicitly to Integer and Double using the current
                ' culture's number format, the same format SaveUserProfile writes with; a
                ' non-numeric text throws and ends the load here.
                RigaCittàSelezionata = item.SelectSingleNode("RigaCittaSelezionata").InnerText
                Moneta = item.SelectSingleNode("Moneta").InnerText
                CostoEnergia = item.SelectSingleNode("CostoEnergia").InnerText
            Next
            Dim WinterXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/Inverno")
            For Each item In WinterXML
                ' The text True or False written by SaveUserProfile converts back to the Boolean.
                PeriodiFunzionamento(0) = item.SelectSingleNode("PeriodiFunzionamento").innerText
                GiorniLavoroStagionali(0) = item.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            Dim SpringXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/Primavera")
            For Each item In SpringXML
                PeriodiFunzionamento(1) = item.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(1) = item.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            Dim SummerXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/Estate")
            For Each item In SummerXML
                PeriodiFunzionamento(2) = item.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(2) = item.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            Dim AutumnXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/Autunno")
            For Each item In AutumnXML
                PeriodiFunzionamento(3) = item.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(3) = item.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            Dim FirstQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/PrimoTrimestre")
            ' The counters are reset only before each For Each, not per node, so if several
            ' PrimoTrimestre nodes exist only the first is read: after it numeroperc is 110 and
            ' the While body never runs again.
            Dim numeroelemento As Integer = 0
            Dim numeroperc As Integer = 0
            For Each item In FirstQuarterlyXML
                ' numeroperc steps 0, 10, ..., 100 in eleven passes while numeroelemento steps 0
                ' to 10; for example perc50 goes to column 5 and perc100 to column 10.
                While numeroperc <= 100
                    ' The perc text is converted implicitly to Integer, so every element perc0 to
                    ' perc100 must exist and hold a number.
                    PercentualiUtilizzo(0, numeroelemento) = item.SelectSingleNode("perc" & numeroperc).InnerText
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next
            Dim SecondQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/SecondoTrimestre")
            ' Without this reset numeroperc would still be 110 from the first section and row 1
            ' would stay unread.
            numeroelemento = 0
            numeroperc = 0
            For Each item In SecondQuarterlyXML
                While numeroperc <= 100
                    PercentualiUtilizzo(1, numeroelemento) = item.SelectSingleNode("perc" & numeroperc).InnerText
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next
            Dim ThirdQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/TerzoTrimestre")
            numeroelemento = 0
            numeroperc = 0
            For Each item In ThirdQuarterlyXML
                While numeroperc <= 100
                    PercentualiUtilizzo(2, numeroelemento) = item.SelectSingleNode("perc" & numeroperc).InnerText
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next
            Dim FourthQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/QuartoTrimestre")
            numeroelemento = 0
            numeroperc = 0
            For Each item In FourthQuarterlyXML
                While numeroperc <= 100
                    PercentualiUtilizzo(3, numeroelemento) = item.SelectSingleNode("perc" & numeroperc).InnerText
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next

        Catch err As Exception
            ' Only the message text is shown and the method returns normally, so a failed load
            ' looks the same as a successful one to the caller.
            MessageBox.Show(err.Message.ToString, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only the text of elements already present is replaced, so the file must contain every
    ''' element named below. A missing one throws before document.Save and leaves the file on disk
    ''' unchanged.
    ''' </summary>
    Public Sub SaveUserProfile()
        Try
            Dim document As New XmlDocument
            document.Load("DryRatingConfig.xml")

            Dim GeneralParametersXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig")

            ' ToString gives True or False, which LoadUserProfile converts back to the Boolean.
            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Inverno/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(0).ToString
            ' The Integer is converted implicitly to its text.
            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Inverno/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(0)

            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Primavera/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(1).ToString
            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Primavera/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(1)

            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Estate/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(2).ToString
            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Estate/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(2)

            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Autunno/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(3).ToString
            document.DocumentElement.SelectSingleNode("/DryRatingConfig/Autunno/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(3)

            ' These paths are relative to the root element, so they address its direct children;
            ' the XML name has no accent, unlike the field.
            document.DocumentElement.SelectSingleNode("RigaCittaSelezionata").InnerText = RigaCittàSelezionata
            document.DocumentElement.SelectSingleNode("Moneta").InnerText = Moneta
            ' The Double is written in the current culture's format, which LoadUserProfile reads
            ' back under the same culture.
            document.DocumentElement.SelectSingleNode("CostoEnergia").InnerText = CostoEnergia

            Dim FirstQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/PrimoTrimestre")
            ' As in LoadUserProfile, the counters are reset once per section, so only the first
            ' matching node is written, with perc0 to perc100 taken from columns 0 to 10.
            Dim numeroelemento As Integer = 0
            Dim numeroperc As Integer = 0
            For Each item In FirstQuarterlyXML
                While numeroperc <= 100
                    item.SelectSingleNode("perc" & numeroperc).InnerText = PercentualiUtilizzo(0, numeroelemento)
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next

            Dim SecondQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/SecondoTrimestre")
            ' This reset makes row 1 start again at perc0 and column 0; without it the loop for
            ' this section would not run.
            numeroelemento = 0
            numeroperc = 0
            For Each item In SecondQuarterlyXML
                While numeroperc <= 100
                    item.SelectSingleNode("perc" & numeroperc).InnerText = PercentualiUtilizzo(1, numeroelemento)
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next

            Dim ThirdQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/TerzoTrimestre")
            numeroelemento = 0
            numeroperc = 0
            For Each item In ThirdQuarterlyXML
                While numeroperc <= 100
                    item.SelectSingleNode("perc" & numeroperc).InnerText = PercentualiUtilizzo(2, numeroelemento)
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next

            Dim FourthQuarterlyXML As XmlNodeList = document.DocumentElement.SelectNodes("/DryRatingConfig/QuartoTrimestre")
            numeroelemento = 0
            numeroperc = 0
            For Each item In FourthQuarterlyXML
                While numeroperc <= 100
                    item.SelectSingleNode("perc" & numeroperc).InnerText = PercentualiUtilizzo(3, numeroelemento)
                    numeroelemento += 1
                    numeroperc += 10
                End While
            Next

            ' The save happens only after every element has been set, so an exception above leaves
            ' the previous file content in place.
            document.Save("DryRatingConfig.xml")
        Catch err As Exception
            ' Errors are shown and swallowed as in LoadUserProfile, so the caller is not told
            ' whether the file was written.
            MessageBox.Show(err.Message.ToString, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
