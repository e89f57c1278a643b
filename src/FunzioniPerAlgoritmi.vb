''' <summary>
''' The procedures here return no values. They pass results through shared variables: ENTALPIA sets
''' W and g, UmRelatOut sets UmRelOut, COMP1 sets COMPRESSORE, PR and PA, and RESAFRIG sets PRESA
''' and Pass.
''' </summary>
Module FunzioniPerAlgoritmi

    ''' <summary>
    ''' Typed As Object, so it accepts a value of any type, and any arithmetic on it is resolved at
    ''' run time.
    ''' </summary>
    Public Tensione As Object
    ''' <summary>
    ''' Holds the last percentage written by UmRelatOut. The Double result is narrowed to Single on
    ''' assignment.
    ''' </summary>
    Public UmRelOut As Single

    ''' <summary>
    ''' Computes the moisture value W from temperature T, pressure P and factor U, caps it at UASP,
    ''' and then derives g from T and W. Nothing is returned; the results are left in W and g.
    ''' Parameters without a type are Object, so the arithmetic on them is late-bound.
    ''' </summary>
    Public Sub ENTALPIA(ByVal T, ByVal P, ByVal U)
        ' These untyped locals are Object. a is reused for three quantities in turn: the gap
        ' 647.27 - Tc, then the exponent of the correlation, then the power of 10 that enters W.
        ' Worked trace for T = 20: Tc = 293.15 and the gap is 354.12. The exponent is about -3.976
        ' and the power of 10 about 0.02306. With U = 1 and P = 7 this gives W = 18.55 / 7.977 =
        ' 2.325 and g = 6.2064 + 0.6042 * 2.325 = 7.611.
        Dim a, Tc, c, d, e
        ' b is typed Double and holds log10(218.167), about 2.3388. It depends on no argument and
        ' is worked out again on every call.
        Dim b As Double
        ' Adding 273.15 means T is taken in degrees Celsius and Tc is the absolute temperature.
        Tc = 273.15 + T
        ' This is the distance of Tc below 647.27. It is zero at Tc = 647.27 and grows as T falls.
        a = 647.27 - Tc
        ' This must stay numerically identical to the c line in UmRelatOut, which writes the same
        ' coefficients as decimals (5.86826 / 1000 = 0.00586826, 1.1702379 / 10 ^ 8 =
        ' 0.000000011702379, 2.1878462 / 1000 = 0.0021878462). Change one and the two procedures
        ' no longer agree. Here ^ binds before *, so only a is cubed. The right side reads a as
        ' 647.27 - Tc before the assignment replaces it.
        a = (-a / Tc) * ((3.2437814 + ((5.86826 * a) / 1000) + ((1.1702379 * a ^ 3) / 10 ^ 8)) / (1 + (2.1878462 * a) / 1000))
        ' The ratio of natural logs is the base-10 logarithm of 218.167. It feeds the power of 10
        ' on the next line.
        b = Math.Log(218.167) / Math.Log(10)
        ' 10 ^ (a + b) equals 218.167 * 10 ^ a. At Tc = 647.27, a is 0 and the result is exactly
        ' 218.167. Lower temperatures make a negative and the result smaller.
        a = 10 ^ (a + b)
        ' With U = 1 this has the same form as the relation UmRelatOut solves backwards, with P +
        ' 1 where UmRelatOut uses X2 + 1. Example: U = 1, a = 0.02 and P = 7 give 16.088 / 7.98 =
        ' 2.016.
        W = ((804.4 * U) * a) / ((P + 1) - a)

        ' W can never exceed UASP after this point. The cap comes before g is computed, so g
        ' always uses the capped W.
        If UASP < W Then
            ' The test is strict, so a W equal to UASP is left as it is. Example: UASP = 2 and a
            ' computed W of 2.325 leave W = 2. g at T = 20 then becomes 6.2064 + 0.6042 * 2 =
            ' 7.4148.
            W = UASP
        End If

        ' g is linear in W with a slope that grows with T. Example: T = 20 and W = 10 give 6.2064
        ' + 0.6042 * 10 = 12.2484.
        g = 0.31032 * T + (0.595 + ((4.6 * T) / 10000)) * W
    End Sub

    ''' <summary>
    ''' Computes the outlet relative humidity from temperature T, pressure P and moisture x. The
    ''' result is left only in UmRelOut; the H parameter serves as a local.
    ''' </summary>
    Public Sub UmRelatOut(ByVal T, ByVal P, ByVal x, ByVal H)
        ' A and B play the roles of Tc and of the first value of a in ENTALPIA. c plays the second
        ' and third values of a, so the same T gives the same c here as the final a there. Round
        ' trip: T = 20, P = 7 and x = 2.325 (the W that ENTALPIA gives for T = 20, P = 7, U = 1)
        ' yield H of about 1.017 and UmRelOut of about 101.7. The reason is that X2 + 1 is 8.138
        ' where ENTALPIA used 8. Nothing here limits H to 1.
        Dim X2, A, B, c, d, e, a1
        ' ENTALPIA adds 1 to P without this factor. The two procedures only use the same pressure
        ' term when ENTALPIA's P equals X2 here. Example: P = 7 gives X2 = 7.13801.
        X2 = P * 1.019715766
        ' Example: T = 20 gives A = 293.15. A is the divisor in -B / A, so the value of T sets the
        ' sign and size of the exponent.
        A = 273.15 + T
        ' Example: A = 293.15 gives B = 354.12. B reaches zero at T = 374.12, where c becomes
        ' exactly 218.167, and it is negative above that.
        B = 647.27 - A
        ' The decimals here equal the fractions in ENTALPIA's correlation and must be edited
        ' together with them.
        c = (-B / A) * ((3.2437814 + 0.00586826 * B + 0.000000011702379 * B ^ 3) / (1 + 0.0021878462 * B))
        ' The same base-10 step as in ENTALPIA: the result is 218.167 * 10 ^ c.
        c = 10 ^ (c + (Math.Log(218.167) / Math.Log(10)))
        ' This solves x = 804.4 * p / ((X2 + 1) - p) for p, giving p = x * (X2 + 1) / (x + 804.4),
        ' and then divides by c. Example: x = 8.04, c = 0.1 and X2 + 1 = 8 give 80.4 * 8 / 812.44
        ' = 0.7917.
        H = ((x / c * (X2 + 1)) / (x + 804.4))
        ' H is passed ByVal, so the value assigned to it never reaches the caller. UmRelOut is the
        ' only result, as a percentage stored as Single. Example: H = 0.7917 gives 79.17.
        UmRelOut = H * 100
    End Sub

    ''' <summary>
    ''' Fills PRESA (capacity) and Pass (absorbed power) for the current GammaDryer from the PR and
    ''' PA coefficients. COMP1 must run first, because this reads PR(1) to PR(9) and PA(1) to PA(9)
    ''' as they stand. Index 0 of both arrays is never read.
    ''' </summary>
    Public Sub RESAFRIG(ByVal TEV, ByVal TCC)

        ' These are separate If blocks rather than ElseIf, but GammaDryer can equal only one
        ' literal, so at most one assigns PRESA. For any other value, including PGV, PRESA is not
        ' assigned here and keeps its previous value.
        If GammaDryer = "SGB" Then
            ' The nine PR terms form the full product of {1, TEV, TEV^2} and {1, TCC, TCC^2}.
            ' Every table in COMP1 must keep this index-to-term order. Example: the case 3 table
            ' with TEV = 2 and TCC = 40 sums to 6779.66, and times 0.86 that is 5830.5 before R4
            ' and the correction.
            PRESA = (R4 * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            ' The correction is applied after the polynomial has been scaled by R4 * 0.86, so
            ' PRESA = R4 * 0.86 * polynomial * CorrezionePotenzaResa. Example: R4 = 1 and a
            ' correction of 1.05 turn 5830.5 into 6122.0. R4 = 2 would double both figures.
            PRESA *= CorrezionePotenzaResa
        End If
        ' NGB applies RC on top of CorrezionePotenzaResa. Otherwise it matches SGB.
        If GammaDryer = "NGB" Then
            ' This is the same polynomial and R4 * 0.86 scaling as the SGB branch, written out
            ' again as a separate expression. A change to the term order in one branch is not
            ' carried to the others.
            PRESA = (R4 * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            ' Example: 5830.5 with CorrezionePotenzaResa = 1 and RC = 0.9 gives 5247.5. Only the
            ' NGB and PGN branches read RC.
            PRESA = PRESA * CorrezionePotenzaResa * RC
        End If
        ' PSH gets exactly the SGB treatment: R4 * 0.86 and CorrezionePotenzaResa, with no RC.
        If GammaDryer = "PSH" Then
            PRESA = (R4 * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA *= CorrezionePotenzaResa
        End If
        ' PGN applies three factors: CorrezionePotenzaResa, RC and Corr_Resa.
        If GammaDryer = "PGN" Then
            ' This is the same base expression as in SGB, NGB and PSH, computed before the PGN
            ' factors.
            PRESA = (R4 * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            ' Example: 5830.5 with factors 1, 0.9 and 0.95 gives 5830.5 * 0.855 = 4985.1. Because
            ' the three factors multiply, any of them at 0 sets PRESA to 0.
            PRESA = PRESA * CorrezionePotenzaResa * RC * Corr_Resa
        End If
        ' ZENMEREX multiplies by NComp in place of R4 and skips CorrezionePotenzaResa. Its Pass is also
        ' multiplied by NComp below, so capacity and power both scale with the compressor count.
        If GammaDryer = "ZENMEREX" Then
            ' Example: NComp = 2 with the case 3 table at TEV = 2 and TCC = 40 gives 2 * 0.86 *
            ' 6779.66 = 11661.0. NComp = 0 makes PRESA 0.
            PRESA = (NComp * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
        End If
        ' LCD has no R4 multiplier, so its capacity is the single-polynomial value times 0.86 and
        ' the correction.
        If GammaDryer = "LCD" Then
            ' Example: the case 3 table at TEV = 2 and TCC = 40 gives 0.86 * 6779.66 = 5830.5. SGB
            ' reaches the same figure with R4 = 1.
            PRESA = (0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA *= CorrezionePotenzaResa
        End If
        ' VHT uses the same formula and factor as SGB and PSH.
        If GammaDryer = "VHT" Then
            ' This is a literal copy of the SGB expression. Keeping it in step with SGB and PSH
            ' has to be done by hand in each branch.
            PRESA = (R4 * 0.86) * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA *= CorrezionePotenzaResa
        End If

        ' This applies to every range except PGV and comes after the range factors. All the
        ' factors multiply, so their order does not change the product. Example: 5830.5 becomes
        ' 6996.6.
        If HERTZ60 = 1 And GammaDryer <> "PGV" Then
            ' Only HERTZ60 equal to 1 triggers the factor. It also scales a ZENMEREX capacity that
            ' already includes NComp. For a GammaDryer that matches no branch above, it multiplies
            ' whatever PRESA held before the call.
            PRESA *= 1.2
        End If

        ' Pass uses PA and is never multiplied by R4, CorrezionePotenzaResa, RC or Corr_Resa. Only
        ' the ZENMEREX scaling below and the 60 Hz factor change it. Example: with the case 3 table,
        ' TEV = 2 and TCC = 40 give 1868.51 * 0.86 = 1606.9.
        Pass = (0.86) * (PA(1) + TEV * PA(2) + TEV ^ 2 * PA(3) + TCC * PA(4) + TCC ^ 2 * PA(5) + TEV * TCC * PA(6) + TEV ^ 2 * TCC * PA(7) + TCC ^ 2 * TEV * PA(8) + TCC ^ 2 * TEV ^ 2 * PA(9))
        ' Only ZENMEREX multiplies power by NComp. Example: NComp = 2 doubles Pass.
        If GammaDryer = "ZENMEREX" Then Pass *= NComp


        ' Pass is assigned for every GammaDryer, including PGV and values that no branch above
        ' recognises, while PRESA is assigned only for the listed ranges. PGV only skips this 60
        ' Hz factor.
        If HERTZ60 = 1 And GammaDryer <> "PGV" Then
            ' Example: with the case 3 table at TEV = 2 and TCC = 40, 1606.9 becomes 1928.3. For
            ' ZENMEREX with NComp = 2, the steps give 1606.9 * 2 * 1.2 = 3856.6.
            Pass *= 1.2
        End If
    End Sub

    ''' <summary>
    ''' Loads the compressor name into COMPRESSORE and its capacity (PR) and power (PA) coefficients
    ''' for MODCP. Every case writes PR(1) to PR(9) and PA in the term order used by RESAFRIG.
    ''' </summary>
    Public Sub COMP1(ByVal MODCP)
        ' Only the listed values load data. For 1, 2, 8, 12, 14, 15, 43 to 45, 47 to 49 and
        ' anything below 3 or above 82, COMPRESSORE, PR and PA keep whatever an earlier call left
        ' in them.
        Select Case MODCP
            ' Select Case runs only the first matching literal. The listed values are distinct, so
            ' each one reaches exactly one table. Several tables below split into a TEV part times
            ' a TCC part. There, each TCC coefficient is a fixed multiple of the matching TEV-only
            ' coefficient, so changing one entry alone breaks that product form.
            Case 3
                COMPRESSORE = "MANEUROP MTZ 28 JE"
                ' Setting aside the near-zero PR(5), PR(8) and PR(9), capacity is (PR(1) + PR(2) *
                ' TEV + PR(3) * TEV^2) * (1 - 0.0103085 * TCC). PR(4), PR(6) and PR(7) are each
                ' that multiple of PR(1), PR(2) and PR(3). Example: TEV = 0 and TCC = 40 give
                ' 10462.78 * 0.58766 = 6148.6 before R4 and 0.86.
                PR(1) = 10462.7795031
                PR(2) = 517.979813665
                PR(3) = 9.49285714286
                PR(4) = -107.855590062
                ' Coefficients of the order of 1E-15 contribute almost nothing. At TCC = 40 this
                ' term is about -1.3E-11.
                PR(5) = -7.95548167138E-15
                PR(6) = -5.33959627329
                PR(7) = -0.0978571428571
                PR(8) = -3.93851262232E-16
                PR(9) = -7.21799126003E-18
                ' The power table does not split the same way. PA(4) and PA(6) are 0.0375 times
                ' PA(1) and PA(2), but PA(7) is 0.375 times PA(3). Example: TEV = 0 and TCC = 40
                ' give 730.43 + 1095.65 = 1826.1 before 0.86.
                PA(1) = 730.434782609
                PA(2) = 17.3913043478
                PA(3) = -0.695652173913
                PA(4) = 27.3913043478
                PA(5) = -1.3874399676E-15
                PA(6) = 0.652173913043
                PA(7) = -0.260869565217
                PA(8) = -3.30342849429E-17
                PA(9) = 1.32137139772E-18
            ' Both tables split. Capacity is (PR(1) + PR(2) * TEV + PR(3) * TEV^2) * (1 - 0.00525
            ' * TCC - 0.0000357 * TCC^2). With PA(3), PA(7) and PA(9) near zero, power is (PA(1) +
            ' PA(2) * TEV) * (1 + 0.006757 * TCC + 0.0001351 * TCC^2). Example: TEV = 0 and TCC =
            ' 40 give 8422.8 and 2572.6 before 0.86.
            Case 4
                COMPRESSORE = "MANEUROP MT 36 JG"
                PR(1) = 11493.1129477
                PR(2) = 475.151515152
                PR(3) = 5.24517906336
                PR(4) = -60.3388429752
                PR(5) = -0.410468319559
                PR(6) = -2.49454545455
                PR(7) = -0.0275371900826
                PR(8) = -0.0169696969697
                PR(9) = -0.000187327823691
                PA(1) = 1730.64516129
                PA(2) = 23.8709677419
                PA(3) = -8.28190562724E-16
                PA(4) = 11.6935483871
                PA(5) = 0.233870967742
                PA(6) = 0.161290322581
                PA(7) = -5.59588218057E-18
                PA(8) = 0.00322580645161
                PA(9) = -1.11917643611E-19
            ' Power splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 + 0.15333 * TCC -
            ' 0.000667 * TCC^2). Example: TEV = 0 and TCC = 40 give power 700 * 6.0667 = 4246.7.
            ' Capacity at that point is 21004.94 - 7132.99 + 160.83 = 14032.8. Both are before
            ' 0.86.
            Case 5
                COMPRESSORE = "MANEUROP MT 64 HM"
                PR(1) = 21004.9397198
                PR(2) = 949.818181818
                PR(3) = 14.6387748452
                PR(4) = -178.324861518
                PR(5) = 0.100521342457
                PR(6) = -8.06363636364
                PR(7) = -0.124278266536
                PR(8) = 0.00454545454545
                PR(9) = 0.000070055392636
                PA(1) = 700
                PA(2) = 11.4285714286
                PA(3) = -0.285714285714
                PA(4) = 107.333333333
                PA(5) = -0.466666666667
                PA(6) = 1.75238095238
                PA(7) = -0.0438095238095
                PA(8) = -0.00761904761905
                PA(9) = 0.000190476190476
            Case 6
                COMPRESSORE = "MANEUROP MT 200 HSS"
                ' These PR and PA values are case 23's rounded to fewer digits. They are separate
                ' literals, so editing one case leaves the other unchanged.
                PR(1) = 36559.86842
                PR(2) = 1668.16886
                PR(3) = 25.97149123
                PR(4) = -445.460526
                PR(5) = 1.605263158
                PR(6) = -20.3256579
                PR(7) = -0.31644737
                PR(8) = 0.073245614
                PR(9) = 0.0011403509
                PA(1) = 3216.216216
                PA(2) = 45.94594595
                PA(3) = -1.83783784
                PA(4) = 63.85135135
                PA(5) = 0.236486486
                PA(6) = 0.9121621622
                PA(7) = -0.03648647
                PA(8) = 0.003378378
                PA(9) = -0.000135135

            Case 7
                COMPRESSORE = "MANEUROP MT 250 HUU"
                ' These PR values are case 24's rounded to fewer digits. They are separate
                ' literals.
                PR(1) = 44536.9127
                PR(2) = 1985.60402
                PR(3) = 33.4026845
                PR(4) = -451.00671
                PR(5) = 0.80536913
                PR(6) = -20.107382
                PR(7) = -0.338255
                PR(8) = 0.03590604
                PR(9) = 0.00060403
                ' The PA values are case 24's rounded as well, so cases 7 and 24 differ only by
                ' rounding and by the COMPRESSORE string.
                PA(1) = 2441.62436
                PA(2) = 32.9949238
                PA(3) = -0.2639593
                PA(4) = 159.64467
                PA(5) = -0.4695431
                PA(6) = 2.15736041
                PA(7) = -0.0172588
                PA(8) = -0.00634518
                PA(9) = 0.00005076

            Case 9
                COMPRESSORE = "MANEUROP MT 320 HWW"
                ' These PR values are case 25's rounded, but this case's PA table is different
                ' from case 25's.
                PR(1) = 57463.63635
                PR(2) = 2558.181817
                PR(3) = 45.81818181
                PR(4) = -627.75401
                PR(5) = 1.60962567
                PR(6) = -27.946524
                PR(7) = -0.50053476
                PR(8) = 0.07165775
                PR(9) = 0.00128342
                ' PA(1) is negative, so at TEV = 0 and TCC = 0 Pass is 0.86 * -92.74 = -79.8. At
                ' TEV = 0 and TCC = 40 the sum is -92.74 + 12056.45 - 2225.81 = 9737.9. Case 25's
                ' table gives 10103.2 at the same point.
                PA(1) = -92.7419363
                PA(2) = -1.53225808
                PA(3) = 0.01612903
                PA(4) = 301.4112
                PA(5) = -1.39112903
                PA(6) = 4.97983871
                PA(7) = -0.05241935
                PA(8) = -0.02298387
                PA(9) = 0.00024194

            ' Example: TEV = 0 and TCC = 40 give capacity 6666.47 - 1251.18 - 625.59 = 4789.7 and
            ' power 1011.76 + 235.29 + 188.24 = 1435.3, both before 0.86.
            Case 10
                COMPRESSORE = "MANEUROP MT 22 JC4"
                PR(1) = 6666.469193
                PR(2) = 355.5450236
                PR(3) = 3.23222749
                PR(4) = -31.2796208
                PR(5) = -0.39099526
                PR(6) = -1.66824644
                PR(7) = -0.01516588
                PR(8) = -0.02085308
                PR(9) = -0.00018957
                PA(1) = 1011.764705
                PA(2) = 11.06617647
                PA(3) = 0.316377647
                PA(4) = 5.88235285
                PA(5) = 0.11764706
                PA(6) = 0.06433824
                PA(7) = -0.00183824
                PA(8) = 0.00128676
                PA(9) = 0.00003676
            ' Example: TEV = 0 and TCC = 40 give capacity 13751.75 - 3204.76 - 765.31 = 9781.7 and
            ' power 566.67 + 2738.89 - 377.78 = 2927.8, both before 0.86.
            Case 11
                COMPRESSORE = "MANEUROP MT 44 HJ"
                PR(1) = 13751.74825
                PR(2) = 640.1398601
                PR(3) = 11.9020979
                PR(4) = -80.1188811
                PR(5) = -0.478321678
                PR(6) = -3.72951049
                PR(7) = -0.069342657
                PR(8) = -0.022265734
                PR(9) = -0.000413986
                PA(1) = 566.6666667
                PA(2) = 7.5
                PA(3) = -0.166666667
                PA(4) = 68.47222222
                PA(5) = -0.236111111
                PA(6) = 0.90325
                PA(7) = -0.020138889
                PA(8) = -0.003125
                PA(9) = 0.0000694444
            ' PA(3), PA(7) and PA(9) are zero, so power has no TEV^2 term. It splits as (PA(1) +
            ' PA(2) * TEV) * (1 - 0.013592 * TCC + 0.00019417 * TCC^2). Example: TEV = 0 and TCC =
            ' 40 give 483.98 * 0.76699 = 371.2 before 0.86.
            Case 13
                COMPRESSORE = "EMBRACO B 6165 E  50 Hz  R-22"
                PR(1) = 1198.730159
                PR(2) = 39.14603175
                PR(3) = 0.8615873016
                PR(4) = -13.0793651
                PR(5) = 0.0380952381
                PR(6) = -0.427123016
                PR(7) = -0.009400794
                PR(8) = 0.0012440476
                PR(9) = 0.000027381
                PA(1) = 483.9759036
                PA(2) = 6.204819277
                PA(3) = 0
                PA(4) = -6.57831325
                PA(5) = 0.0939759036
                PA(6) = -0.084337349
                PA(7) = 0
                PA(8) = 0.0012048193
                PA(9) = 0
            ' PR(3) is the same literal as case 46's PR(3). Power has no TEV^2 term and splits as
            ' (PA(1) + PA(2) * TEV) * (1 + 0.25 * TCC - 0.0016667 * TCC^2). Example: TCC = 40
            ' gives a TCC part of 8.3333, so TEV = 0 yields 139.29 * 8.3333 = 1160.7.
            Case 16
                COMPRESSORE = "MANEUROP MTZ 28 JE4 50 Hz R-134a"
                PR(1) = 5987.647059
                PR(2) = 326.25
                PR(3) = 2.516406342
                PR(4) = -59.2647059
                PR(5) = 0.038235294
                PR(6) = -3.22916667
                PR(7) = -0.083578431
                PR(8) = -0.00208333
                PR(9) = -0.000053922
                PA(1) = 139.2857143
                PA(2) = 2.142857143
                PA(3) = 0
                PA(4) = 34.82142857
                PA(5) = -0.232142857
                PA(6) = 0.5357142857
                PA(7) = 0
                PA(8) = -0.003571429
                PA(9) = 0
            ' Example: TEV = 0 and TCC = 40 give capacity 7520.14 - 1787.67 - 413.15 = 5319.3 and
            ' power 876.92 + 738.46 = 1615.4, both before 0.86.
            Case 17
                COMPRESSORE = "MANEUROP MTZ 36 JG4 50 Hz R-134a"
                PR(1) = 7520.136986
                PR(2) = 351.6960616
                PR(3) = 7.455308219
                PR(4) = -44.6917808
                PR(5) = -0.258219178
                PR(6) = -2.0901113
                PR(7) = -0.044306507
                PR(8) = -0.0120762
                PR(9) = -0.000255993
                PA(1) = 876.9230769
                PA(2) = 14.61538462
                PA(3) = 0
                PA(4) = 18.46153846
                ' Only PA(1), PA(2), PA(4) and PA(6) are non-zero, so power here is linear in TEV
                ' and in TCC plus one cross term.
                PA(5) = 0
                PA(6) = -0.307692308
                PA(7) = 0
                PA(8) = 0
                PA(9) = 0
            ' PA(5), PA(8) and PA(9) are zero, so power has no TCC^2 term. Example: TEV = 0 and
            ' TCC = 40 give capacity 9429.54 - 1992.21 - 487.89 = 6949.4 and power 812.02 +
            ' 1146.38 = 1958.4, both before 0.86.
            Case 18
                COMPRESSORE = "MANEUROP MT 28 JE"
                PR(1) = 9429.538104
                PR(2) = 400.0605535
                PR(3) = 3.88408304
                PR(4) = -49.8053633
                PR(5) = -0.3049308
                PR(6) = -2.18295848
                PR(7) = -0.02119377
                PR(8) = -0.01336505
                PR(9) = -0.00012976
                PA(1) = 812.0212764
                PA(2) = 7.77659574
                PA(3) = -0.03617021
                PA(4) = 28.65957447
                PA(5) = 0
                PA(6) = 0.27446809
                PA(7) = -0.0012766
                PA(8) = 0
                PA(9) = 0
            Case 19
                COMPRESSORE = "MANEUROP MT 32 JF"
                ' Capacity splits as (PR(1) + PR(2) * TEV + PR(3) * TEV^2) * (1 - 0.0082707 *
                ' TCC). Example: TEV = 0 and TCC = 40 give 10742.31 * 0.66917 = 7188.5 before R4
                ' and 0.86.
                PR(1) = 10742.30769
                PR(2) = 468.9102563
                PR(3) = 8.52564102
                PR(4) = -88.8461538
                ' PR(5), PR(8) and PR(9) are zero, so capacity is linear in TCC for this model.
                PR(5) = 0
                PR(6) = -3.87820513
                PR(7) = -0.07051282
                PR(8) = 0
                PR(9) = 0
                PA(1) = 655.454545
                PA(2) = 10.56363636
                PA(3) = -0.33090909
                PA(4) = 45.41363638
                PA(5) = -0.14045455
                PA(6) = 0.73190909
                PA(7) = -0.02292727
                PA(8) = -0.0226364
                PA(9) = 0.00007091
            ' Power splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 + 0.054 * TCC - 0.0002 *
            ' TCC^2). Example: TEV = 0 and TCC = 40 give 1156.25 * 2.84 = 3283.75 before 0.86.
            ' Capacity at that point is 14995.54 - 3198.84 - 954.88 = 10841.8.
            Case 20
                COMPRESSORE = "MANEUROP MT 50 HK"
                PR(1) = 14995.5399749
                PR(2) = 713.885516953
                PR(3) = 11.2012976141
                PR(4) = -79.9709083298
                PR(5) = -0.596797823357
                PR(6) = -3.80713687735
                PR(7) = -0.0597362913353
                PR(8) = -0.028411469234
                PR(9) = -0.00044579321892
                PA(1) = 1156.25
                PA(2) = 20.3125
                PA(3) = -0.3125
                PA(4) = 62.4375
                PA(5) = -0.23125
                PA(6) = 1.096875
                PA(7) = -0.016875
                PA(8) = -0.0040625
                PA(9) = 0.0000625
            ' Power splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 + 0.0017442 * TCC +
            ' 0.00017442 * TCC^2). Each TCC^2 coefficient is one tenth of the matching TCC one.
            ' Example: TEV = 0 and TCC = 40 give 4004.58 * 1.34884 = 5401.5 before 0.86.
            Case 21
                COMPRESSORE = "MANEUROP MT 80 HP"
                PR(1) = 26938.5284061
                PR(2) = 1158.24342451
                PR(3) = 16.2101788532
                PR(4) = -251.011638611
                PR(5) = 0.426821409784
                PR(6) = -10.7924447659
                PR(7) = -0.151045502367
                PR(8) = 0.0183515255129
                PR(9) = 0.000256838506049
                PA(1) = 4004.58015267
                PA(2) = 62.3664122137
                PA(3) = -0.656488549618
                PA(4) = 6.98473282443
                PA(5) = 0.698473282443
                PA(6) = 0.108778625954
                PA(7) = -0.00114503816794
                PA(8) = 0.0108778625954
                PA(9) = -0.000114503816794
            ' Power splits with a TCC part of 1 + 0.022973 * TCC + 0.00013514 * TCC^2. Example:
            ' TEV = 0 and TCC = 40 give power 1749.46 * 2.13514 = 3735.3 and capacity 17553.40 -
            ' 4426.86 - 713.49 = 12413.1, both before 0.86.
            Case 22
                COMPRESSORE = "MANEUROP MT 56 HL"
                PR(1) = 17553.40149
                PR(2) = 767.8104089
                PR(3) = 10.30185874
                PR(4) = -110.671561
                PR(5) = -0.445929368
                PR(6) = -4.84092937
                PR(7) = -0.064951673
                PR(8) = -0.019505576
                PR(9) = -0.00026171
                PA(1) = 1749.456522
                PA(2) = 22.11956522
                PA(3) = -0.402173913
                PA(4) = 40.19021739
                PA(5) = 0.2364130434
                PA(6) = 0.5081521739
                PA(7) = -0.00923913
                PA(8) = 0.0029891304
                PA(9) = -0.000054348
            ' Case 6 holds this table rounded. Power splits with a TCC part of 1 + 0.019853 * TCC
            ' + 0.00007353 * TCC^2. Example: TEV = 0 and TCC = 40 give 3216.22 * 1.91176 = 6148.6
            ' before 0.86.
            Case 23
                COMPRESSORE = "MANEUROP MT 100 HS"
                PR(1) = 36559.8684211
                PR(2) = 1668.16885965
                PR(3) = 25.9714912281
                PR(4) = -445.460526316
                PR(5) = 1.60526315789
                PR(6) = -20.3256578947
                PR(7) = -0.316447368421
                PR(8) = 0.0732456140351
                PR(9) = 0.00114035087719
                PA(1) = 3216.21621622
                PA(2) = 45.9459459459
                PA(3) = -1.83783783784
                PA(4) = 63.8513513514
                PA(5) = 0.236486486486
                PA(6) = 0.912162162162
                PA(7) = -0.0364864864865
                PA(8) = 0.00337837837838
                PA(9) = -0.000135135135135
            ' Case 7 holds this table rounded. At TEV = 0 and TCC = 40 both cases give capacity of
            ' about 44536.91 - 18040.27 + 1288.59 = 27785.2 and power of about 2441.62 + 6385.79 -
            ' 751.27 = 8076.1, before 0.86.
            Case 24
                COMPRESSORE = "MANEUROP MT 125 HU"
                PR(1) = 44536.9127517
                PR(2) = 1985.60402685
                PR(3) = 33.4026845638
                PR(4) = -451.006711409
                PR(5) = 0.805369127517
                PR(6) = -20.1073825503
                PR(7) = -0.338255033557
                PR(8) = 0.0359060402685
                PR(9) = 0.000604026845638
                PA(1) = 2441.62436548
                PA(2) = 32.9949238579
                PA(3) = -0.263959390863
                PA(4) = 159.644670051
                PA(5) = -0.469543147208
                PA(6) = 2.15736040609
                PA(7) = -0.0172588832487
                PA(8) = -0.00634517766497
                PA(9) = 0.0000507614213198

            ' Power splits with a TCC part of 1 + 0.10417 * TCC - 0.00041667 * TCC^2, which is 4.5
            ' at TCC = 40. Example: TEV = 0 gives 2245.16 * 4.5 = 10103.2 before 0.86. Case 9
            ' shares the rounded PR values and gives 9737.9 at the same point.
            Case 25
                COMPRESSORE = "MANEUROP MT 160 HW"
                PR(1) = 57463.6363636
                PR(2) = 2558.18181818
                PR(3) = 45.8181818182
                PR(4) = -627.754010695
                PR(5) = 1.60962566845
                PR(6) = -27.9465240642
                PR(7) = -0.500534759358
                PR(8) = 0.0716577540107
                PR(9) = 0.00128342245989
                PA(1) = 2245.16129032
                PA(2) = 32.9032258065
                PA(3) = -0.387096774194
                PA(4) = 233.870967742
                PA(5) = -0.935483870968
                PA(6) = 3.42741935484
                PA(7) = -0.0403225806452
                PA(8) = -0.0137096774194
                PA(9) = 0.000161290322581

            ' Power splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 + 0.044516 * TCC), with
            ' no TCC^2 term. Example: TEV = 0 and TCC = 40 give power 421.6 * 2.78064 = 1172.3 and
            ' capacity 6177.907 - 3872.56 + 856 = 3161.3, both before 0.86.
            Case 26
                COMPRESSORE = "EMBRACO J 7231 E"
                PR(1) = 6177.907
                PR(2) = 308.9
                PR(3) = 2.686
                PR(4) = -96.814
                PR(5) = 0.535
                PR(6) = -4.837
                PR(7) = -0.04209
                PR(8) = 0.02674
                PR(9) = 0.00023
                PA(1) = 421.6
                PA(2) = 6.355
                PA(3) = -0.155
                PA(4) = 18.768
                PA(5) = 0
                PA(6) = 0.2829
                PA(7) = -0.0069
                PA(8) = 0
                PA(9) = 0

            ' Both tables split. Capacity is linear in TCC: (PR(1) + PR(2) * TEV + PR(3) * TEV^2)
            ' * (1 - 0.009375 * TCC). Power is (PA(1) + PA(2) * TEV) * (1 + 0.2125 * TCC - 0.00125
            ' * TCC^2). Example: TEV = 0 and TCC = 40 give capacity 2450.82 * 0.625 = 1531.8 and
            ' power 75.29 * 7.5 = 564.7.
            Case 27
                COMPRESSORE = "EMBRACO E 7213 F"
                PR(1) = 2450.823529
                PR(2) = 87.52941176
                PR(3) = 3.50117647
                PR(4) = -22.9764706
                PR(5) = 0
                PR(6) = -0.82058823
                PR(7) = -0.03282353
                PR(8) = 0
                PR(9) = 0
                PA(1) = 75.29411765
                PA(2) = 0.94117647
                PA(3) = 0
                PA(4) = 16
                PA(5) = -0.09411764
                PA(6) = 0.2
                PA(7) = 0
                PA(8) = -0.00117647
                PA(9) = 0

            ' Example: TEV = 0 and TCC = 40 give capacity 1492.27 - 269.23 - 144.47 = 1078.6 and
            ' power 254.49 + 112.27 + 44.91 = 411.7, both before 0.86.
            Case 28
                COMPRESSORE = "EMBRACO E 6210 E"
                PR(1) = 1492.268314
                PR(2) = 64.9858782
                PR(3) = 0.032091791
                PR(4) = -6.73080318
                PR(5) = -0.090291262
                PR(6) = -0.293115622
                PR(7) = -0.000144748
                PR(8) = -0.003932039
                PR(9) = -0.000001941
                PA(1) = 254.4869215
                PA(2) = 3.721529175
                PA(3) = -0.043782696
                PA(4) = 2.806841046
                PA(5) = 0.0280684105
                PA(6) = 0.0410462777
                PA(7) = -0.000482897
                PA(8) = 0.000410463
                PA(9) = -0.000004829
            ' Both tables split. Capacity has a TCC part of 1 - 0.0024887 * TCC - 0.00006787 *
            ' TCC^2. Power has a TCC part of 1 + 0.35 * TCC - 0.0016667 * TCC^2 and no TEV^2 term.
            ' Example: TEV = 0 and TCC = 40 give capacity 7196.67 * 0.79186 = 5698.7 and power
            ' 139.53 * 12.3333 = 1720.9.
            Case 29
                COMPRESSORE = "MANEUROP MTZ 40 JH4 50 Hz R-134a"

                PR(1) = 7196.666667
                PR(2) = 306
                PR(3) = 4.533333333
                PR(4) = -17.9102564
                PR(5) = -0.488461538
                PR(6) = -0.76153846
                PR(7) = -0.01128205
                PR(8) = -0.02076923
                PR(9) = -0.000307692
                PA(1) = 139.5348837
                PA(2) = 2.093023258
                PA(3) = 0
                PA(4) = 48.8372093
                PA(5) = -0.23255814
                PA(6) = 0.732558139
                PA(7) = 0
                PA(8) = -0.003488372
                PA(9) = 0

            ' Setting aside PA entries of 1E-15 or smaller, power is (PA(1) + PA(2) * TEV) * (1 +
            ' 0.027273 * TCC). Example: TEV = 0 and TCC = 40 give power 1015.38 * 2.0909 = 2123.1
            ' and capacity 11503.69 - 4453.04 - 126.33 = 6924.3, both before 0.86.
            Case 30
                COMPRESSORE = "MANEUROP MTZ 32 JF"

                PR(1) = 11503.6863824
                PR(2) = 565.163686382
                PR(3) = 9.61980742779
                PR(4) = -111.325997249
                PR(5) = -0.078954607978
                PR(6) = -5.46932599725
                PR(7) = -0.0930949105915
                PR(8) = -0.00387895460798
                PR(9) = -0.0000660247592847
                PA(1) = 1015.38461538
                PA(2) = 16.9230769231
                PA(3) = -1.40912922356E-15
                PA(4) = 27.6923076923
                PA(5) = -3.90312782095E-16
                PA(6) = 0.461538461538
                PA(7) = -3.84307970063E-17
                PA(8) = -6.50521303491E-18
                PA(9) = 5.41667796859E-34
            ' Setting aside the tiny PA(5), PA(8) and PA(9), power is (PA(1) + PA(2) * TEV + PA(3)
            ' * TEV^2) * (1 + 0.026667 * TCC). PA(3) is positive, so power rises with TEV^2.
            ' Example: TEV = 0 and TCC = 40 give 1414.29 * 2.0667 = 2922.9 before 0.86.
            Case 31
                COMPRESSORE = "MANEUROP MTZ 44 HJ"

                PR(1) = 15843.1364956
                PR(2) = 810.807357212
                PR(3) = 15.3130687318
                PR(4) = -139.838334947
                PR(5) = -0.312487899322
                PR(6) = -7.15653436592
                PR(7) = -0.135159728945
                PR(8) = -0.0159922555663
                PR(9) = -0.000302032913843
                PA(1) = 1414.28571429
                PA(2) = 12.857142857143
                PA(3) = 0.857142857143
                PA(4) = 37.7142857143
                PA(5) = -2.88884821826E-16
                PA(6) = 0.342857142857
                PA(7) = 0.0228571428571
                PA(8) = -2.62622565296E-17
                PA(9) = -1.75081910197E-18
            ' Setting aside entries of 1E-15 or smaller, power is (1850 + 30 * TEV) * (1 + 0.02 *
            ' TCC). Example: TEV = 0 and TCC = 40 give 1850 * 1.8 = 3330, and TEV = 5 gives 2000 *
            ' 1.8 = 3600, both before 0.86.
            Case 32
                COMPRESSORE = "MANEUROP MTZ 50 HK"

                PR(1) = 18362.5423729
                PR(2) = 930.050847458
                PR(3) = 17.4881355932
                PR(4) = -172.662711864
                PR(5) = -0.195762711864
                PR(6) = -8.74525423729
                PR(7) = -0.164440677966
                PR(8) = -0.00991525423729
                PR(9) = -0.000186440677966
                PA(1) = 1850
                PA(2) = 30
                PA(3) = 1.2490009027E-15
                PA(4) = 37
                PA(5) = 1.0013199986E-15
                PA(6) = 0.6
                PA(7) = 2.49800180541E-17
                PA(8) = 1.62376215989E-17
                PA(9) = 6.76026801158E-34
            ' Setting aside the tiny entries, power is (PA(1) + PA(2) * TEV) * (1 + 0.016216 *
            ' TCC). Example: TEV = 0 and TCC = 40 give 3368.66 * 1.64865 = 5553.7 before 0.86.
            Case 33
                COMPRESSORE = "MANEUROP MTZ 80 HP"

                PR(1) = 29374.3079316
                PR(2) = 1384.57024365
                PR(3) = 23.7136340073
                PR(4) = -264.360808709
                PR(5) = -0.318506998445
                PR(6) = -12.4607568688
                PR(7) = -0.213416277864
                PR(8) = -0.0150129600829
                PR(9) = -0.00025712804562
                PA(1) = 3368.65671642
                PA(2) = 66.2686567164
                PA(3) = -3.0655411874E-17
                PA(4) = 54.6268656716
                PA(5) = -2.28377023239E-15
                PA(6) = 1.07462686567
                PA(7) = -4.97114787146E-19
                PA(8) = -4.49266275224E-17
                PA(9) = 2.07827401225E-35
            ' Power splits with a TCC part of 1 + 0.061364 * TCC - 0.00022727 * TCC^2. Example:
            ' TEV = 0 and TCC = 40 give power 2028.57 * 3.09091 = 6270.1 and capacity 36680.30 -
            ' 14209.49 - 440.60 = 22030.2, both before 0.86.
            Case 34
                COMPRESSORE = "MANEUROP MTZ 100 HS"

                PR(1) = 36680.3021148
                PR(2) = 1810.87613293
                PR(3) = 35.4126888218
                PR(4) = -355.237160121
                PR(5) = -0.275377643505
                PR(6) = -17.5377643505
                PR(7) = -0.342960725076
                PR(8) = -0.0135951661631
                PR(9) = -0.00026586102719
                PA(1) = 2028.57142857
                PA(2) = 40
                PA(3) = -1.14285714286
                PA(4) = 124.480519481
                PA(5) = -0.461038961039
                PA(6) = 2.45454545455
                PA(7) = -0.0701298701299
                PA(8) = -0.00909090909091
                PA(9) = 0.00025974025974
            ' Power splits with a TCC part of 1 + 0.056897 * TCC - 0.00017241 * TCC^2, which is 3
            ' at TCC = 40. Example: TEV = 0 gives 2694.95 * 3 = 8084.8 before 0.86.
            Case 35
                COMPRESSORE = "MANEUROP MTZ 125 HU"

                PR(1) = 47400.8647232
                PR(2) = 2211.2610549
                PR(3) = 40.913200131
                PR(4) = -439.50196528
                PR(5) = -0.438306583688
                PR(6) = -20.5028660334
                PR(7) = -0.379348182116
                PR(8) = -0.0204471012119
                PR(9) = -0.000378316410088
                PA(1) = 2694.94949495
                PA(2) = 43.9393939394
                PA(3) = -0.585858585859
                PA(4) = 153.333333333
                PA(5) = -0.464646464646
                PA(6) = 2.5
                PA(7) = -0.0333333333333
                PA(8) = -0.00757575757576
                PA(9) = 0.00010101010101
            ' Power splits with a TCC part of 1 + 0.068571 * TCC - 0.00028571 * TCC^2. Example:
            ' TEV = 0 and TCC = 40 give 3230.77 * 3.28571 = 10615.4 before 0.86.
            Case 36
                COMPRESSORE = "MANEUROP MTZ 160 HW"

                PR(1) = 56887.8085707
                PR(2) = 2537.01129074
                PR(3) = 43.8853990249
                PR(4) = -437.908134462
                PR(5) = -1.44896073903
                PR(6) = -19.5292789325
                PR(7) = -0.337818835001
                PR(8) = -0.0646189376443
                PR(9) = -0.00111778290993
                PA(1) = 3230.76923077
                PA(2) = 59.2307692308
                PA(3) = -1.07692307692
                PA(4) = 221.538461538
                PA(5) = -0.923076923077
                PA(6) = 4.06153846154
                PA(7) = -0.0738461538462
                PA(8) = -0.0169230769231
                PA(9) = 0.000307692307692

            Case 37
                ' The name ends with a space. Any exact comparison against COMPRESSORE must
                ' include it.
                COMPRESSORE = "MANEUROP SZ 185 "

                ' Example: TEV = 0 and TCC = 40 give capacity 55852.45 - 9449.56 - 4803.52 =
                ' 41599.4 before R4 and 0.86. PR(5) is the largest TCC^2 coefficient among the
                ' tables up to here.
                PR(1) = 55852.4506062
                PR(2) = 2271.24636282
                PR(3) = 35.2527031881
                PR(4) = -236.238886394
                PR(5) = -3.00220251459
                PR(6) = -9.60668163449
                PR(7) = -0.149108217333
                PR(8) = -0.122084912438
                PR(9) = -0.0018949169286
                ' The other PA terms are of the order of 1E-13 or smaller, so Pass is about 0.86 *
                ' (6000 - 10 * TCC + 3 * TCC^2). Example: TCC = 40 gives 10400 * 0.86 = 8944.
                PA(1) = 6000
                PA(2) = -1.38248387097E-13
                PA(3) = -2.92074057248E-15
                PA(4) = -10
                PA(5) = 3
                PA(6) = 2.30413978495E-16
                PA(7) = 4.86790095412E-18
                PA(8) = -6.91241935486E-17
                PA(9) = -1.46037028624E-18


            Case 38

                ' The name ends with a space, as in several other cases here. Exact matches on
                ' COMPRESSORE must include it.
                COMPRESSORE = "MANEUROP MTZ 64 HM "

                ' Power splits with a TCC part of 1 + 0.055882 * TCC - 0.00029412 * TCC^2.
                ' Example: TEV = 0 and TCC = 40 give 1536.54 * 2.76471 = 4248.1 before 0.86.
                PR(1) = 23834.3905636
                PR(2) = 1197.68807339
                PR(3) = 21.4867627758
                PR(4) = -233.162516383
                PR(5) = -0.078505897772
                PR(6) = -11.7165137615
                PR(7) = -0.210196592398
                PR(8) = -0.00394495412844
                PR(9) = -0.0000707732634338
                PA(1) = 1536.53846154
                PA(2) = 35.9615384615
                PA(3) = -0.653846153846
                PA(4) = 85.8653846154
                PA(5) = -0.451923076923
                PA(6) = 2.00961538462
                PA(7) = -0.0365384615385
                PA(8) = -0.0105769230769
                PA(9) = 0.000192307692308

            Case 39

                COMPRESSORE = "MANEUROP MTZ 36 JG "

                PR(1) = 12616.422569
                PR(2) = 585.356542617
                PR(3) = 9.47178871549
                PR(4) = -107.135654262
                PR(5) = -0.239855942377
                PR(6) = -4.97070828331
                PR(7) = -0.0804321728691
                PR(8) = -0.0111284513806
                PR(9) = -0.000180072028812
                ' Setting aside entries of 1E-15 or smaller, power is (PA(1) + PA(2) * TEV) * (1 -
                ' 0.006 * TCC + 0.0002 * TCC^2). Example: TEV = 0 and TCC = 40 give 2333.33 * 1.08
                ' = 2520 before 0.86.
                PA(1) = 2333.33333333
                PA(2) = 33.3333333333
                PA(3) = -1.48029736617E-15
                PA(4) = -14
                PA(5) = 0.466666666667
                PA(6) = -0.2
                PA(7) = 8.881784197E-18
                PA(8) = 0.00666666666667
                PA(9) = -2.96059473233E-19


            Case 40

                COMPRESSORE = "EMBRACO BP5132Z"

                ' Both tables split. Capacity has a TCC part of 1 - 0.010465 * TCC + 0.000023256 *
                ' TCC^2. Power has a TCC part of 1 + 0.01256 * TCC and no TCC^2 term. Example: TEV
                ' = 0 and TCC = 40 give capacity 523.48 * 0.61861 = 323.8 and power 93.98 *
                ' 1.50241 = 141.2, both before 0.86.
                PR(1) = 523.4782609
                PR(2) = 22.24782609
                PR(3) = 0.4113043478
                PR(4) = -5.47826087
                PR(5) = 0.012173913
                PR(6) = -0.232826087
                PR(7) = -0.004304348
                PR(8) = 0.0005173913
                PR(9) = 0.0000095652
                PA(1) = 93.97922849
                PA(2) = 1.781305638
                PA(3) = 0.024569733
                PA(4) = 1.18041543
                PA(5) = 0
                PA(6) = 0.0223738872
                PA(7) = 0.0003086053
                PA(8) = 0
                PA(9) = 0


            Case 41

                COMPRESSORE = "EMBRACO B5144Z "

                ' Example: TEV = 0 and TCC = 40 give capacity 751.1 - 316.68 + 32.48 = 466.9 and
                ' power 168.25 + 48.85 - 7.24 = 209.9, both before 0.86.
                PR(1) = 751.1
                PR(2) = 32.745
                PR(3) = 0.407
                PR(4) = -7.917
                PR(5) = 0.0203
                PR(6) = -0.34515
                PR(7) = -0.00429
                PR(8) = 0.000885
                PR(9) = 0.000011
                PA(1) = 168.2489627
                PA(2) = 3.395850622
                PA(3) = 0.0308713693
                PA(4) = 1.221161826
                PA(5) = -0.004522822
                PA(6) = 0.0246473029
                PA(7) = 0.0002240664
                PA(8) = -0.000091286
                PA(9) = -0.00000083

            Case 42

                COMPRESSORE = "EMBRACO B6170Z "

                ' Capacity and power both lack TCC^2 terms and both split. Capacity has a TCC part
                ' of 1 - 0.0080586 * TCC and power 1 + 0.015385 * TCC. Example: TEV = 0 and TCC =
                ' 40 give 1107.07 * 0.67766 = 750.2 and 179.17 * 1.61538 = 289.4.
                PR(1) = 1107.07362
                PR(2) = 49.2404908
                PR(3) = 0.4689570552
                PR(4) = -8.92147239
                PR(5) = 0
                PR(6) = -0.396809816
                PR(7) = -0.003779141
                PR(8) = 0
                PR(9) = 0
                PA(1) = 179.173913
                PA(2) = 3.052173913
                PA(3) = 0.0226086957
                PA(4) = 2.756521739
                PA(5) = 0
                PA(6) = 0.0469565217
                PA(7) = 0.0003478261
                PA(8) = 0
                PA(9) = 0

            Case 46

                ' The name contains a double space, and exact matches must keep it.
                COMPRESSORE = "ELECTROLUX  GS 34 TB 50 Hz  R-134a"
                ' Example: TEV = 0 and TCC = 40 give capacity 5530.20 - 2438.04 + 211.43 = 3303.6
                ' and power 1358.12 - 676.61 + 415.77 = 1097.3, both before 0.86.
                PR(1) = 5530.196124
                PR(2) = 220.5787434
                PR(3) = 2.516406342
                PR(4) = -60.9510863
                PR(5) = 0.132143277
                PR(6) = -2.43110981
                PR(7) = -0.027734586
                PR(8) = 0.0052706988
                PR(9) = 0.0000601292
                PA(1) = 1358.118143
                PA(2) = -2.33755274
                PA(3) = 1.54278481
                PA(4) = -16.9151899
                PA(5) = 0.2598565401
                PA(6) = 0.0291139241
                PA(7) = -0.01921519
                PA(8) = -0.000447257
                PA(9) = 0.0002951899

            Case 50

                COMPRESSORE = "ELECTROLUX GP 14 TB"
                ' Example: TEV = 0 and TCC = 40 give capacity 1585.39 - 358.10 - 104.17 = 1123.1
                ' before R4 and 0.86.
                PR(1) = 1585.392321
                PR(2) = 71.87111853
                PR(3) = 0.130083472
                PR(4) = -8.9524207
                PR(5) = -0.065108514
                PR(6) = -0.405843072
                PR(7) = -0.00073456
                PR(8) = -0.002951586
                PR(9) = -0.000005342
                ' Only PA(1), PA(2), PA(4) and PA(6) are non-zero. They split as (PA(1) + PA(2) *
                ' TEV) * (1 + 0.017391 * TCC). Example: TEV = 0 and TCC = 40 give 259.42 * 1.69565
                ' = 439.9 before 0.86.
                PA(1) = 259.4186047
                PA(2) = 5.61627907
                PA(3) = 0
                PA(4) = 4.511627907
                PA(5) = 0
                PA(6) = 0.097674419
                PA(7) = 0
                PA(8) = 0
                PA(9) = 0

            Case 51

                ' Both tables split. Capacity has a TCC part of 1 - 0.0015358 * TCC - 0.00008532 *
                ' TCC^2. Power has a TCC part of 1 + 0.145 * TCC - 0.0005 * TCC^2, which is 6 at
                ' TCC = 40. Example: TEV = 0 and TCC = 40 give capacity 24087.98 - 1479.81 -
                ' 3288.46 = 19319.7 and power 928.57 * 6 = 5571.4.
                COMPRESSORE = "COPELAND DMRH750"
                PR(1) = 24087.98076
                PR(2) = 971.9711538
                PR(3) = 14.08653846
                PR(4) = -36.9951923
                PR(5) = -2.05528846
                PR(6) = -1.49278846
                PR(7) = -0.021634615
                PR(8) = -0.082932692
                PR(9) = -0.001201923
                PA(1) = 928.5714285
                PA(2) = 15.71428571
                PA(3) = -0.285714285
                PA(4) = 134.6428571
                PA(5) = -0.464285714
                PA(6) = 2.278571428
                PA(7) = -0.041428571
                PA(8) = -0.007857142
                PA(9) = 0.0001428571

            Case 52

                ' Power splits with a TCC part of 1 + 0.017857 * TCC + 0.00011905 * TCC^2. PA(3)
                ' is positive, so power rises with TEV^2. Example: TEV = 0 and TCC = 40 give
                ' 4040.22 * 1.90476 = 7695.7 before 0.86.
                COMPRESSORE = "COPELAND D9RC1000"
                PR(1) = 38653.44827
                PR(2) = 1531.551724
                PR(3) = 27.55172413
                PR(4) = -193.267241
                PR(5) = -2.05603448
                PR(6) = -7.65775862
                PR(7) = -0.13775862
                PR(8) = -0.081465517
                PR(9) = -0.00146551
                PA(1) = 4040.217391
                PA(2) = 11.41304347
                PA(3) = 4.108695652
                PA(4) = 72.14673913
                PA(5) = 0.4809782608
                PA(6) = 0.2038043478
                PA(7) = 0.0733695652
                PA(8) = 0.0013586956
                PA(9) = 0.0004891304

            Case 53

                ' Power splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 + 1.75 * TCC - 0.01 *
                ' TCC^2), whose TCC part is 55 at TCC = 40. Example: TEV = 0 gives 188.98 * 55 =
                ' 10393.7 before 0.86, although PA(1) on its own is small.
                COMPRESSORE = "COPELAND D9RS1500"
                PR(1) = 47847.05882
                PR(2) = 1901.994885
                PR(3) = 29.71867007
                PR(4) = -189.411764
                PR(5) = -2.47058823
                PR(6) = -7.52941176
                PR(7) = -0.117647058
                PR(8) = -0.09809718
                PR(9) = -0.00153452
                PA(1) = 188.9763779
                PA(2) = 2.362204724
                PA(3) = -0.031496062
                PA(4) = 330.7086614
                PA(5) = -1.88976377
                PA(6) = 4.133858267
                PA(7) = -0.05511811
                PA(8) = -0.023622047
                PA(9) = 0.00031496063

            Case 54

                ' Power splits with a TCC part of 1 + 0.25 * TCC - 0.0009542 * TCC^2. Example: TEV
                ' = 0 and TCC = 40 give power 1238.02 * 9.47328 = 11728.1 and capacity 64466.34 -
                ' 19305.78 - 399.43 = 44761.1, both before 0.86.
                COMPRESSORE = "COPELAND D4SA2000"
                PR(1) = 64466.33906
                PR(2) = 2417.284786
                PR(3) = 36.6894803
                PR(4) = -482.644593
                PR(5) = -0.249643755
                PR(6) = -18.0976529
                PR(7) = -0.274685666
                PR(8) = -0.00936085
                PR(9) = -0.000142078
                PA(1) = 1238.021978
                PA(2) = 15.83516483
                PA(3) = -0.287912087
                PA(4) = 309.5054945
                PA(5) = -1.18131868
                PA(6) = 3.958791208
                PA(7) = -0.071978
                PA(8) = -0.0151098
                PA(9) = 0.0002747252

            Case 55

                ' Power splits with a TCC part of 1 + 0.21055 * TCC - 0.00085427 * TCC^2. Example:
                ' TEV = 0 and TCC = 40 give power 1870.75 + 15755.66 - 2557.00 = 15069.4 and
                ' capacity 79584.36 - 22458.58 - 1261.53 = 55864.3, both before 0.86.
                COMPRESSORE = "COPELAND D4SH2500"
                PR(1) = 79584.36253
                PR(2) = 3031.402747
                PR(3) = 45.9449489
                PR(4) = -561.464399
                PR(5) = -0.788457027
                PR(6) = -21.3864215
                PR(7) = -0.324139721
                PR(8) = -0.0300326
                PR(9) = -0.000455185
                PA(1) = 1870.749063
                PA(2) = 25.87319429
                PA(3) = -0.404601391
                PA(4) = 393.8913857
                PA(5) = -1.59812734
                PA(6) = 5.447672552
                PA(7) = -0.0851899
                PA(8) = -0.0221027
                PA(9) = 0.0003456393

            Case 56

                ' Example: TEV = 0 and TCC = 40 give capacity 94647.86 - 27058.76 - 1718.02 =
                ' 65871.1 and power 2591.65 + 18899.38 - 3293.36 = 18197.7, both before 0.86.
                COMPRESSORE = "COPELAND D6SA3000"
                PR(1) = 94647.85622
                PR(2) = 3706.796846
                PR(3) = 56.32638158
                PR(4) = -676.4691
                PR(5) = -1.07376047
                PR(6) = -26.4932945
                PR(7) = -0.40257707
                PR(8) = -0.0420528
                PR(9) = -0.000639011
                PA(1) = 2591.647424
                PA(2) = 38.13055062
                PA(3) = -0.492007104
                PA(4) = 472.4844582
                PA(5) = -2.05834813
                PA(6) = 6.951598579
                PA(7) = -0.089698
                PA(8) = -0.00302841
                PA(9) = 0.0003907637

            Case 57

                ' PR(5), PR(8) and PR(9) are zero and the rest split, so capacity is (PR(1) +
                ' PR(2) * TEV + PR(3) * TEV^2) * (1 - 0.0080155 * TCC). Example: TEV = 0 and TCC =
                ' 40 give 118169.17 * 0.67938 = 80281.7 before R4 and 0.86.
                COMPRESSORE = "COPELAND D6SH3500"
                PR(1) = 118169.1693
                PR(2) = 4400.687647
                PR(3) = 67.08670588
                PR(4) = -947.187882
                PR(5) = 0
                PR(6) = -35.2737529
                PR(7) = -0.537734117
                PR(8) = 0
                PR(9) = 0
                PA(1) = 4174.741229
                PA(2) = 56.44459881
                PA(3) = -0.678568947
                PA(4) = 554.2815213
                PA(5) = -1.92752691
                PA(6) = 7.49416464
                PA(7) = -0.0900937
                PA(8) = -0.0260611
                PA(9) = 0.0003133032

            Case 58

                ' PR(5) is positive, so the TCC^2 term adds to capacity. Example: TEV = 0 and TCC
                ' = 40 give capacity 141357.49 - 45875.13 + 132.11 = 95614.5 and power 4496.40 +
                ' 26959.65 - 3974.18 = 27481.9, both before 0.86.
                COMPRESSORE = "COPELAND D6SJ4000"
                PR(1) = 141357.4901
                PR(2) = 5528.752941
                PR(3) = 87.94980392
                PR(4) = -1146.87828
                PR(5) = 0.08256862
                PR(6) = -44.8565294
                PR(7) = -0.713564705
                PR(8) = 0.003229411
                PR(9) = 0.0000513725
                PA(1) = 4496.398243
                PA(2) = 65.21815519
                PA(3) = -0.899560761
                PA(4) = 673.9913616
                PA(5) = -2.4838653
                PA(6) = 9.775929721
                PA(7) = -0.134840409
                PA(8) = -0.0360058
                PA(9) = 0.0004966325

            Case 59

                ' Both tables split. Capacity has a TCC part of 1 - 0.0099174 * TCC + 0.000027548
                ' * TCC^2, and power 1 + 0.11 * TCC - 0.0003 * TCC^2. Example: TEV = 0 and TCC =
                ' 40 give power 6619.13 * 4.92 = 32566.1 and capacity 179929.33 - 71376.92 +
                ' 7930.77 = 116483.2, both before 0.86.
                COMPRESSORE = "COPELAND D8SH5000"
                PR(1) = 179929.3269
                PR(2) = 7050.576923
                PR(3) = 104.7115385
                PR(4) = -1784.42307692
                PR(5) = 4.956730769
                PR(6) = -69.9230769
                PR(7) = -1.03846154
                PR(8) = 0.1942307692
                PR(9) = 0.0028846154
                PA(1) = 6619.130435
                PA(2) = 85.73913043
                PA(3) = -1.91304348
                PA(4) = 728.1043478
                PA(5) = -1.98573913
                PA(6) = 9.431304348
                PA(7) = -0.210434783
                PA(8) = -0.025721739
                PA(9) = 0.000573913

            Case 60

                ' Example: TEV = 0 and TCC = 40 give capacity 217923.66 - 89747.86 + 11239.14 =
                ' 139414.9 and power 11588.61 + 29436.77 - 1954.93 = 39070.5, both before 0.86.
                COMPRESSORE = "COPELAND D8SJ6000"
                PR(1) = 217923.6595
                PR(2) = 8483.646113
                PR(3) = 134.3243968
                PR(4) = -2243.69638
                PR(5) = 7.024463807
                PR(6) = -87.3458445
                PR(7) = -1.38297587
                PR(8) = 0.273458445
                PR(9) = 0.0043297587
                PA(1) = 11588.61497
                PA(2) = 160.8038565
                PA(3) = -2.5053701
                PA(4) = 735.9193448
                PA(5) = -1.22183288
                PA(6) = 10.21163176
                PA(7) = 0.1591001451
                PA(8) = -0.016954178
                PA(9) = 0.0002641509

            Case 61

                COMPRESSORE = "MANEUROP SM 185 S"
                ' Example: TEV = 0 and TCC = 40 give capacity 50398.26 - 6605.49 - 3491.45 =
                ' 40301.3 before R4 and 0.86.
                PR(1) = 50398.25601
                PR(2) = 1912.842274
                PR(3) = 26.54130475
                PR(4) = -165.137294
                PR(5) = -2.18215653
                PR(6) = -6.26770887
                PR(7) = -0.086966486
                PR(8) = -0.082822732
                PR(9) = -0.001149192
                ' Power depends mainly on TCC here, through PA(1), PA(4) and PA(5); the TEV terms
                ' are small. Example: TEV = 0 and TCC = 40 give 7400 - 2000 + 4800 = 10200 before
                ' the 0.86 factor.
                PA(1) = 7400
                ' The power table splits as (PA(1) + PA(2) * TEV + PA(3) * TEV^2) * (1 - 0.0067568
                ' * TCC + 0.00040541 * TCC^2). The TCC part is 1.37838 at TCC = 40, which turns
                ' 7400 into the 10200 above.
                PA(2) = -5.96774194
                PA(3) = 1.193548387
                PA(4) = -50
                PA(5) = 3
                PA(6) = 0.0403225806
                PA(7) = -0.008064516
                PA(8) = -0.002419355
                PA(9) = 0.000483871

            Case 62
                ' Capacity splits with a TCC part of 1 - 0.00099 * TCC - 0.000099 * TCC^2.
                ' Example: TEV = 0 and TCC = 40 give 1991.55 * 0.802 = 1597.2 before R4 and 0.86.
                COMPRESSORE = "EMBRACO T 6215 Z  50 Hz R-134a"
                PR(1) = 1991.549296
                PR(2) = 99.57746479
                PR(3) = 1.422535211
                PR(4) = -1.97183099
                PR(5) = -0.197183099
                PR(6) = -0.09859155
                PR(7) = -0.00140845
                PR(8) = -0.00985915
                PR(9) = -0.000140845
                PA(1) = 287.7852349
                PA(2) = 6.013422819
                PA(3) = 0.08590604
                PA(4) = 9.89261745
                PA(5) = -0.04496644
                PA(6) = 0.206711409
                PA(7) = 0.0029530201
                PA(8) = -0.0009396
                PA(9) = -0.00001342

            Case 63
                COMPRESSORE = "MANEUROP MTZ72 50 Hz R-134a"
                ' Example: TEV = 0 and TCC = 40 give capacity 15485.50 - 4317.74 - 715.73 =
                ' 10452.0 and power 4533.33 - 1450.67 = 3082.7, both before 0.86.
                PR(1) = 15485.50304
                PR(2) = 805.3497398
                PR(3) = 15.70993062
                PR(4) = -107.943409
                PR(5) = -0.447333044
                PR(6) = -5.61377929
                PR(7) = -0.109507806
                PR(8) = -0.02326431
                PR(9) = -0.000453816
                ' PA(1) to PA(3) are zero, so every PA term carries TCC, and Pass is 0 whenever
                ' TCC is 0.
                PA(1) = 0
                PA(2) = 0
                PA(3) = 0
                PA(4) = 113.3333333
                PA(5) = -0.906666667
                PA(6) = 2.5
                PA(7) = -0.033333333
                PA(8) = -0.02
                PA(9) = 0.0002666667

            Case 64
                ' Power splits with a TCC part of 1 + 0.0022727 * TCC + 0.00007576 * TCC^2.
                ' Example: TEV = 0 and TCC = 40 give 3031.40 * 1.21212 = 3674.4 before 0.86.
                COMPRESSORE = "MANEUROP MTZ80 50 Hz R-134a"
                PR(1) = 17401.51286
                PR(2) = 858.3630862
                PR(3) = 17.06686838
                PR(4) = -112.496218
                PR(5) = -0.550680787
                PR(6) = -5.54909228
                PR(7) = -0.110332829
                PR(8) = -0.027163389
                PR(9) = -0.000540091
                PA(1) = 3031.395349
                PA(2) = 49.88372093
                PA(3) = 0.7674418605
                PA(4) = 6.889534884
                PA(5) = 0.2296511628
                PA(6) = 0.1133720932
                PA(7) = 0.001744186
                PA(8) = 0.0037790698
                PA(9) = 0.0000581395

            Case 65
                ' Example: TEV = 0 and TCC = 40 give capacity 69324.33 - 28338.03 + 2027.65 =
                ' 43014.0 and power 3905.38 + 11171.20 - 2252.41 = 12824.2, both before 0.86.
                COMPRESSORE = "COPELAND D4SJ-200X"
                PR(1) = 69324.33392
                PR(2) = 2842.540803
                PR(3) = 50.11848258
                PR(4) = -708.450706
                PR(5) = 1.267280547
                PR(6) = -29.0489634
                PR(7) = -0.512179091
                PR(8) = 0.0519629466
                PR(9) = 0.0009161888
                PA(1) = 3905.379747
                PA(2) = 82.46202532
                PA(3) = -0.707594937
                PA(4) = 279.2800633
                PA(5) = -1.40775316
                PA(6) = 5.896993671
                PA(7) = -0.050601266
                PA(8) = -0.029724684
                PA(9) = 0.0002550633

            Case 66
                ' Example: TEV = 0 and TCC = 40 give capacity 67324.44 - 23431.46 - 131.27 =
                ' 43761.7 and power 2630.99 + 12192.39 - 2420.14 = 12403.2, both before 0.86.
                COMPRESSORE = "COPELAND D4DJ-200X"
                PR(1) = 67324.43722
                PR(2) = 2712.197788
                PR(3) = 46.98295381
                PR(4) = -585.786597
                PR(5) = -0.082042941
                PR(6) = -23.5986988
                PR(7) = -0.408796357
                PR(8) = -0.00330514
                PR(9) = -0.000057254
                PA(1) = 2630.988939
                PA(2) = 49.48275862
                PA(3) = -0.336109304
                PA(4) = 304.8096942
                PA(5) = -1.51258946
                PA(6) = 5.732758621
                PA(7) = -0.038939493
                PA(8) = -0.028448276
                PA(9) = 0.0001932336


            Case 67
                ' Example: TEV = 0 and TCC = 40 give capacity 83927.98 - 28664.33 + 65.56 =
                ' 55329.2 and power 2757.66 + 14917.27 - 2665.12 = 15009.8, both before 0.86.
                COMPRESSORE = "COPELAND D6DH-200X"
                PR(1) = 83927.98368
                PR(2) = 3400.650459
                PR(3) = 59.55056103
                PR(4) = -716.608296
                PR(5) = 0.0409724583
                PR(6) = -29.0360167
                PR(7) = -0.508464808
                PR(8) = 0.0016601496
                PR(9) = 0.0000290717
                PA(1) = 2757.659689
                PA(2) = 46.86741814
                PA(3) = -0.479871176
                PA(4) = 372.9318304
                PA(5) = -1.66570048
                PA(6) = 6.338110574
                PA(7) = -0.06489533
                PA(8) = -0.028309179
                PA(9) = 0.0002898551


            Case 68
                ' PA(1), PA(4) and PA(5) are round values. Example: TEV = 0 and TCC = 40 give
                ' power 5430 + 17320 - 3680 = 19070 and capacity 102777.64 - 37570.74 + 394.10 =
                ' 65601.0, both before 0.86.
                COMPRESSORE = "COPELAND D6DJ-300X"
                PR(1) = 102777.643
                PR(2) = 4121.669431
                PR(3) = 71.76039575
                PR(4) = -939.268442
                PR(5) = 0.2463116543
                PR(6) = -37.6672778
                PR(7) = -0.65580678
                PR(8) = 0.0098777826
                PR(9) = 0.001719773
                PA(1) = 5430
                PA(2) = 99.79184248
                PA(3) = -0.712798875
                PA(4) = 433
                PA(5) = -2.3
                PA(6) = 7.957618378
                PA(7) = -0.056840131
                PA(8) = -0.042269105
                PA(9) = 0.0003019222

            Case 69
                ' Here PA(4) is negative and PA(5) positive, so at TEV = 0 power first falls and
                ' then rises with TCC. Example: TCC = 40 gives 37424.01 - 30753.65 + 19237.16 =
                ' 25907.5. Capacity at that point is 131938.81 - 50314.20 + 3701.72 = 85326.3.
                ' Both are before 0.86.
                COMPRESSORE = "COPELAND D8SJ-500X"
                PR(1) = 131938.8143
                PR(2) = 5631.599262
                PR(3) = 97.32757648
                PR(4) = -1257.85512
                PR(5) = 2.313576698
                PR(6) = -53.689553
                PR(7) = -0.927884574
                PR(8) = 0.098751356
                PR(9) = 0.0017066609
                PA(1) = 37424.01015
                PA(2) = 667.5494924
                PA(3) = -5.67030457
                PA(4) = -768.841371
                PA(5) = 12.02322335
                PA(6) = -13.7141815
                PA(7) = 0.1164911168
                PA(8) = 0.2144638325
                PA(9) = -0.001821701


            Case 70
                ' Example: TEV = 0 and TCC = 40 give capacity 153465.65 - 58018.37 - 628.93 =
                ' 94818.4 and power 4360.91 + 30644.20 - 8848.74 = 26156.4, both before 0.86.
                COMPRESSORE = "COPELAND D6CM-600X"
                PR(1) = 153465.6533
                PR(2) = 7636.816341
                PR(3) = 142.4105988
                PR(4) = -1450.45915
                PR(5) = -0.39307836
                PR(6) = -72.1783011
                PR(7) = -1.34597385
                PR(8) = -0.019560515
                PR(9) = -0.000364763
                PA(1) = 4360.905376
                PA(2) = 95.26249607
                PA(3) = -1.08871424
                PA(4) = 766.1049984
                PA(5) = -5.53046212
                PA(6) = 16.73530336
                PA(7) = -0.19126061
                PA(8) = -0.120811066
                PA(9) = 0.0013806979

            Case 71
                ' Example: TEV = 0 and TCC = 40 give capacity 230743.14 - 136244.61 + 29697.68 =
                ' 124196.2 and power 10379.51 + 33053.89 - 6129.20 = 37304.2, both before 0.86.
                COMPRESSORE = "COPELAND D66SJ-600X"
                PR(1) = 230743.1393
                PR(2) = 9710.044499
                PR(3) = 165.8655288
                PR(4) = -3406.11521
                PR(5) = 18.56104846
                PR(6) = -143.334837
                PR(7) = -2.44842426
                PR(8) = 0.7810789393
                PR(9) = 0.0133422737
                PA(1) = 10379.50628
                PA(2) = 205.5201386
                PA(3) = -1.08427891
                PA(4) = 826.3473365
                PA(5) = -3.83074924
                PA(6) = 16.36214812
                PA(7) = -0.086323084
                PA(8) = -0.075851018
                PA(9) = 0.0004001732


            Case 72
                ' Example: TEV = 0 and TCC = 40 give capacity 228957.21 - 88151.86 + 6510.48 =
                ' 147315.8 and power 13443.90 + 33868.29 - 5170.73 = 42141.5, both before 0.86.
                COMPRESSORE = "COPELAND D88SH-800X"
                PR(1) = 228957.2053
                PR(2) = 9649.088362
                PR(3) = 165.4941176
                PR(4) = -2203.79652
                PR(5) = 4.06904822
                PR(6) = -92.8759909
                PR(7) = -1.59294118
                PR(8) = 0.1714844736
                PR(9) = 0.0029411765
                PA(1) = 13443.90244
                PA(2) = 241.8211382
                PA(3) = -3.7203252
                PA(4) = 846.7073171
                PA(5) = -3.23170732
                PA(6) = 15.2300813
                PA(7) = -0.234308943
                PA(8) = -0.058130081
                PA(9) = 0.0008943089

            Case 73
                ' Cases 73 to 82 give round figures at TEV = 0 and TCC = 40. Here capacity is
                ' 33128.63 - 12587.46 - 781.17 = 19760.0 and power is 751.77 + 5389.29 - 781.06 =
                ' 5360.0, both before 0.86. A check at that point shows whether an edit kept the
                ' figures round.
                COMPRESSORE = "COPELAND D2DL-75X"
                PR(1) = 33128.6253369272
                PR(2) = 1330.06289308176
                PR(3) = 22.3539982030554
                PR(4) = -314.686433063788
                PR(5) = -0.488230008984752
                PR(6) = -12.6341719077567
                PR(7) = -0.212339023659782
                PR(8) = -0.019601677148848
                PR(9) = -0.000329439952081489
                PA(1) = 751.76684881603
                PA(2) = 7.01275045537342
                PA(3) = -0.311677798016597
                PA(4) = 134.732240437159
                PA(5) = -0.488160291438981
                PA(6) = 1.2568306010929
                PA(7) = -0.0558591378263513
                PA(8) = -0.00455373406193079
                PA(9) = 0.000202388180530258
            Case 74
                ' Example: TEV = 0 and TCC = 40 give capacity 55107.48 - 24763.21 + 925.73 =
                ' 31270.0 and power 1502.09 + 8050.40 - 942.49 = 8610.0, both before 0.86.
                COMPRESSORE = "COPELAND D3DC-100X"
                PR(1) = 55107.4779390834
                PR(2) = 2164.70585444539
                PR(3) = 34.2671663978246
                PR(4) = -619.080130942215
                PR(5) = 0.578579561628269
                PR(6) = -24.3184125628618
                PR(7) = -0.384959041022242
                PR(8) = 0.0227274883765076
                PR(9) = 0.000359774804693704
                PA(1) = 1502.086659065
                PA(2) = 10.7582668187
                PA(3) = -0.484606613454951
                PA(4) = 201.259977194983
                PA(5) = -0.589053591790191
                PA(6) = 1.441467122767
                PA(7) = -0.06493095147599
                PA(8) = -0.00421892816419606
                PA(9) = 0.000190041809198018
            Case 75
                ' Example: TEV = 0 and TCC = 40 give capacity 67815.00 - 22185.56 - 4069.44 =
                ' 41560.0 and power 2701.08 + 10393.30 - 1174.38 = 11920.0, both before 0.86.
                COMPRESSORE = "COPELAND D3DS-150X"
                PR(1) = 67814.9967790423
                PR(2) = 2605.34034786343
                PR(3) = 39.886908596378
                PR(4) = -554.639038007297
                PR(5) = -2.54339703671894
                PR(6) = -21.3083172285447
                PR(7) = -0.326223367451623
                PR(8) = -0.0977131200343574
                PR(9) = -0.00149595590866796
                PA(1) = 2701.08374384236
                PA(2) = 21.5270935960591
                PA(3) = -0.629447181171329
                PA(4) = 259.832512315272
                PA(5) = -0.733990147783248
                PA(6) = 2.07081280788178
                PA(7) = -0.0605500821018076
                PA(8) = -0.00584975369458126
                PA(9) = 0.000171045429666122
            Case 76
                ' Example: TEV = 0 and TCC = 40 give capacity 77234.29 - 29977.35 - 1846.95 =
                ' 45410.0 and power 3748.90 + 11840.68 - 1869.58 = 13720.0, both before 0.86.
                COMPRESSORE = "COPELAND D4SA-200X"
                PR(1) = 77234.2940946421
                PR(2) = 3095.49472037543
                PR(3) = 51.0246382479475
                PR(4) = -749.43371138052
                PR(5) = -1.15434102463831
                PR(6) = -30.0367618302696
                PR(7) = -0.495111458740717
                PR(8) = -0.0462651544779062
                PR(9) = -0.000762612436449016
                PA(1) = 3748.89992902768
                PA(2) = 37.3432694582443
                PA(3) = -1.21441526693479
                PA(4) = 296.017033356992
                PA(5) = -1.16848828956707
                PA(6) = 2.94866335462502
                PA(7) = -0.0958914912073186
                PA(8) = -0.0116394606103618
                PA(9) = 0.000378519044239413
            Case 77
                ' Example: TEV = 0 and TCC = 40 give capacity 98009.54 - 37860.83 - 1428.71 =
                ' 58720.0 and power 4668.61 + 14772.60 - 1941.21 = 17500.0, both before 0.86.
                COMPRESSORE = "COPELAND D4DH-250X"
                PR(1) = 98009.5377128954
                PR(2) = 3744.34712084347
                PR(3) = 57.4912138415794
                PR(4) = -946.520681265203
                PR(5) = -0.892944038929399
                PR(6) = -36.1607866991077
                PR(7) = -0.555217626385513
                PR(8) = -0.0341139497161379
                PR(9) = -0.000523790213571216
                PA(1) = 4668.60787576263
                PA(2) = 50.243113329636
                PA(3) = -1.03746841683615
                PA(4) = 369.315030504715
                PA(5) = -1.21325568496948
                PA(6) = 3.9745331854317
                PA(7) = -0.0820700067788261
                PA(8) = -0.0130569421334811
                PA(9) = 0.000269612374437664
            Case 78
                ' Example: TEV = 0 and TCC = 40 give capacity 116135.31 - 48008.27 - 1987.04 =
                ' 66140.0 and power 6757.30 + 18372.92 - 3470.23 = 21660.0, both before 0.86.
                COMPRESSORE = "COPELAND D6SA-300X"
                PR(1) = 116135.311158798
                PR(2) = 4705.81545064377
                PR(3) = 74.1380543633769
                PR(4) = -1200.20681330471
                PR(5) = -1.24189914163089
                PR(6) = -48.6325107296134
                PR(7) = -0.766183834048644
                PR(8) = -0.0503218884120166
                PR(9) = -0.000792799237005244
                PA(1) = 6757.30307076102
                PA(2) = 88.3919299807152
                PA(3) = -1.38654007812883
                PA(4) = 459.323097463285
                PA(5) = -2.16889185580775
                PA(6) = 6.00838154576474
                PA(7) = -0.0942491222865035
                PA(8) = -0.0283711615487318
                PA(9) = 0.00044503782821539
            Case 79
                ' Example: TEV = 0 and TCC = 40 give capacity 142877.62 - 56859.73 - 3907.89 =
                ' 82110.0 and power 9084.69 + 23694.10 - 4668.79 = 28110.0, both before 0.86.
                COMPRESSORE = "COPELAND D6SH-350X"
                PR(1) = 142877.617090319
                PR(2) = 5724.84910762573
                PR(3) = 90.8706207559648
                PR(4) = -1421.49329367224
                PR(5) = -2.44242833964308
                PR(6) = -56.9566792861001
                PR(7) = -0.904074274382549
                PR(8) = -0.0978637101135761
                PR(9) = -0.00155339222402503
                PA(1) = 9084.68512110724
                PA(2) = 93.7231833910026
                PA(3) = -2.87274125336409
                PA(4) = 592.352595155713
                PA(5) = -2.9179930795848
                PA(6) = 6.11107266435986
                PA(7) = -0.18731257208766
                PA(8) = -0.0301038062283738
                PA(9) = 0.000922722029988477

            Case 80
                ' Example: TEV = 0 and TCC = 40 give capacity 174999.72 - 77568.40 - 1421.32 =
                ' 96010.0 and power 9501.66 + 28360.30 - 5401.96 = 32460.0, both before 0.86.
                COMPRESSORE = "COPELAND D6SJ-400X"
                PR(1) = 174999.722427831
                PR(2) = 6999.25980754996
                PR(3) = 111.388683279874
                PR(4) = -1939.21012213175
                PR(5) = -0.888323464100648
                PR(6) = -77.5603256846778
                PR(7) = -1.23432231269017
                PR(8) = -0.0355292376017757
                PR(9) = -0.000565424788222698
                PA(1) = 9501.66419019316
                PA(2) = 121.966319960376
                PA(3) = -1.95146111936604
                PA(4) = 709.007429420508
                PA(5) = -3.37622585438337
                PA(6) = 9.10104011887075
                PA(7) = -0.145616641901934
                PA(8) = -0.0433382862803369
                PA(9) = 0.000693412580485399

            Case 81
                ' Example: TEV = 0 and TCC = 40 give capacity 196290.14 - 74996.22 - 5753.91 =
                ' 115540.0 and power 14416.51 + 30200.52 - 5547.03 = 39070.0, both before 0.86.
                COMPRESSORE = "COPELAND D8SH-500X"
                PR(1) = 196290.13525976
                PR(2) = 7882.86504764832
                PR(3) = 124.585510810533
                PR(4) = -1874.90554872426
                PR(5) = -3.59619581924384
                PR(6) = -75.2948047955732
                PR(7) = -1.19000409878061
                PR(8) = -0.144420534890872
                PR(9) = -0.00228250845373505
                PA(1) = 14416.5122011339
                PA(2) = 192.490756716785
                PA(3) = -2.66494125379983
                PA(4) = 755.01306384028
                PA(5) = -3.46689672171559
                PA(6) = 10.0810122422151
                PA(7) = -0.139566729657921
                PA(8) = -0.0462903623367022
                PA(9) = 0.000640867636184334

            Case 82
                ' This is the highest value COMP1 loads; anything above 82 leaves the previous
                ' data in place. Example: TEV = 0 and TCC = 40 give capacity 240874.02 - 94358.08
                ' - 6105.94 = 140410.0 and power 15051.42 + 36852.35 - 7173.77 = 44730.0, both
                ' before 0.86.
                COMPRESSORE = "COPELAND D8SJ-600X"
                PR(1) = 240874.016181025
                PR(2) = 9721.19335060994
                PR(3) = 152.489307460548
                PR(4) = -2358.95189937424
                PR(5) = -3.81621262878454
                PR(6) = -95.2025788508941
                PR(7) = -1.49337378589638
                PR(8) = -0.154014706192192
                PR(9) = -0.00241591695987752
                PA(1) = 15051.4184091399
                PA(2) = 195.727886757202
                PA(3) = -3.17800771239009
                PA(4) = 921.308794998923
                PA(5) = -4.48360638068549
                PA(6) = 11.9806531580082
                PA(7) = -0.19452827477186
                PA(8) = -0.05830459150679
                PA(9) = 0.000946683911762582

        End Select
    End Sub

End Module
