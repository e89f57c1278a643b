''' <summary>
''' Properties of compressed air for the dryer balances. Temperatures are in °C and pressures in
''' bar g. Humidity is in grams of water per Nm³ and enthalpy in kcal per Nm³ of air, the units
''' of the *_gr_Nm3 and *_kcal_Nm3 variables. The correlations are those of
''' FunzioniPerAlgoritmi.ENTALPIA, UmRelatOut and TrasformazioneUmiditàRelativa.
''' </summary>
Module FunzLanrotec_Gas

    ''' <summary>
    ''' Specific heat of dry air in kJ/(kg·K): 0.24 kcal/(kg·K), the value behind the 0.31032
    ''' kcal/(Nm³·K) of ENTALPIA and of the first-law lines (0.24 × 1.293). With it, the outlet
    ''' enthalpy of PST.AggiornamentoCalcolo.vb and SPL.vb closes the balance that gave the outlet temperature.
    ''' </summary>
    Public Function Cp_Aria(ByVal Temperatura As Double, ByVal Pressione As Double) As Double
        'risultato in kJ/(kg·K): il valore costante 0,24 kcal/(kg·K) di ENTALPIA
        Cp_Aria = 0.24 * 4.1868
    End Function

    ''' <summary>
    ''' Water content of air at Temperatura (°C), Pressione (bar g) and relative humidity
    ''' UmiditàRelativa (%), in g/Nm³. This is TrasformazioneUmiditàRelativa solved for x: feeding
    ''' its result back in gives x again.
    ''' </summary>
    Public Function Umidità_specifica(ByVal Temperatura As Double, ByVal Pressione As Double, ByVal UmiditàRelativa As Double) As Double
        Dim tk, k, ps, r, pv As Double
        'formula valida con temperature comprese tra 0°C e 200°C
        r = Pressione * 1.019715766  'pressione in kg/cmq
        tk = 273.15 + Temperatura
        k = 647.27 - tk
        ' Saturation pressure: the same coefficients as ENTALPIA, UmRelatOut and
        ' TrasformazioneUmiditàRelativa.
        ps = (-k / tk) * ((3.2437814 + (k * 0.00586826) + (k ^ 3 * 0.000000011702379)) / (1 + (k * 0.0021878462)))
        ps = 10 ^ (ps + (Math.Log(218.167) / Math.Log(10)))
        ' Partial pressure of the vapour. 804.4 g/Nm³ is 0.622 × 1.293 kg/Nm³.
        pv = UmiditàRelativa / 100 * ps
        Umidità_specifica = 804.4 * pv / ((1 + r) - pv)
    End Function

    ''' <summary>
    ''' Enthalpy of humid air in kcal/Nm³ from 0 °C: dry air Cp_Aria × 1.293 kg/Nm³ × T, plus per
    ''' gram of vapour 0.595 kcal latent heat and 0.46 cal/(g·K) sensible heat (the outlet
    ''' enthalpy line of PST.AggiornamentoCalcolo.vb and SPL.vb). Fluido names the fluid: the callers pass only air
    ''' ("aria", "ARIA").
    ''' </summary>
    Public Function Entalpia_specifica(ByVal Temperatura As Double, ByVal Pressione As Double, ByVal UmiditàRelativa As Double, ByVal Fluido As String) As Double
        'risultato in kcal/Nm3
        Entalpia_specifica = Cp_Aria(Temperatura, Pressione) * 0.2388458966 * 1.293 * Temperatura + (0.595 + Temperatura * 4.6 / 10000) * _
                             Umidità_specifica(Temperatura, Pressione, UmiditàRelativa)
    End Function

End Module
