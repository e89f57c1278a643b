''' <summary>
''' Looks up a fixed numeric value for an integer code by exact match only, with no interpolation
''' between the listed codes.
''' </summary>
Module FunzLanrotec_Condensatori
    ''' <summary>
    ''' The return type is undeclared, so the result is Object; any code not listed (for example 0,
    ''' 20 or a negative number) falls through the Select and returns Nothing.
    ''' </summary>
    Public Function BetaCond(ByVal CAPCON As Integer)
        Select Case CAPCON
            ' Codes 1 through 19 form one contiguous run, but the values do not rise with the
            ' code: 17 gives 8606.4 while 18 gives 2388.8.
            Case 1
                BetaCond = 150
            Case 2
                BetaCond = 265
            Case 3
                BetaCond = 375.20000000000005
            Case 4
                BetaCond = 484.8
            ' Codes 5 and 6 return the same value, as do 220 and 270, and 900 and 1100.
            Case 5
                BetaCond = 739.2
            Case 6
                BetaCond = 739.2
            Case 7
                BetaCond = 963.2
            Case 8
                BetaCond = 1105.6000000000001
            Case 9
                BetaCond = 1276.8000000000002
            Case 10
                BetaCond = 1910.4
            Case 11
                BetaCond = 2086.4
            Case 12
                BetaCond = 2508.8
            Case 13
                BetaCond = 3820.8
            Case 14
                BetaCond = 4172.8
            Case 15
                BetaCond = 5017.6
            Case 16
                BetaCond = 7582.400000000001
            Case 17
                BetaCond = 8606.4
            Case 18
                BetaCond = 2388.8
            Case 19
                BetaCond = 3324.8
            ' A second, sparse set of codes starts here and reuses some values from the first run:
            ' 40 gives 150 like code 1, and 80 gives 265 like code 2.
            Case 24
                BetaCond = 54
            Case 30
                BetaCond = 80
            Case 40
                BetaCond = 150
            Case 50
                BetaCond = 220
            Case 80
                BetaCond = 265
            Case 110
                BetaCond = 400
            Case 180
                BetaCond = 550
            Case 220
                BetaCond = 730
            Case 270
                BetaCond = 730
            Case 370
                BetaCond = 1000
            Case 450
                BetaCond = 1170
            Case 600
                BetaCond = 1650
            Case 770
                BetaCond = 2000
            Case 900
                BetaCond = 2740
            Case 1100
                BetaCond = 2740
        End Select


    End Function
End Module
