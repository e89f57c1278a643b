' Converts a pressure into a temperature through fitted formulas: two use the same cubic in ln P
' with different coefficients, and the third uses a base-10 log form.
Imports System.Math
Module FunzLanrotec_Refrigerante

    Public Function DEWPR407C(ByVal P) As Double
        Dim Alpha As Double
        Dim Beta As Double
        Dim Gamm1 As Double
        Dim Delt1 As Double
        Dim ln_P As Double
        ln_P = Log(P)
        Alpha = 236.0528
        Beta = 20.37606
        Gamm1 = 2.17732
        Delt1 = 0.250429
        ' P must be positive, since Math.Log gives NaN or -Infinity otherwise.
        DEWPR407C = Alpha + Beta * ln_P + Gamm1 * ln_P ^ 2 + Delt1 * ln_P ^ 3 - 273
    End Function

    Public Function BUBBLER407C(ByVal P) As Double
        Dim Alpha As Double
        Dim Beta As Double
        Dim Gamm1 As Double
        Dim Delt1 As Double
        Dim ln_P As Double
        ln_P = Log(P)
        Alpha = 228.9073
        Beta = 20.99838
        Gamm1 = 1.855389
        Delt1 = 0.37783
        BUBBLER407C = Alpha + Beta * ln_P + Gamm1 * ln_P ^ 2 + Delt1 * ln_P ^ 3 - 273
    End Function

    Public Function T_SaturazioneR134a(ByVal P) As Double
        Dim aL

        ' Base-10 log as a ratio of natural logs; when aL equals 4.341, the next line divides by
        ' zero.
        aL = Log(P) / Log(10)
        T_SaturazioneR134a = (954.7 / (4.341 - aL)) - 246.41

    End Function

End Module
