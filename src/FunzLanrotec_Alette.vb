''' <summary>
''' Holds stand-alone calculation functions for a finned heat exchanger. Two functions give R407C
''' liquid enthalpy and latent heat from temperature, and a third uses them to place a refrigerant
''' inlet temperature between the bubble and dew temperatures. Several functions give pressure drops
''' for the inlet, the passage entry, the core, the exit, the demister and the outlet connection.
''' CEpsilon combines the R407C functions with Reynolds, Prandtl, Cp_Aria, Umidità_specifica and
''' Entalpia_specifica to go from geometry to heat-transfer coefficients, fin efficiency, thermal
''' resistances and an effectiveness-NTU result. No state is shared between the functions, and an
''' invalid side, configuration or flow choice shows a MsgBox while the calculation carries on with
''' unset values.
''' </summary>
Module FunzLanrotec_Alette

    ''' <summary>
    ''' Temperatura is untyped and passed ByVal, so the kelvin shift below changes only the local
    ''' copy, never the caller's value.
    ''' </summary>
    Public Function Entalpia_Liquido_R407C(ByVal Temperatura)
        'risultato in kJ/kg
        'temperatura deve essere espressa in °C

        Temperatura = Temperatura + 273.15

        ' This is a four-term series in powers of 1/3 of the base (1 - T/359.2), with T in kelvin.
        ' At 0 °C the base is 0.23956 and its cube root is 0.62107, giving 131.77 + 760.67 -
        ' 1624.87 + 1208.61 - 376.21 ≈ 100 kJ/kg. At 86.05 °C the base is zero. Above that it is
        ' negative, and the fractional powers then yield NaN, so inputs must stay below that
        ' temperature.
        Entalpia_Liquido_R407C = 131.7716 + 1224.77 * (1 - Temperatura / 359.2) ^ (1 / 3) - _
                                 4212.446 * (1 - Temperatura / 359.2) ^ (2 / 3) + _
                                 5045.1332 * (1 - Temperatura / 359.2) ^ (1) - _
                                 2528.57 * (1 - Temperatura / 359.2) ^ (4 / 3)
    End Function

    ''' <summary>
    ''' Returns a temperature between the bubble and dew temperatures at Pressione, positioned by an
    ''' enthalpy fraction. Pressione must be positive because it goes through Math.Log.
    ''' </summary>
    Public Function Temp_Refrig_Inlet_R407C(ByVal Temperatura, ByVal Pressione)

        ' This cubic in ln(Pressione) yields kelvin, which is why the next line subtracts 273.15
        ' before calling Calore_Latente_R407C, which expects °C.
        Dim Temp_Sat_Vap_Pure As Double = 232.4902 + 20.64264 * Math.Log(Pressione) + 2.047962 * Math.Log(Pressione) ^ 2 + 0.3082967 * Math.Log(Pressione) ^ 3
        ' x is the liquid-enthalpy rise from the bubble temperature up to Temperatura, divided by
        ' the latent heat. It is 0 when Temperatura equals the bubble temperature and negative
        ' below it, and a zero latent heat would divide by zero.
        Dim x As Double = (Entalpia_Liquido_R407C(Temperatura) - Entalpia_Liquido_R407C(BUBBLER407C(Pressione))) / Calore_Latente_R407C(Temp_Sat_Vap_Pure - 273.15)

        ' This is a linear interpolation in temperature: with a bubble temperature of -5 °C, a dew
        ' temperature of 0 °C and x = 0.25, the result is -5 + 5 × 0.25 = -3.75 °C.
        Temp_Refrig_Inlet_R407C = BUBBLER407C(Pressione) + (DEWPR407C(Pressione) - BUBBLER407C(Pressione)) * x

    End Function

    Public Function Calore_Latente_R407C(ByVal Temperatura) As Double
        'risultato in kJ/kg
        'temperatura deve essere espressa in °C

        Temperatura = Temperatura + 273.15

        ' It uses the same base (1 - T/359.2) and the same NaN limit above 86.05 °C as the liquid
        ' enthalpy. At 0 °C it gives 218.85 - 1045.40 + 2439.89 - 1972.04 + 577.94 ≈ 219.2 kJ/kg.
        Calore_Latente_R407C = 218.8494 - 1683.2244 * (1 - Temperatura / 359.2) ^ (1 / 3) + _
                                  6325.3877 * (1 - Temperatura / 359.2) ^ (2 / 3) - _
                                  8231.939 * (1 - Temperatura / 359.2) ^ (1) + _
                                  3884.46 * (1 - Temperatura / 359.2) ^ (4 / 3)
    End Function

    ''' <summary>
    ''' Builds both terms from one pattern: Flow per exchanger times 1.293 and 1/3600, divided by an
    ''' area, squared, divided by 2·RO and finally by 100. Nscamb and both areas must be nonzero.
    ''' </summary>
    Public Function DeltaPinlet_new(ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal InletArManif, ByVal inLetArConn_m2)
        ' The density expression (Pressione + 1) × 29 / (0.08314 × T in kelvin) is repeated in
        ' every pressure-drop function of this module, so a change must be made in each copy.
        Dim RO = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        Dim Arterm = (Flow / Nscamb * 1.293 / InletArManif / 3600) ^ 2 / (2 * RO)
        ' The first term scales the manifold flux term by 1 - (InletArManif/inLetArConn_m2)^2,
        ' which is zero for equal areas and negative when the manifold area is the larger. The
        ' second term adds half of the flux term computed on the connection area.
        DeltaPinlet_new = Arterm * (1 - (InletArManif / inLetArConn_m2) ^ 2) / 100 + (Flow / Nscamb * 1.293 / inLetArConn_m2 / 3600) ^ 2 / (2 * RO) * 0.5 / 100

    End Function

    ''' <summary>
    ''' Computes the entry loss into the passages of side Lato: the passage area Ap comes from the
    ''' fixed fin geometry, then a Reynolds value, then the coefficients coe2, coe3 and coe1 applied
    ''' to the flux term.
    ''' </summary>
    Public Function DeltaPimbocco_new(ByVal np, ByVal Largh, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal InletArManif)
        'dimensioni esterne alette
        Dim S = 0.00025
        ' The fin geometry is fixed, in metres. Side 1 uses S2 and S, side 2 uses S4 and Sp, and
        ' these hold equal values, so both sides share the same single-passage area and Dh.
        Dim Sp = 0.00025
        Dim H = 0.0032
        'dimensioni interne alette
        Dim S2 = 0.002
        Dim S4 = 0.002
        Dim H2 = 0.0032
        Dim Big = 0.0006096

        'dimensioni passaggi aria
        Dim Free As Object, Ap As Object, L As Object, Dh As Object

        If Lato = 1 Then

            ' Free = (0.002 - 0.00025) × (0.0032 - 0.00025) = 5.1625e-6 m² per passage, and Dh = 4
            ' × Free / perimeter = 2.065e-5 / 0.0094 ≈ 2.197e-3 m.
            Free = (S2 - S) * (H - S)
            Dh = 4 * Free / (2 * (S2 - S) + 2 * (H - S))
            ' Side 1 counts Largh/S2 passages in each of np layers, while side 2 counts
            ' Altezza2/S4 passages in np + 1 layers. For example, Largh 0.5 m with np 10 gives
            ' 2500 passages and Ap ≈ 0.0129 m².
            Ap = Free * Largh / S2 * np

        ElseIf Lato = 2 Then
            Free = (S4 - Sp) * (H - Sp)
            Dh = 4 * Free / (2 * (S4 - Sp) + 2 * (H - Sp))
            Ap = Free * Altezza2 / S4 * (np + 1)

        Else
            ' After this message execution continues with Free, Dh and Ap unset, and they still
            ' flow into Reynolds and the final expression.
            MsgBox("scegliere come lato o 1 o 2!")
        End If

        Dim InletAr = InletArManif
        Dim RO = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        ' Converts Temp from °C to degrees Rankine (°F + 460).
        Dim Tr = (Temp * 1.8) + 32 + 460
        Dim Visc = (0.00068215 + (0.000030283 * Tr) - 0.0000000072874 * Tr ^ 2 + 0.0000000000011185 * Tr ^ 3) * 1.49
        ' Mf is a rational function of the Rankine temperature scaled by 3.6. It is passed to
        ' Reynolds as the fourth argument, after the per-exchanger flux, Dh and 1.293.
        Dim Mf = Tr ^ 0.5 / (614.51 + (656260 / Tr) - (212850000 / (Tr ^ 2)) + (24148000000.0 / Tr ^ 3)) * 3.6

        Dim Rey = Reynolds(Flow / Nscamb / Ap, Dh, 1.293, Mf)

        Dim f1
        ' With the fixed geometry H2/Dh ≈ 0.0032/0.002197 ≈ 1.46, which is below 8, so f1 is
        ' always 1e20 and the Rey branch is never taken.
        If H2 / Dh < 8 Then
            f1 = 1.0E+20
        Else

            f1 = Rey

        End If

        Dim coe2
        If Rey <= 1000 Then
            coe2 = 1.39
        Else
            ' With f1 = 1e20 the two powers are 1e-4 and 1e-2, so coe2 ≈ 1.0021 above Rey 1000 and
            ' jumps to 1.39 at or below it.
            coe2 = 0.28665 * (f1 ^ (-0.2)) + 0.207193 * (f1 ^ (-0.1)) + 1
        End If

        L = Ap
        ' L is simply Ap, so coe3 is a polynomial in the area ratio Ap/InletAr and tends to 0.617
        ' as that ratio approaches 0.
        Dim coe3 = 0.617 + (1.724065 * (L / InletAr) ^ 4) - (3.763194 * (L / InletAr) ^ 5) + (2.422129 * (L / InletAr) ^ 6)
        ' With coe3 = 0.617 and coe2 = 1.39: (1 - 1.234 + 0.3807 × 1.78) / 0.3807 ≈ 1.165. coe3
        ' must not be zero.
        Dim coe1 = (1 - 2 * coe3 + (coe3 ^ 2) * (2 * coe2 - 1)) / (coe3 ^ 2)

        ' Multiplies the flux term on Ap by (1 - (Ap/InletAr)^2 + coe1), then divides by 100 like
        ' the other drops.
        DeltaPimbocco_new = (Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * RO) * (1 - (Ap / InletAr) ^ 2 + coe1) / 100
    End Function
    ''' <summary>
    ''' Computes the core friction drop along LUNGH for side Lato, with the friction correlation
    ''' chosen by the exchanger code in Scamb.
    ''' </summary>
    Public Function DpdistribCore_New(ByVal np, ByVal Largh, ByVal Altezza2, ByVal LUNGH, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal Scamb)

        'dimensioni esterne alette
        Dim S = 0.00025
        Dim Sp = 0.00025
        Dim H = 0.0032
        'dimensioni interne alette
        Dim S2 = 0.002
        Dim S4 = 0.002
        Dim H2 = 0.0032

        'dimensioni passaggi aria
        Dim Free As Object, Ap As Object, beta As Object, Dh As Object, deltaPdistrib As Object

        Dim Big = 0.0006096
        ' beta averages two identical density expressions, so it equals the single density used in
        ' the other pressure-drop functions.
        beta = ((Pressione + 1) * 29 / (0.08314 * (Temp + 273.15)) + (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))) / 2
        Dim Tr = Temp * 1.8 + 32 + 460
        Dim Visc = (0.00068215 + 0.000030283 * Tr - 0.0000000072874 * Tr ^ 2 + 0.0000000000011185 * Tr ^ 3) * 1.49
        Dim Mf = Tr ^ 0.5 / (614.51 + (656260 / Tr) - (212850000 / (Tr ^ 2)) + (24148000000.0 / Tr ^ 3)) * 3.6


        ' There is no Case Else here, so a Lato other than 1 or 2 leaves Ap and Dh unset without
        ' any message.
        Select Case Lato
            Case 1

                Free = (S2 - S) * (H - S)
                Dh = 4 * Free / (2 * (S2 - S) + 2 * (H - S))
                Ap = Free * Largh / S2 * np
            Case 2
                Free = (S4 - Sp) * (H - Sp)
                Dh = 4 * Free / (2 * (S4 - Sp) + 2 * (H - Sp))
                Ap = Free * Altezza2 / S4 * (np + 1)

        End Select

        Dim Rey = Reynolds(Flow / Nscamb / Ap, Dh, 1.293, Mf)

        ' Scamb is compared with literal codes. HX2, HX3 and HX5 share the coefficients 0.1274 and
        ' -0.0386, while HX1 and HX4 each have their own. An unknown code shows a message and
        ' leaves deltaPdistrib unset, so the function returns Nothing.
        Select Case Scamb
            Case "HX1"
                ' Each case multiplies the flux term by a friction factor a·Rey^b and by
                ' 4·LUNGH/Dh, then divides by 100.
                deltaPdistrib = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta)) * (0.6077 * Rey ^ (-0.2413) * 4 * LUNGH / Dh) / 100

            Case "HX2"
                deltaPdistrib = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta)) * (0.1274 * Rey ^ (-0.0386) * 4 * LUNGH / Dh) / 100

            Case "HX3"
                deltaPdistrib = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta)) * (0.1274 * Rey ^ (-0.0386) * 4 * LUNGH / Dh) / 100

            Case "HX4"
                deltaPdistrib = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta)) * (0.1388 * Rey ^ (-0.0596) * 4 * LUNGH / Dh) / 100

            Case "HX5"
                deltaPdistrib = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta)) * (0.1274 * Rey ^ (-0.0386) * 4 * LUNGH / Dh) / 100
            Case Else
                MsgBox("scegliere come scambiatore HX1 o HX2 o HX3 o HX4 o HX5!")

        End Select

        Return deltaPdistrib

    End Function

    ''' <summary>
    ''' Computes the exit drop from the passages into the outlet manifold, whose cross-section Free2
    ''' is LarghManifOutlet times Largh for side 1 or times Altezza2 for side 2.
    ''' </summary>
    Public Function DeltaPSbocco_new(ByVal np, ByVal Largh, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal LarghManifOutlet)

        'dimensioni esterne alette
        Dim S = 0.00025
        Dim Sp = 0.00025
        Dim H = 0.0032
        'dimensioni interne alette
        Dim S2 = 0.002
        Dim S4 = 0.002
        Dim H2 = 0.0032

        'dimensioni passaggi aria
        Dim Free As Object, Ap As Object, beta As Object, Dh As Object, Free2 As Object
        Dim Big = 0.0006096
        ' A Lato outside 1 and 2 triggers two messages, here and again for Free2, and leaves Ap,
        ' Dh and Free2 unset.
        Select Case Lato
            Case 1
                Free = (S2 - S) * (H - S)
                Dh = 4 * Free / (2 * (S2 - S) + 2 * (H - S))
                Ap = Free * Largh / S2 * np
            Case 2
                Free = (S4 - Sp) * (H - Sp)
                Dh = 4 * Free / (2 * (S4 - Sp) + 2 * (H - Sp))
                Ap = Free * Altezza2 / S4 * (np + 1)
            Case Else
                MsgBox("scegliere come lato o 1 o 2!")

        End Select
        'area di uscita del collettore
        If Lato = 1 Then
            Free2 = LarghManifOutlet * Largh
        ElseIf Lato = 2 Then
            Free2 = Altezza2 * LarghManifOutlet
        Else
            MsgBox("scegliere o lato 1 o 2!")
        End If

        beta = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        Dim Tr = Temp * 1.8 + 32 + 460
        Dim Visc = (0.00068215 + 0.000030283 * Tr - 0.0000000072874 * Tr ^ 2 + 0.0000000000011185 * Tr ^ 3) * 1.49
        Dim Mf = Tr ^ 0.5 / (614.51 + (656260 / Tr) - (212850000 / (Tr ^ 2)) + (24148000000.0 / Tr ^ 3)) * 3.6
        Dim Rey = Reynolds(Flow / Nscamb / Ap, Dh, 1.293, Mf)

        Dim f1
        ' Uses the same f1/coe2 rule as DeltaPimbocco_new: with the fixed geometry f1 is 1e20, so
        ' coe2 is 1.39 up to Rey 1000 and about 1.0021 above it.
        If H2 / Dh < 8 Then
            f1 = 1.0E+20
        Else
            f1 = Rey
        End If

        Dim coe2
        If Rey <= 1000 Then
            coe2 = 1.39
        Else
            coe2 = 0.28665 * (f1 ^ (-0.2)) + 0.207193 * (f1 ^ (-0.1)) + 1
        End If

        ' coe1 = 1 - 2·coe2·σ + σ², where σ = Ap/Free2; Free2 must be nonzero.
        Dim coe1 = (1 - 2 * coe2 * (Ap / Free2) + (Ap / Free2) ^ 2)

        ' The bracket reduces to 2σ(σ - coe2), so the result is negative whenever σ < coe2. For
        ' example, σ = 0.5 and coe2 = 1.39 give -0.89 times the flux term, before the division by
        ' 100.
        DeltaPSbocco_new = ((Flow / Nscamb * 1.293 / Ap / 3600) ^ 2 / (2 * beta) * (((Ap / Free2) ^ 2) - 1 + coe1)) / 100

    End Function

    Public Function DeltaPDemister(ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal LarghcollettoreSboccoLato1_m, ByVal Largh, ByVal inLetArManifLato2, ByVal coefficiente_demister, ByVal AletezzaDem, ByVal LarghDem, ByVal SPLssDem)

        Dim Free2 As Object

        Dim RO = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        Dim Arterm = (Flow / Nscamb * 1.293 / inLetArManifLato2 / 3600) ^ 2 / (2 * RO)
        ' The first term matches the manifold term of DeltaPinlet_new, with the area ratio
        ' inLetArManifLato2 / (LarghcollettoreSboccoLato1_m × Largh). The demister term is
        ' coefficiente_demister × SPLssDem × (flux through the AletezzaDem × LarghDem face)^2 /
        ' (2·RO). Both are divided by 100.
        DeltaPDemister = Arterm * (1 - (inLetArManifLato2 / (LarghcollettoreSboccoLato1_m * Largh)) ^ 2) / 100 + (coefficiente_demister * SPLssDem * (Flow / Nscamb * 1.293 / (AletezzaDem * LarghDem) / 3600) ^ 2) / (2 * RO) / 100

    End Function

    Public Function DeltaPoutLet(ByVal np, ByVal ArConn_m2, ByVal LarghcollettoreUscitaLato2_m, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb)

        Dim Free2 = LarghcollettoreUscitaLato2_m * Altezza2
        Dim RO = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        Dim Arterm = (Flow / Nscamb * 1.293 / ArConn_m2 / 3600) ^ 2 / (2 * RO)
        ' The factor 1 - r² + 1.5 equals 2.5 - (ArConn_m2/Free2)^2, so equal areas give 1.5 times
        ' the flux term on the connection area.
        DeltaPoutLet = Arterm * (1 - (ArConn_m2 / Free2) ^ 2 + 1.5) / 100

    End Function

    ''' <summary>
    ''' Returns Rigenef, the last value of a chain: passage and surface geometry from conF1/conF2
    ''' (RLF or OSF) and Deflusso (C or X), coefficients a1media and a2media per Config, fin and
    ''' surface efficiencies, resistances V1 and V2, conductance Beta, then an effectiveness-NTU
    ''' expression. For ainlet1-aoutlet2 and air1-refr2 the effectiveness itself is returned; for
    ''' ainlet2-aoutlet1 and air2-refr1 it is returned multiplied by rL2.
    ''' </summary>
    Public Function CEpsilon(ByVal np, ByVal Ff, ByVal conF1, ByVal conF2, ByVal Config, ByVal Largh, ByVal LUNGH1, ByVal LUNGH2, ByVal inLetFreon, ByVal outLetFreon, ByVal inLetFreonOp, ByVal outLetFreonOp, ByVal Flow, ByVal Temp1in, _
                             ByVal Temp1out, ByVal Temp2in, ByVal Temp2out, ByVal Pressione, ByVal Qevap, ByVal TBubblecond, ByVal TMidevap, ByVal TBubbleevap, ByVal Nscamb, ByVal Deflusso, _
                             ByVal Sottoraffred, ByVal fcAa, ByVal fcEvap)
        Dim S2 As Object, SP2 As Object, S4 As Object, SP4 As Object
        Dim Ap11 As Object, Ap21 As Object, Ap1 As Object, Ap2 As Object, Dh1 As Object, Dh2 As Object
        Dim del1 As Object, del2 As Object, Amin1 As Object, Adg2 As Object, Atotnoaletta1 As Object, Atotalett2 As Object
        Dim Ta1 As Object, Tra1 As Object, VIS11 As Object, Mf1 As Object, Rey1 As Object, Umi As Object
        Dim a1media As Object, a2media As Object
        Dim TBubblecondSott As Object, Entregom3 As Object, CalOmid As Object, EntaBubevap As Object, TotalMass As Object
        Dim M1 As Object, M2 As Object, EpsilonAletta1 As Object, EpsilonAletta2 As Object, Epsilone As Object, Epsilone2 As Object
        Dim V1 As Object, V2 As Object, rL2 As Object, lL2 As Object, Beta As Object, Aya As Object, Cr As Object, Rigenef As Object

        ' pressureDrop holds the fixed string "ARIA" and is passed as the fourth argument to every
        ' Entalpia_specifica call in this function.
        Dim pressureDrop = "ARIA"
        '####### dimensioni esterne alette
        'dimensioni esterne alette lato 1
        Dim H1 = 0.0032
        'dimensioni esterne alette lato 2
        Dim H2 = 0.0032

        ' Big appears in the extra surface terms as H1 + 2·Big and as the numerator of the wall
        ' term in Beta.
        Dim Big = 0.0006096
        ' Config is trimmed before use, but conF1, conF2 and Deflusso are compared exactly as
        ' given, so a stray space in those selects no branch.
        Config = Trim(Config)
        ' Every recognised configuration assigns the same pitch, 0.002, and thickness, 0.0002. An
        ' unknown Config leaves S2, SP2, S4 and SP4 unset here and is reported only by the later
        ' Select blocks.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"
                'dimensioni interne alette lato 1
                S2 = 0.002
                SP2 = 0.0002

                'dimensioni interne alette lato 2
                S4 = 0.002
                SP4 = 0.0002
            Case "air1-refr2"
                'dimensioni interne alette lato 1
                S2 = 0.002
                SP2 = 0.0002

                'dimensioni interne alette lato 2
                S4 = 0.002
                SP4 = 0.0002
            Case "air2-refr1"
                'dimensioni interne alette lato 1
                S2 = 0.002
                SP2 = 0.0002

                'dimensioni interne alette lato 2
                S4 = 0.002
                SP4 = 0.0002
        End Select


        ' For RLF the passage area is the smaller of H2·(H1 - SP2) = 9.6e-6 and 2·(S2/2 - SP2)·(H1
        ' - 2·SP2) = 4.48e-6 m², so the second is chosen and Dh1 = 1.792e-5 / 0.0096 ≈ 1.87e-3 m.
        If conF1 = "RLF" Then
            'dimensioni
            If H2 * (H1 - SP2) <= 2 * ((S2 / 2) - SP2) * (H1 - 2 * SP2) Then
                Ap11 = H2 * (H1 - SP2)
            Else
                Ap11 = 2 * ((S2 / 2) - SP2) * (H1 - 2 * SP2)
            End If

            Dh1 = 4 * Ap11 / (2 * (S2 - SP2) + 2 * (H1 - SP2))
            ' RLF counts Largh/(2·H2) passages per layer over np layers, whereas OSF counts
            ' Largh/S2.
            Ap1 = Ap11 * Largh / (2 * H2) * np

        ElseIf conF1 = "OSF" Then
            'dimensioni
            Ap11 = (S2 - SP2) * (H1 - SP2)
            Dh1 = 4 * Ap11 / (2 * (S2 - SP2) + 2 * (H1 - SP2))
            ' For OSF, Ap11 = 0.0018 × 0.003 = 5.4e-6 m² and Dh1 = 2.16e-5 / 0.0096 = 2.25e-3 m.
            Ap1 = Ap11 * Largh / S2 * np

        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'Geometria lato 2
        If conF2 = "RLF" Then
            If H2 * (H1 - SP4) <= 2 * ((S4 / 2) - SP4) * (H1 - 2 * SP4) Then
                Ap21 = H2 * (H1 - SP4)
            Else
                Ap21 = 2 * ((S4 / 2) - SP4) * (H1 - 2 * SP4)
            End If
            Dh2 = 4 * Ap21 / (2 * (S4 - SP4) + 2 * (H1 - SP4))

            ' The side 2 passage count uses Largh for C and LUNGH2 for X. Any other Deflusso
            ' leaves Ap2 unset without a message, and the same holds for del2 and Adg2 below.
            If Deflusso = "C" Then
                Ap2 = Ap21 * Largh / (2 * H2) * (np + 1)
            End If
            If Deflusso = "X" Then
                Ap2 = Ap21 * LUNGH2 / (2 * H2) * (np + 1)
            End If

        ElseIf conF2 = "OSF" Then
            'dimensioni
            Ap21 = (S4 - SP4) * (H1 - SP4)
            Dh2 = 4 * Ap21 / (2 * (S4 - SP4) + 2 * (H1 - SP4))
            Ap2 = Ap21 * LUNGH2 / S4 * (np + 1)
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If
        '###
        'Dimensioni spessore alette e definizione del dg lato 1
        If conF1 = "RLF" Then
            ' del1 counts fin pitches over np layers, along LUNGH1 for RLF or along Largh for OSF.
            ' On side 2 the length used also swaps with Deflusso.
            del1 = LUNGH1 / S2 * np
        ElseIf conF1 = "OSF" Then
            del1 = Largh * np / S2
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'Dimensioni spessore alette e definizione del dg lato 2
        If conF2 = "RLF" Then
            If Deflusso = "C" Then
                del2 = LUNGH2 / S4 * (np + 1)
            End If
            If Deflusso = "X" Then
                del2 = Largh * (np + 1) / S4
            End If
        ElseIf conF2 = "OSF" Then
            'dimensioni
            If Deflusso = "C" Then
                del2 = Largh * (np + 1) / S4
            End If
            If Deflusso = "X" Then
                del2 = LUNGH2 * (np + 1) / S4
            End If
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'Dimesioni dell'area non alettata lato refrigerante (Amin) lato 1

        If conF1 = "RLF" Then
            ' Amin1 and Adg2 are the areas weighted by fin efficiency in the surface-efficiency
            ' step: count × length × 2 × (H1 - thickness).
            Amin1 = del1 * Largh * 2 * (H1 - SP2)
        ElseIf conF1 = "OSF" Then
            Amin1 = del1 * LUNGH1 * 2 * (H1 - SP2)
        Else
            MsgBox("scegliere come configurazione o OSF o RLF per il lato 1!")
        End If
        '###

        'Dimesioni dell'area non alettata lato refrigerante (Amin) lato 2

        If conF2 = "RLF" Then
            If Deflusso = "C" Then
                Adg2 = del2 * Largh * 2 * (H1 - SP4)
            End If
            If Deflusso = "X" Then
                Adg2 = del2 * LUNGH2 * 2 * (H1 - SP4)
            End If
        ElseIf conF2 = "OSF" Then
            If Deflusso = "X" Then
                Adg2 = del2 * Largh * 2 * (H1 - SP4)
            End If
            If Deflusso = "C" Then
                Adg2 = del2 * LUNGH2 * 2 * (H1 - SP4)
            End If
        Else
            MsgBox("scegliere come configurazione o OSF o RLF per il lato 1!")
        End If


        'Dimesioni dell'area di scambio (Ascambtot = Adp + Aalette) lato aria (noto E se RLF o OSF) lato 1
        Config = Trim(Config)
        ' Only the ainlet configurations depend on Deflusso here. Their C paths show a modal
        ' message on every call, so each calculation waits for the user to close it.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"
                If conF1 = "RLF" Then
                    If Deflusso = "C" Then
                        Atotnoaletta1 = del1 * 2 * (S2 - SP2) * Largh
                        MsgBox("il calcolo della totale superficie non alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then
                        ' Cross-flow adds the edge surfaces (H1 + 2·Big)·(np + 1)·Largh and
                        ' np·H1·LUNGH2·2 to the base term del1·2·(S2 - SP2)·Largh.
                        Atotnoaletta1 = del1 * 2 * (S2 - SP2) * Largh + (H1 + 2 * Big) * (np + 1) * Largh + np * H1 * LUNGH2 * 2
                    End If
                ElseIf conF1 = "OSF" Then
                    If Deflusso = "C" Then
                        MsgBox("il calcolo della totale superficie non alettata è approssimato!")
                        Atotnoaletta1 = del1 * 2 * (S2 - SP2) * LUNGH1
                    End If
                    If Deflusso = "X" Then
                        Atotnoaletta1 = del1 * 2 * (S2 - SP2) * LUNGH1 + (H1 + 2 * Big) * (np + 1) * Largh + np * H1 * LUNGH2 * 2
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If

                'Dimesioni dell'area di scambio (Ascambtot = Adp + Aalette) lato aria (noto E se RLF o OSF) lato 2
                If conF2 = "RLF" Then
                    If Deflusso = "C" Then
                        Atotalett2 = del2 * 2 * (S4 - SP4) * Largh
                        MsgBox("il calcolo della totale superficie alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then
                        Atotalett2 = del2 * 2 * (S4 - SP4) * LUNGH2 + (H1 + 2 * Big) * LUNGH2 * 2 * np + H1 * Largh * (np + 1)
                    End If
                ElseIf conF2 = "OSF" Then
                    If Deflusso = "C" Then
                        Atotalett2 = del2 * 2 * (S4 - SP4) * LUNGH2
                        MsgBox("il calcolo della totale superficie alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then
                        Atotalett2 = del2 * 2 * (S4 - SP4) * Largh + (H1 + 2 * Big) * LUNGH2 * 2 * np + H1 * Largh * (np + 1)
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If


            Case "air1-refr2", "air2-refr1"

                If conF1 = "RLF" Then
                    ' The refrigerant configurations add surfaces over LUNGH2 plus the
                    ' inLetFreonOp and outLetFreonOp lengths, and np·H1 over inLetFreon +
                    ' outLetFreon, independently of Deflusso.
                    Atotnoaletta1 = del1 * 2 * (S2 - SP2) * Largh + (H1 + 2 * Big) * Largh * (np + 1) + (H1 + 2 * Big) * (np + 1) * (LUNGH2 + outLetFreonOp + inLetFreonOp) + np * H1 * (inLetFreon + outLetFreon)
                ElseIf conF1 = "OSF" Then
                    Atotnoaletta1 = del1 * 2 * (S2 - SP2) * LUNGH1 + (H1 + 2 * Big) * Largh * (np + 1) + (H1 + 2 * Big) * (np + 1) * (LUNGH2 + outLetFreonOp + inLetFreonOp) + np * H1 * (inLetFreon + outLetFreon)
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If

                'Dimesioni dell'area di scambio (Ascambtot = Adp + Aalette) lato aria (noto E se RLF o OSF) lato 2
                If conF2 = "RLF" Then
                    Atotalett2 = del2 * 2 * (S4 - SP4) * Largh + H1 * Largh * (np + 1) + (H1 + 2 * Big) * (outLetFreon + inLetFreon) * np + (np + 1) * H1 * (LUNGH2 + inLetFreonOp + outLetFreonOp) + 2 * Largh * (inLetFreonOp + outLetFreonOp) * np
                ElseIf conF2 = "OSF" Then
                    Atotalett2 = del2 * 2 * (S4 - SP4) * LUNGH2 + H1 * Largh * (np + 1) + (H1 + 2 * Big) * (outLetFreon + inLetFreon) * np + (np + 1) * H1 * (LUNGH2 + inLetFreonOp + outLetFreonOp) + 2 * Largh * (inLetFreonOp + outLetFreonOp) * np
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
            Case Else
                MsgBox("Scegliere tra le configurazioni: (Chr(13))  air2-refr1 (Chr(13)) air1-refr2 (Chr(13)) ainlet1-aoutlet2 (Chr(13)) ainlet2-aoutlet1!")
        End Select

        'definizione dei coefficienti di scambio
        Config = Trim(Config)
        ' Air sides take their properties at the mean of inlet and outlet temperature, while
        ' refrigerant sides use a mass-flux correlation.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"

                ' Ta1, Tra1, VIS11 and Mf1 are set from the side 1 temperatures and then
                ' overwritten with the side 2 temperatures before a2media is computed, so these
                ' blocks must keep their order.
                Ta1 = (Temp1in + Temp1out) / 2
                Tra1 = Ta1 * 1.8 + 32 + 460
                VIS11 = (0.00068215 + 0.000030283 * Tra1 - 0.0000000072874 * Tra1 ^ 2 + 0.0000000000011185 * Tra1 ^ 3) * 1.49
                Mf1 = Tra1 ^ 0.5 / (614.51 + (656260 / Tra1) - (212850000 / (Tra1 ^ 2)) + (24148000000.0 / Tra1 ^ 3)) * 3.6

                'coefficiente di scambio lato 1
                If conF1 = "RLF" Then
                    ' The RLF air coefficient is 0.41·Re^-0.339 × flux × Cp_Aria·1000/4186.8,
                    ' divided by Prandtl^(2/3). Cp_Aria is scaled the same way throughout this
                    ' function.
                    a1media = 0.41 * Reynolds(Flow / Nscamb / Ap1, Dh1, 1.293, Mf1) ^ (-0.339) * 1.293 * Flow / Nscamb / Ap1 * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)

                    If Config = "ainlet1-aoutlet2" Then
                        ' Umi is 0.595 times the drop in Umidità_specifica divided by the drop in
                        ' Entalpia_specifica between inlet and outlet, so equal enthalpies would
                        ' divide by zero. Side 1 gets this correction only for ainlet1-aoutlet2,
                        ' and side 2 only for ainlet2-aoutlet1.
                        Umi = (Umidità_specifica(Temp1in, Pressione, 100) - Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop))

                        ' The two factors meet at the threshold: at Umi = 0.02366 the polynomial
                        ' gives 1.0711 + 0.0209 + 0.0014 ≈ 1.0934, and the linear form gives 1 +
                        ' 0.0829·0.02366/0.021 ≈ 1.0934. At Umi = 0 the factor is exactly 1.
                        If Umi > 0.02366 Then
                            a1media = a1media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                        Else
                            a1media = (a1media * (0.021 + 0.0829 * Umi)) / 0.021
                        End If
                    End If
                ElseIf conF1 = "OSF" Then
                    Rey1 = Reynolds(Flow / Nscamb / Ap1, Dh1, 1.293, Mf1)

                    ' The OSF bands join almost smoothly. At Re 1500, 0.2286·Re^-0.368 and
                    ' 0.0601·Re^-0.1853 both give about 0.0155, and at Re 500 the middle and low
                    ' forms both give about 0.0190.
                    If Rey1 > 1500 Then
                        a1media = 0.2286 * Rey1 ^ (-0.368) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 1500 And Rey1 > 500 Then
                        a1media = 0.0601 * Rey1 ^ (-0.1853) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 500 Then
                        a1media = 0.5301 * Rey1 ^ (-0.536) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If

                    If Config = "ainlet1-aoutlet2" Then
                        Umi = (Umidità_specifica(Temp1in, Pressione, 100) - Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop))

                        If Umi > 0.02366 Then
                            a1media = a1media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                        Else
                            a1media = (a1media * (0.021 + 0.0829 * Umi)) / 0.021
                        End If
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                ' fcAa multiplies each air coefficient after any humidity correction, and fcEvap
                ' does the same for refrigerant coefficients.
                a1media = a1media * fcAa

                'coefficiente di scambio lato 2
                Ta1 = (Temp2in + Temp2out) / 2
                Tra1 = Ta1 * 1.8 + 32 + 460
                VIS11 = (0.00068215 + 0.000030283 * Tra1 - 0.0000000072874 * Tra1 ^ 2 + 0.0000000000011185 * Tra1 ^ 3) * 1.49
                Mf1 = Tra1 ^ 0.5 / (614.51 + (656260 / Tra1) - (212850000 / (Tra1 ^ 2)) + (24148000000.0 / Tra1 ^ 3)) * 3.6

                If conF2 = "RLF" Then
                    a2media = 0.41 * Reynolds(Flow / Nscamb / Ap2, Dh2, 1.293, Mf1) ^ (-0.339) * 1.293 * Flow / Nscamb / Ap2 * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    If Config = "ainlet2-aoutlet1" Then
                        Umi = (Umidità_specifica(Temp2in, Pressione, 100) - Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop))
                        If Umi > 0.02366 Then
                            a2media = a2media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                        Else
                            a2media = (a2media * (0.021 + 0.0829 * Umi)) / 0.021
                        End If
                    End If
                ElseIf conF2 = "OSF" Then
                    Rey1 = Reynolds(Flow / Nscamb / Ap2, Dh2, 1.293, Mf1)
                    If Rey1 > 1500 Then
                        a2media = 0.2286 * Rey1 ^ (-0.368) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 1500 And Rey1 > 500 Then
                        a2media = 0.0601 * Rey1 ^ (-0.1853) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 500 Then
                        a2media = 0.5301 * Rey1 ^ (-0.536) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Config = "ainlet2-aoutlet1" Then
                        Umi = (Umidità_specifica(Temp2in, Pressione, 100) - Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop))
                        If Umi > 0.02366 Then
                            a2media = a2media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                        Else
                            a2media = (a2media * (0.021 + 0.0829 * Umi)) / 0.021
                        End If
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                a2media = a2media * fcAa

            Case "air1-refr2"

                Ta1 = (Temp1in + Temp1out) / 2
                Tra1 = Ta1 * 1.8 + 32 + 460
                VIS11 = (0.00068215 + 0.000030283 * Tra1 - 0.0000000072874 * Tra1 ^ 2 + 0.0000000000011185 * Tra1 ^ 3) * 1.49
                Mf1 = Tra1 ^ 0.5 / (614.51 + (656260 / Tra1) - (212850000 / (Tra1 ^ 2)) + (24148000000.0 / Tra1 ^ 3)) * 3.6

                'coefficiente di scambio lato 1
                If conF1 = "RLF" Then
                    a1media = 0.41 * Reynolds(Flow / Nscamb / Ap1, Dh1, 1.293, Mf1) ^ (-0.339) * 1.293 * Flow / Nscamb / Ap1 * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    Umi = (Umidità_specifica(Temp1in, Pressione, 100) - Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop))
                    If Umi > 0.02366 Then
                        a1media = a1media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                    Else
                        a1media = (a1media * (0.021 + 0.0829 * Umi)) / 0.021
                    End If
                ElseIf conF1 = "OSF" Then
                    Rey1 = Reynolds(Flow / Nscamb / Ap1, Dh1, 1.293, Mf1)
                    If Rey1 > 1500 Then
                        a1media = 0.2286 * Rey1 ^ (-0.368) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 1500 And Rey1 > 500 Then
                        a1media = 0.0601 * Rey1 ^ (-0.1853) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 500 Then
                        a1media = 0.5301 * Rey1 ^ (-0.536) * 1.293 * (Flow / Nscamb / Ap1) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    Umi = (Umidità_specifica(Temp1in, Pressione, 100) - Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop))
                    If Umi > 0.02366 Then
                        a1media = a1media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                    Else
                        a1media = (a1media * (0.021 + 0.0829 * Umi)) / 0.021
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                a1media = a1media * fcAa

                ' Refrigerant side 2 accepts only RLF; otherwise a2media stays unset after the
                ' message.
                If conF2 = "RLF" Then
                    ' TBubblecond is ByVal, so lowering it by Sottoraffred affects only this call.
                    TBubblecond = TBubblecond - Sottoraffred
                    Entregom3 = Entalpia_Liquido_R407C(TBubblecond)
                    CalOmid = Calore_Latente_R407C(TMidevap)
                    EntaBubevap = Entalpia_Liquido_R407C(TBubbleevap)
                    ' Divides Qevap by the enthalpy change (latent heat at TMidevap plus liquid
                    ' enthalpy at TBubbleevap, minus the subcooled liquid enthalpy), multiplies by
                    ' 3600, then divides by 0.4536 (kg per lb) and by Nscamb.
                    TotalMass = Qevap / (CalOmid + EntaBubevap - Entregom3) * 3600 / 0.4536 / Nscamb
                    ' 0.09290304 converts Ap2 to square feet, so the square root is taken of mass
                    ' per square foot of passage, and the coefficient is 1.615·√flux·4.88.
                    a2media = 1.615 * (TotalMass / (Ap2 / 0.09290304)) ^ 0.5 * 4.88
                    a2media = a2media * fcEvap
                Else
                    MsgBox("Per l'evaporatore scegliere la configurazione RLF!")
                End If

            Case "air2-refr1"

                'coefficiente di scambio lato 2
                Ta1 = (Temp2in + Temp2out) / 2
                Tra1 = Ta1 * 1.8 + 32 + 460
                VIS11 = (0.00068215 + 0.000030283 * Tra1 - 0.0000000072874 * Tra1 ^ 2 + 0.0000000000011185 * Tra1 ^ 3) * 1.49
                Mf1 = Tra1 ^ 0.5 / (614.51 + (656260 / Tra1) - (212850000 / (Tra1 ^ 2)) + (24148000000.0 / Tra1 ^ 3)) * 3.6

                If conF2 = "RLF" Then
                    a2media = 0.41 * Reynolds(Flow / Nscamb / Ap2, Dh2, 1.293, Mf1) ^ (-0.339) * 1.293 * Flow / Nscamb / Ap2 * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    Umi = (Umidità_specifica(Temp2in, Pressione, 100) - Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop))
                    If Umi > 0.02366 Then
                        a2media = a2media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                    Else
                        a2media = (a2media * (0.021 + 0.0829 * Umi)) / 0.021
                    End If
                ElseIf conF2 = "OSF" Then
                    Rey1 = Reynolds(Flow / Nscamb / Ap2, Dh2, 1.293, Mf1)
                    If Rey1 > 1500 Then
                        a2media = 0.2286 * Rey1 ^ (-0.368) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 1500 And Rey1 > 500 Then
                        a2media = 0.0601 * Rey1 ^ (-0.1853) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    If Rey1 <= 500 Then
                        a2media = 0.5301 * Rey1 ^ (-0.536) * 1.293 * (Flow / Nscamb / Ap2) * (Cp_Aria(Ta1, Pressione) * 1000 / 4186.8) / Prandtl(Cp_Aria(Ta1, Pressione) * 1000 / 4186.8, Mf1, VIS11) ^ (2 / 3)
                    End If
                    Umi = (Umidità_specifica(Temp2in, Pressione, 100) - Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 / (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop))
                    If Umi > 0.02366 Then
                        a2media = a2media * (1.0711 + 0.8845 * Umi + 2.4516 * Umi ^ 2)
                    Else
                        a2media = (a2media * (0.021 + 0.0829 * Umi)) / 0.021
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                a2media = a2media * fcAa

                If conF1 = "RLF" Then
                    ' This branch subtracts the subcooling Sottoraffred from the bubble temperature.
                    TBubblecondSott = TBubblecond - Sottoraffred
                    Entregom3 = Entalpia_Liquido_R407C(TBubblecondSott)
                    CalOmid = Calore_Latente_R407C(TMidevap)
                    EntaBubevap = Entalpia_Liquido_R407C(TBubbleevap)
                    TotalMass = Qevap / (CalOmid + EntaBubevap - Entregom3) * 3600 / 0.4536 / Nscamb
                    ' This is the same refrigerant correlation as for side 2 under air1-refr2,
                    ' applied here to Ap1.
                    a1media = 1.615 * (TotalMass / (Ap1 / 0.09290304)) ^ 0.5 * 4.88
                    a1media = a1media * fcEvap
                Else
                    MsgBox("Per l'evaporatore scegliere la configurazione RLF!")
                End If
            Case Else
                MsgBox("Scegliere tra le configurazioni: (Chr(13))  air2-refr1 (Chr(13)) air1-refr2 (Chr(13)) ainlet1-aoutlet2 (Chr(13)) ainlet2-aoutlet1!")
        End Select

        'definizione dell'efficienza delle alette
        M1 = (2 * a1media / 143.04 / SP2) ^ 0.5 * (H1 - 2 * SP2) / 2
        M2 = (2 * a2media / 143.04 / SP4) ^ 0.5 * (H1 - 2 * SP4) / 2
        ' The exponential ratio is tanh(M), so the fin efficiency is tanh(M)/M, about 0.995 for M
        ' = 0.117. M = 0, from a zero coefficient, gives 0/0, and M above about 709 overflows
        ' Math.Exp and yields NaN.
        EpsilonAletta1 = (Math.Exp(M1) - Math.Exp(-M1)) / (Math.Exp(M1) + Math.Exp(-M1)) / M1
        ' The side 2 surface efficiency then uses 1 - (1 - η)·Adg2/(Adg2 + Atotalett2), and side 1
        ' uses Amin1 and Atotnoaletta1 the same way.
        EpsilonAletta2 = (Math.Exp(M2) - Math.Exp(-M2)) / (Math.Exp(M2) + Math.Exp(-M2)) / M2
        'definisco il rendimento globale delle alette
        'lato 1
        Epsilone = 1 - (1 - EpsilonAletta1) * Amin1 / (Amin1 + Atotnoaletta1)
        'lato 2
        Epsilone2 = 1 - (1 - EpsilonAletta2) * Adg2 / (Adg2 + Atotalett2)

        'resistenze termiche dei due lati
        If Config = "ainlet1-aoutlet2" Or Config = "ainlet2-aoutlet1" Or Config = "air1-refr2" Then
            ' Each resistance is 1/(surface efficiency × total area) × (1/a + Ff). The fouling
            ' term Ff is added only on air sides, so refrigerant sides get the plain 1/a form
            ' below.
            V1 = 1 / (Epsilone * (Amin1 + Atotnoaletta1)) * (1 / a1media + Ff)
        End If
        If Config = "ainlet1-aoutlet2" Or Config = "ainlet2-aoutlet1" Or Config = "air2-refr1" Then
            V2 = 1 / (Epsilone2 * (Adg2 + Atotalett2)) * (1 / a2media + Ff)
        End If
        If Config = "air2-refr1" Then
            V1 = 1 / (Epsilone * (Amin1 + Atotnoaletta1)) * (1 / a1media)
        End If
        If Config = "air1-refr2" Then
            V2 = 1 / (Epsilone2 * (Adg2 + Atotalett2)) * (1 / a2media)
        End If

        ' An unknown Config shows the message and leaves Rigenef unset, so the function returns
        ' Nothing.
        Select Case Config
            Case "ainlet1-aoutlet2"
                ' rL2 is the capacity of stream 2, from Cp_Aria at its mean temperature. lL2 is
                ' stream 1's enthalpy drop per degree, which divides by zero if Temp1in equals
                ' Temp1out.
                rL2 = Cp_Aria((Temp2in + Temp2out) / 2, Pressione) * 1.293 * 1000 / 4186.8 * Flow / Nscamb
                lL2 = Flow / Nscamb * (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop)) / (Temp1in - Temp1out)
                ' Beta = 1/(V1 + V2 + wall term), where the wall term is Big divided by mean
                ' length × Largh × 2·np × 96 × 1.49. Aya = Beta/rL2 is the NTU and Cr = rL2/lL2 is
                ' the capacity ratio.
                Beta = 1 / (V1 + V2 + Big / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                Aya = Beta / rL2
                Cr = rL2 / lL2
                'CONFIGURAZIONI IN CONTROCORRENTE O A FLUSSI INCROCIATI
                If Deflusso = "C" Then
                    ' Counter-flow effectiveness: for example, NTU 1 and Cr 0.5 give 0.3935/0.6967
                    ' ≈ 0.565. Cr exactly 1 gives 0/0.
                    Rigenef = (1 - Math.Exp(-Aya * (1 - Cr))) / (1 - Cr * Math.Exp(-Aya * (1 - Cr)))
                End If
                If Deflusso = "X" Then
                    ' The cross-flow form is 1 - exp(NTU^0.22/Cr × (exp(-Cr·NTU^0.78) - 1)). NTU 1
                    ' and Cr 0.5 give 1 - exp(2 × -0.3935) ≈ 0.545, and Cr = 0 divides by zero.
                    Rigenef = 1 - Math.Exp(1 / (Aya ^ (-0.22) * Cr) * (Math.Exp(-Aya ^ 0.78 * Cr) - 1))
                End If
            Case "ainlet2-aoutlet1"
                rL2 = Cp_Aria((Temp1in + Temp1out) / 2, Pressione) * 1.293 * 1000 / 4186.8 * Flow / Nscamb
                lL2 = Flow / Nscamb * (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop)) / (Temp2in - Temp2out)
                Beta = 1 / (V1 + V2 + Big / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                Aya = Beta / rL2
                Cr = rL2 / lL2
                'CONFIGURAZIONI IN CONTROCORRENTE O A FLUSSI INCROCIATI
                If Deflusso = "C" Then
                    ' The same expressions apply with rL2 from side 1 and lL2 from side 2, but the
                    ' effectiveness is multiplied by rL2 before being returned.
                    Rigenef = (1 - Math.Exp(-Aya * (1 - Cr))) / (1 - Cr * Math.Exp(-Aya * (1 - Cr))) * rL2
                End If
                If Deflusso = "X" Then
                    Rigenef = (1 - Math.Exp(1 / (Aya ^ (-0.22) * Cr) * (Math.Exp(-Aya ^ 0.78 * Cr) - 1))) * rL2
                End If
            Case "air2-refr1"
                rL2 = Flow / Nscamb * (Entalpia_specifica(Temp2in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp2out, Pressione, 100, pressureDrop)) / (Temp2in - Temp2out)
                Beta = 1 / (V1 + V2 + Big / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                Aya = Beta / rL2
                ' With a refrigerant side Cr is not used and the effectiveness is 1 - exp(-NTU),
                ' for example 0.632 at NTU 1. Here rL2 is side 2's enthalpy drop per degree, and
                ' the product with rL2 is returned.
                Rigenef = (1 - Math.Exp(-Aya)) * rL2
            Case "air1-refr2"
                rL2 = Flow / Nscamb * (Entalpia_specifica(Temp1in, Pressione, 100, pressureDrop) - Entalpia_specifica(Temp1out, Pressione, 100, pressureDrop)) / (Temp1in - Temp1out)
                Beta = 1 / (V1 + V2 + Big / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                Aya = Beta / rL2
                ' This is the same single-stream form with side 1 as the air stream, returned
                ' without the rL2 factor.
                Rigenef = 1 - Math.Exp(-Aya)
            Case Else
                MsgBox("Scegliere tra le configurazioni:" & Chr(13) & " air2-refr1" & Chr(13) & " air1-refr2" & Chr(13) & " ainlet1-aoutlet2" & Chr(13) & " ainlet2-aoutlet1!")
        End Select

        CEpsilon = Rigenef

    End Function

End Module
