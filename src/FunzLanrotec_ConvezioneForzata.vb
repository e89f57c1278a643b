''' <summary>
''' Computes the Reynolds and Prandtl numbers from caller-supplied velocity, length, density,
''' viscosity, specific heat and conductivity.
''' </summary>
Module FunzLanrotec_ConvezioneForzata
    Public Function Reynolds(ByVal V, ByVal Deq, ByVal Rò, ByVal mU) As Double
        Reynolds = V * Deq * Rò / mU
    End Function

    Public Function Prandtl(ByVal cp, ByVal mu, ByVal lAmbda) As Double
        Prandtl = cp * mu / lAmbda
    End Function


End Module
