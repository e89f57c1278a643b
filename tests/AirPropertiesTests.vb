Imports DryRating.FunzLanrotec_Gas

''' <summary>
''' Air properties of FunzLanrotec_Gas (°C, bar g, RH %): humidity in g/Nm³, enthalpy in kcal/Nm³;
''' the demister drop of FunzLanrotec_Alette in mbar.
''' </summary>
Public Class AirPropertiesTests

    Public Sub New()
        Avvio_Test.Prepara()
    End Sub

    <Fact>
    Public Sub UmiditàSatura_CresceConLaTemperatura_CalaConLaPressione()
        Assert.True(Umidità_specifica(35, 7, 100) > Umidità_specifica(20, 7, 100))
        Assert.True(Umidità_specifica(20, 7, 100) > Umidità_specifica(3, 7, 100))
        Assert.True(Umidità_specifica(20, 14, 100) < Umidità_specifica(20, 7, 100))
    End Sub

    <Fact>
    Public Sub Umidità_RitornaDaTrasformazioneUmiditàRelativa()
        ' PST/SPL get their RH from TrasformazioneUmiditàRelativa and turn it back into g/Nm³ here.
        Dim x = Umidità_specifica(25, 7, 60)
        Assert.Equal(60, CDbl(PST.TrasformazioneUmiditàRelativa(25, 7, x)), 6)
    End Sub

    <Fact>
    Public Sub Entalpia_ComeLaRigaDiUscitaDiPST()
        ' Dry air: 0.31032 kcal/(Nm³·K), the first-law constant of PST.AggiornamentoCalcolo.vb:37.
        Assert.Equal(9.3096, Entalpia_specifica(30, 7, 0, "aria"), 4)
        ' Saturated air at 20 °C, 7 bar g: the inline outlet enthalpy of PST.AggiornamentoCalcolo.vb:42.
        Dim x = Umidità_specifica(20, 7, 100)
        Assert.Equal(Cp_Aria(20, 7) * 0.2388458966 * 1.293 * 20 + (0.595 + 20 * 4.6 / 10000) * x, Entalpia_specifica(20, 7, 100, "ARIA"), 9)
    End Sub

    <Fact>
    Public Sub Demister_UnaTestaDinamicaInMbar()
        ' 10 kg/(m²·s) su 1 m², collettore e ingresso di pari area; 40/m × 25 mm = una testa dinamica,
        ' 10² / (2 × 9,519 kg/m³) = 5,25 Pa a 20 °C e 7 bar g
        Assert.InRange(CDbl(FunzLanrotec_Alette.DeltaPDemister(36000 / 1.293, 20, 7, 1, 1, 1, 1, 40, 1, 1, 0.025)), 0.0524, 0.0527)
    End Sub

End Class
