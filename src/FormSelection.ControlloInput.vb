' Validates the selection form's operating inputs against range limits: air flow, dryer inlet
' temperature, working pressure, dew point, intake pressure and temperature, relative humidity,
' and then either ambient temperature or the cooling-water, condensing and fouling conditions.
' Each check reads shared form-level values and unit-selection codes. An out-of-range value sets
' the shared DatiCoerenti flag to False, tints the matching text box pink and makes Label1 plus a
' field-specific label visible. Every check runs in turn, so one call can flag several fields, and
' the returned Boolean mirrors DatiCoerenti.
Imports System
Imports Microsoft.Office.Interop
Partial Public Class FormSelection
    Inherits Form


#Region "CONTROLLO INPUT"
    ''' <summary>
    ''' Limits arrive as Object with defaults in °C and barg. Each value is compared directly with
    ''' its limit, so values are expected in those same units. Only the message text converts the
    ''' limit into the unit chosen by the matching selector code. Returns the final state of
    ''' DatiCoerenti, which callers can also read afterwards.
    ''' </summary>
    Public Function ControlloInput(Optional ByVal TINGC_Max As Object = 65, Optional ByVal TINGC_min As Object = 30, Optional ByVal PRSC_Max As Object = 50, Optional ByVal PRSC_min As Object = 2, Optional ByVal DWPC_Max As Object = 10, Optional ByVal DWPC_min As Object = 3, Optional ByVal PASPC_Max As Object = 16.3155, Optional ByVal PASPC_min As Object = -0.2, Optional ByVal TASPC_Max As Object = 90, Optional ByVal TASPC_min As Object = 0, Optional ByVal TAMB_Max As Object = 50, Optional ByVal TAMB_min As Object = 15, Optional ByVal TAC_Max As Object = 48, Optional ByVal TAC_min As Object = 10, Optional ByVal TCC_Max As Object = 58, Optional ByVal TCC_min As Object = 40, Optional ByVal Delta_TCC_TAC As Object = 10) As Boolean
        ' Holds the limit text, already in the display unit, that is inserted between the two
        ' MsgError parts of each message.
        Dim Mess1 As String
        Dim backcolor As Color

        'Se è disabilitato il controllo dei limiti
        If UCase(RIFERIMENTO) = "DISABILITA LIMITI" Then
            DatiCoerenti = True
            Return True
        ElseIf UCase(RIFERIMENTO) = "DLPMIN" Then
            ' Overrides whatever PRSC_min the caller passed, so the minimum working pressure check
            ' below uses 0.5 instead of the default 2.
            PRSC_min = 0.5
        End If
        'Inizializzo su TRUE
        DatiCoerenti = True

        ' In automatic mode a flow of zero or anything below 0.1 is rejected, with separate
        ' messages for each case. In manual mode only a negative flow is rejected, so zero passes.
        ' These flow messages are shown in both modes, unlike the later checks. When automatico is
        ' neither 0 nor 1, flow is not checked.
        If automatico = 1 Then
            If flowrc <= 0 Then
                MessageBox.Show(MsgError(0), MsgError(2), MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAirFlow.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label2.Visible = True
                DatiCoerenti = False
            ElseIf flowrc < 0.1 Then
                MessageBox.Show(MsgError(1), MsgError(2), MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAirFlow.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label2.Visible = True
                DatiCoerenti = False
            End If

        ElseIf automatico = 0 Then
            If flowrc < 0 Then
                MessageBox.Show(MsgError(0), MsgError(2), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DatiCoerenti = False
                txtAirFlow.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label2.Visible = True
            End If
        End If

        ' The limit is shown in °C when temperaturain is 0, or in °F when it is 1. For example, 65
        ' becomes 65 × 1.8 + 32 = 149.0 °F.
        If T_Ingr_Dryer > TINGC_Max Then
            If temperaturain = 0 Then
                Mess1 = FormatNumber(TINGC_Max, 1) + "°C "
            End If
            If temperaturain = 1 Then
                Mess1 = FormatNumber(TINGC_Max * 1.8 + 32, 1) + "°F "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(3) + " " + Mess1 + vbCr + MsgError(4) + " " + DITTA, MsgError(5), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtTempAirIngEssic.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label4.Visible = True
        End If
        ' Same pattern as the upper bound, using MsgError(6) in place of MsgError(3) and the lower
        ' limit, 30 °C or 86.0 °F by default.
        If T_Ingr_Dryer < TINGC_min Then
            If temperaturain = 0 Then
                Mess1 = FormatNumber(TINGC_min, 1) + "°C. "
            End If
            If temperaturain = 1 Then
                Mess1 = FormatNumber(TINGC_min * 1.8 + 32, 1) + "°F. "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(6) + " " + Mess1 + vbCr + MsgError(4) + " " + DITTA, MsgError(5), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtTempAirIngEssic.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label4.Visible = True
        End If

        ' The maximum working pressure depends on brand, refrigerant flags and model index. For
        ' these three brands, R134 = 1 gives 16 barg, lowered to 14 when optSPL is checked and
        ' indice is 80 or 100. R407 = 1 gives 12 barg when indice is 220 or more, otherwise 14,
        ' and because it runs second it wins if both flags are set. With neither flag set, the
        ' caller's PRSC_Max (default 50) stays.
        Select Case BRAND
            Case "CHAMPION", "TALSANOR_AUS", "DH_AUS"

                If R134 = 1 Then
                    PRSC_Max = 16
                    If optSPL.Checked = True And (indice = 80 Or indice = 100) Then
                        PRSC_Max = 14
                    End If
                End If

                If R407 = 1 Then
                    ' Val parses indice numerically before comparing, so a textual index such as
                    ' "250" still counts as 220 or more.
                    If Val(indice) >= 220 Then
                        PRSC_Max = 12
                    Else
                        PRSC_Max = 14
                    End If
                End If


                ' The limit is converted for display by unit code: 0 barg as is, 1 ate by ×
                ' 1.01972, 2 kPag by × 100, 3 psig by × 1.01972 × 14.2233, 4 mmHg by × 1.01972 ×
                ' 735.561. For example, 16 barg shows as 232.1 psig.
                If PRSC > PRSC_Max Then
                    If preseserc = 0 Then
                        Mess1 = FormatNumber(PRSC_Max, 1) + " barg. "
                    End If
                    If preseserc = 1 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972, 1) + " ate. "
                    End If
                    If preseserc = 2 Then
                        Mess1 = FormatNumber(PRSC_Max * 100, 0) + " kPag. "
                    End If
                    If preseserc = 3 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972 * 14.2233, 1) + " psig. "
                    End If
                    If preseserc = 4 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972 * 735.561, 0) + " mmHg. "
                    End If
                    If automatico = 0 Then
                        MessageBox.Show(MsgError(7) + " " + Mess1 + vbCr + MsgError(8) + " " + DITTA, MsgError(9), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    DatiCoerenti = False
                    txtAirWorkPressure.BackColor = Color.FromArgb(255, 221, 221)
                    Label1.Visible = True
                    Label3.Visible = True
                End If

            ' Other brands ignore the refrigerant flags. Only the optSPL rule for indice 80 or 100
            ' can lower the limit, to 14. Otherwise the caller's PRSC_Max applies.
            Case Else

                If optSPL.Checked = True And (indice = 80 Or indice = 100) Then
                    PRSC_Max = 14
                End If

                If PRSC > PRSC_Max Then
                    If preseserc = 0 Then
                        Mess1 = FormatNumber(PRSC_Max, 1) + " barg. "
                    End If
                    If preseserc = 1 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972, 1) + " ate. "
                    End If
                    If preseserc = 2 Then
                        Mess1 = FormatNumber(PRSC_Max * 100, 0) + " kPag. "
                    End If
                    If preseserc = 3 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972 * 14.2233, 1) + " psig. "
                    End If
                    If preseserc = 4 Then
                        Mess1 = FormatNumber(PRSC_Max * 1.01972 * 735.561, 0) + " mmHg. "
                    End If
                    If automatico = 0 Then
                        MessageBox.Show(MsgError(7) + " " + Mess1 + vbCr + MsgError(8) + " " + DITTA, MsgError(9), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    DatiCoerenti = False
                    txtAirWorkPressure.BackColor = Color.FromArgb(255, 221, 221)
                    Label1.Visible = True
                    Label3.Visible = True
                End If

        End Select


        ' Uses the same unit conversions as the maximum check but with more decimal places, so
        ' small minimums stay readable. For example, the 0.5 set by DLPMIN shows as 0.50 barg or
        ' 7.25 psig.
        If PRSC < PRSC_min Then
            If preseserc = 0 Then
                Mess1 = FormatNumber(PRSC_min, 2) + " barg. "
            End If
            If preseserc = 1 Then
                Mess1 = FormatNumber(PRSC_min * 1.01972, 3) + " ate. "
            End If
            If preseserc = 2 Then
                Mess1 = FormatNumber(PRSC_min * 100, 1) + " kPag. "
            End If
            If preseserc = 3 Then
                Mess1 = FormatNumber(PRSC_min * 1.01972 * 14.2233, 2) + " psig. "
            End If
            If preseserc = 4 Then
                Mess1 = FormatNumber(PRSC_min * 1.01972 * 735.561, 0) + " mmHg. "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(10) + " " + Mess1 + vbCr + MsgError(8) + " " + DITTA, MsgError(9), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtAirWorkPressure.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label3.Visible = True
        End If

        ' Dew point limits are shown in °C or °F according to puntorugiada. With the defaults, the
        ' limits 10 and 3 °C show as 50.0 and 37.4 °F.
        If DWPC > DWPC_Max Then
            If puntorugiada = 0 Then
                Mess1 = FormatNumber(DWPC_Max, 1) + "°C "
            End If
            If puntorugiada = 1 Then
                Mess1 = FormatNumber(DWPC_Max * 1.8 + 32, 1) + "°F "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(11) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(13), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtDewPoint.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label5.Visible = True
        End If
        If DWPC < DWPC_min Then
            If puntorugiada = 0 Then
                Mess1 = FormatNumber(DWPC_min, 1) + "°C "
            End If
            If puntorugiada = 1 Then
                Mess1 = FormatNumber(DWPC_min * 1.8 + 32, 1) + "°F "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(14) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(13), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtDewPoint.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label5.Visible = True
        End If

        ' For codes 1 to 4 the converted pressure PASPC is compared with PASPC_Max. Codes 0 and 5
        ' express the intake value as an altitude in masl or fasl, so the raw PASP is rejected
        ' when it is negative, and the message quotes 0 in that unit.
        If PASPC > PASPC_Max Or (presaspira = 0 And PASP < 0) Or (presaspira = 5 And PASP < 0) Then
            If presaspira = 0 And PASP < 0 Then
                Mess1 = " 0 masl. "
            End If
            If presaspira = 1 Then
                Mess1 = FormatNumber(PASPC_Max * 1.01972, 1) + " ate. "
            End If
            If presaspira = 2 Then
                Mess1 = FormatNumber(PASPC_Max, 1) + " barg. "
            End If
            If presaspira = 3 Then
                Mess1 = FormatNumber(PASPC_Max * 100, 0) + " kPag. "
            End If
            If presaspira = 4 Then
                Mess1 = FormatNumber(PASPC_Max * 1.01972 * 14.2233, 0) + " psig. "
            End If
            If presaspira = 5 And PASP < 0 Then
                Mess1 = " 0 fasl. "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(15) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(16), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtPressAsp.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label6.Visible = True
        End If

        ' Not applies to the whole comparison presaspira = 0, so the PASPC minimum is tested for
        ' every code except 0. Code 0 instead rejects altitudes above 2000, and code 5 also
        ' rejects values above 6560.
        If (Not presaspira = 0 And PASPC < PASPC_min) Or (presaspira = 0 And PASP > 2000) Or (presaspira = 5 And PASP > 6560) Then
            If presaspira = 0 And PASP > 2000 Then
                Mess1 = " 2000 masl. "
            End If
            If presaspira = 1 Then
                Mess1 = FormatNumber(PASPC_min * 1.01972, 3) + " ate. "
            End If
            If presaspira = 2 Then
                Mess1 = FormatNumber(PASPC_min, 2) + " barg. "
            End If
            If presaspira = 3 Then
                Mess1 = FormatNumber(PASPC_min * 100, 1) + " kPag. "
            End If
            If presaspira = 4 Then
                Mess1 = FormatNumber(PASPC_min * 1.01972 * 14.2233, 2) + " psig. "
            End If
            If presaspira = 5 And PASP > 6560 Then
                Mess1 = " 6560 fasl. "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(17) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(16), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtPressAsp.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label6.Visible = True
        End If

        ' Whatever is passed as TASPC_Max is replaced here by TAMB_Max. With the defaults, intake
        ' temperature is therefore capped at 50 °C, not 90.
        TASPC_Max = TAMB_Max
        If TASPC > TASPC_Max Then
            If tempaspira = 0 Then
                Mess1 = FormatNumber(TASPC_Max, 1) + "°C "
            End If
            If tempaspira = 1 Then
                Mess1 = FormatNumber(TASPC_Max * 1.8 + 32, 1) + "°F "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(18) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(19), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtTempAsp.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label7.Visible = True
        End If
        ' The lower intake-temperature bound still comes from the TASPC_min argument, default 0
        ' °C, shown as 32.0 °F when tempaspira is 1.
        If TASPC < TASPC_min Then
            If tempaspira = 0 Then
                Mess1 = FormatNumber(TASPC_min, 1) + "°C "
            End If
            If tempaspira = 1 Then
                Mess1 = FormatNumber(TASPC_min * 1.8 + 32, 1) + "°F "
            End If
            If automatico = 0 Then
                MessageBox.Show(MsgError(20) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(19), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtTempAsp.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label7.Visible = True
        End If
        ' Relative humidity uses fixed bounds of 0 and 100 percent, independent of any parameter,
        ' so no unit conversion is needed.
        If UR > 100 Then
            Mess1 = "100% "
            If automatico = 0 Then
                MessageBox.Show(MsgError(21) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtUMREL.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label8.Visible = True
        End If
        If UR < 0 Then
            Mess1 = "0% "
            If automatico = 0 Then
                MessageBox.Show(MsgError(23) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            DatiCoerenti = False
            txtUMREL.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label8.Visible = True
        End If

        ' AIR = 1 validates only T_Ambiente against the TAMB limits. AIR = 0 instead validates the
        ' TAC, TCC, temperature-difference and fouling checks below. Any other AIR value skips
        ' both groups. Both groups colour the same txtTempAirAcqRaffCond box and show Label9.
        If AIR = 1 Then
            If T_Ambiente > TAMB_Max Then
                If temp_raffr = 0 Then
                    Mess1 = FormatNumber(TAMB_Max, 1) + "°C "
                End If
                If temp_raffr = 1 Then
                    Mess1 = FormatNumber(TAMB_Max * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(24) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                txtTempAirAcqRaffCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label9.Visible = True
                DatiCoerenti = False
            End If
            If T_Ambiente < TAMB_min Then
                If temp_raffr = 0 Then
                    Mess1 = FormatNumber(TAMB_min, 1) + "°C "
                End If
                If temp_raffr = 1 Then
                    Mess1 = FormatNumber(TAMB_min * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(26) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                txtTempAirAcqRaffCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label9.Visible = True
                DatiCoerenti = False
            End If
        End If

        If AIR = 0 Then
            ' TAC limits of 10 to 48 °C by default are displayed according to temp_raffr, the same
            ' selector used for ambient temperature.
            If TAC > TAC_Max Then
                If temp_raffr = 0 Then
                    Mess1 = FormatNumber(TAC_Max, 1) + "°C "
                End If
                If temp_raffr = 1 Then
                    Mess1 = FormatNumber(TAC_Max * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(27) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(28), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                txtTempAirAcqRaffCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label9.Visible = True
                DatiCoerenti = False
            End If
            If TAC < TAC_min Then
                If temp_raffr = 0 Then
                    Mess1 = FormatNumber(TAC_min, 1) + "°C "
                End If
                If temp_raffr = 1 Then
                    Mess1 = FormatNumber(TAC_min * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(29) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(28), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                txtTempAirAcqRaffCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label9.Visible = True
                DatiCoerenti = False
            End If
            ' The condensing temperature uses its own unit selector, condtemp, and its own text
            ' box and label.
            If TCC > TCC_Max Then
                If condtemp = 0 Then
                    Mess1 = FormatNumber(TCC_Max, 1) + "°C "
                End If
                If condtemp = 1 Then
                    Mess1 = FormatNumber(TCC_Max * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(30) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(31), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                DatiCoerenti = False
                txtTempCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label10.Visible = True
            End If
            If TCC < TCC_min Then
                If condtemp = 0 Then
                    Mess1 = FormatNumber(TCC_min, 1) + "°C "
                End If
                If condtemp = 1 Then
                    Mess1 = FormatNumber(TCC_min * 1.8 + 32, 1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(32) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, MsgError(31), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                DatiCoerenti = False
                txtTempCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label10.Visible = True

            ElseIf TCC - TAC < Delta_TCC_TAC Then
                If condtemp = 0 Then
                    Mess1 = FormatNumber(Delta_TCC_TAC, 1) + "°C "
                End If
                If condtemp = 1 Then
                    ' A temperature difference converts by the factor 1.8 alone, with no +32
                    ' offset, so 10 °C shows as 18 °F. FormatNumber with −1 digits uses the
                    ' regional default number of decimals.
                    Mess1 = FormatNumber(Delta_TCC_TAC * 1.8, -1) + "°F "
                End If
                If automatico = 0 Then
                    MessageBox.Show(MsgError(33) + " " + Mess1 + vbCr + " " + MsgError(12) + " " + DITTA, "DELTA T", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                txtTempCond.BackColor = Color.FromArgb(255, 221, 221)
                Label1.Visible = True
                Label10.Visible = True
                DatiCoerenti = False
            End If
            ' The fouling factor limit is always 0.001 in the stored unit. The three messages only
            ' quote that limit in the unit chosen by fouling. The box and labels are highlighted
            ' only in manual mode, while DatiCoerenti is cleared in both modes.
            If FFC > 0.001 Then
                If automatico = 0 Then
                    If fouling = 0 Then
                        MessageBox.Show(MsgError(34) + " 0.001 m" + CStr(Chr(178)) + "h°C/kcal. " + MsgError(12) + " " + DITTA, MsgError(35), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If fouling = 1 Then
                        MessageBox.Show(MsgError(34) + " 0.0048 ft" + CStr(Chr(178)) + "h°F/BTU.  " + MsgError(12) + " " + DITTA, MsgError(35), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If fouling = 2 Then
                        MessageBox.Show(MsgError(34) + " 0.00086 m" + CStr(Chr(178)) + "°C/Watt.   " + MsgError(12) + " " + DITTA, MsgError(35), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    txtCoeffSporCond.BackColor = Color.FromArgb(255, 221, 221)
                    Label1.Visible = True
                    Label11.Visible = True
                End If
                DatiCoerenti = False
            End If
            ' A negative fouling factor is rejected with a message that quotes no limit. As above,
            ' highlighting happens only when automatico is 0.
            If FFC < 0 Then
                If automatico = 0 Then
                    MessageBox.Show(MsgError(36) + MsgError(12) + " " + DITTA, MsgError(35), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCoeffSporCond.BackColor = Color.FromArgb(255, 221, 221)
                    Label1.Visible = True
                    Label11.Visible = True
                End If
                DatiCoerenti = False
            End If

        End If

        ' The function is declared As Boolean, so 0 and 1 convert to False and True, giving the
        ' same value as DatiCoerenti.
        If DatiCoerenti = False Then
            Return 0
        Else
            Return 1
        End If

    End Function
#End Region

End Class
