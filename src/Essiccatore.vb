''' <summary>
''' Holds the inputs and results of one dryer selection as plain state with no behavior. Every value
''' is a Public field, and most also have a Public property whose getter and setter read and write
''' that same field without any check. Callers can use either path interchangeably: a value set
''' through the field is seen through the property, and the reverse. Nothing in the class derives
''' one value from another, so each is stored exactly as given, including zero, negative or NaN
''' doubles and Nothing strings.
''' </summary>
Public Class Essiccatore
    'Questa classe identifica la tipologia di essiccatore

    Public _Modello As String
    ''' <summary>
    ''' The fields are Public rather than Private, so the matching properties add no encapsulation;
    ''' validation added to a setter would not affect code that writes the field directly.
    ''' </summary>
    Public _FlowRichiesto As Double
    Public _Dp_reale As Double
    ''' <summary>
    ''' FlowRichiesto and FlowCalcolato are separate stored numbers; this class never compares them
    ''' or fills one from the other, and _ScartoPortata is kept apart from both as well.
    ''' </summary>
    Public _FlowCalcolato As Double

    'Dati Essiccatore
    Public _PRS As Double
    Public _TING As Double
    Public _T_Ingr_Evap_m As Double
    Public _DWP As Double
    Public _T_Uscita_Dryer_m As Double
    Public _dp_m As Double
    ''' <summary>
    ''' _TypeRaff, _Refrigerante, _GammaDryer and _Alimentazione are free strings with no set of
    ''' allowed values enforced here, and each stays Nothing until assigned.
    ''' </summary>
    Public _TypeRaff As String
    Public _TempFluidRaffrCond As Double
    Public _Pass As Double
    Public _ReqCondCapacity As Double
    Public _UASP As Double
    Public _UID As Double
    Public _UUE As Double
    Public _UmRelOut As Double
    Public _TOTCOND As Double
    Public _WaterFlow As Double
    Public _WaterPressureDrop As Double
    Public _TempCond As Double
    Public _PASP As Double
    Public _T_Asp_Compr_Aria As Double
    Public _CoeffSporc As Double
    Public _UMREL As Double
    Public _QAA As Double
    Public _QEV As Double
    Public _TUSAC_m As Double
    Public _indice As Integer
    Public _GammaDryer As String
    Public _Refrigerante As String
    Public _Alimentazione As String
    ''' <summary>
    ''' _energySavingVar is the only field with an explicit initializer and has no wrapping
    ''' property, so it can be reached only as a field; every new instance starts with it False.
    ''' </summary>
    Public _energySavingVar As Boolean = False
    Public _ScartoPortata As Double
    ''' <summary>
    ''' ListPosition is an auto-implemented property with its own hidden backing field, so it is
    ''' independent of _indice and Indice; setting one does not change the other.
    ''' </summary>
    Public Property ListPosition As Integer

    ''' <summary>
    ''' The empty constructor leaves every Double and Integer at 0, every String at Nothing and
    ''' _energySavingVar at False, so a fresh instance cannot be told apart from one whose values
    ''' were explicitly set to those defaults.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Modello returns Nothing on a fresh instance until a value is assigned.
    ''' </summary>
    Public Property Modello() As String
        Get
            Return Me._Modello
        End Get
        Set(ByVal value As String)
            Me._Modello = value
        End Set
    End Property

    Public Property FlowRichiesto() As Double
        Get
            Return Me._FlowRichiesto
        End Get
        Set(ByVal value As Double)
            Me._FlowRichiesto = value
        End Set
    End Property

    Public Property Dp_reale() As Double
        Get
            Return Me._Dp_reale
        End Get
        Set(ByVal value As Double)
            Me._Dp_reale = value
        End Set
    End Property

    Public Property FlowCalcolato() As Double
        Get
            Return Me._FlowCalcolato
        End Get
        Set(ByVal value As Double)
            Me._FlowCalcolato = value
        End Set
    End Property

    Public Property PRS() As Double
        Get
            Return Me._PRS
        End Get
        Set(ByVal value As Double)
            Me._PRS = value
        End Set
    End Property

    Public Property TING() As Double
        Get
            Return Me._TING
        End Get
        Set(ByVal value As Double)
            Me._TING = value
        End Set
    End Property

    Public Property T_Ingr_Evap_m() As Double
        Get
            Return Me._T_Ingr_Evap_m
        End Get
        Set(ByVal value As Double)
            Me._T_Ingr_Evap_m = value
        End Set
    End Property

    Public Property DWP() As Double
        Get
            Return Me._DWP
        End Get
        Set(ByVal value As Double)
            Me._DWP = value
        End Set
    End Property

    Public Property T_Uscita_Dryer_m() As Double
        Get
            Return Me._T_Uscita_Dryer_m
        End Get
        Set(ByVal value As Double)
            Me._T_Uscita_Dryer_m = value
        End Set
    End Property

    Public Property dp_m() As Double
        Get
            Return Me._dp_m
        End Get
        Set(ByVal value As Double)
            Me._dp_m = value
        End Set
    End Property

    Public Property TypeRaff() As String
        Get
            Return Me._TypeRaff
        End Get
        Set(ByVal value As String)
            Me._TypeRaff = value
        End Set
    End Property

    Public Property TempFluidRaffrCond() As Double
        Get
            Return Me._TempFluidRaffrCond
        End Get
        Set(ByVal value As Double)
            Me._TempFluidRaffrCond = value
        End Set
    End Property

    Public Property Pass() As Double
        Get
            Return Me._Pass
        End Get
        Set(ByVal value As Double)
            Me._Pass = value
        End Set
    End Property

    Public Property ReqCondCapacity() As Double
        Get
            Return Me._ReqCondCapacity
        End Get
        Set(ByVal value As Double)
            Me._ReqCondCapacity = value
        End Set
    End Property

    Public Property UASP() As Double
        Get
            Return Me._UASP
        End Get
        Set(ByVal value As Double)
            Me._UASP = value
        End Set
    End Property

    Public Property UID() As Double
        Get
            Return Me._UID
        End Get
        Set(ByVal value As Double)
            Me._UID = value
        End Set
    End Property

    Public Property UUE() As Double
        Get
            Return Me._UUE
        End Get
        Set(ByVal value As Double)
            Me._UUE = value
        End Set
    End Property

    Public Property UmRelOut() As Double
        Get
            Return Me._UmRelOut
        End Get
        Set(ByVal value As Double)
            Me._UmRelOut = value
        End Set
    End Property

    Public Property TOTCOND() As Double
        Get
            Return Me._TOTCOND
        End Get
        Set(ByVal value As Double)
            Me._TOTCOND = value
        End Set
    End Property

    Public Property WaterFlow() As Double
        Get
            Return Me._WaterFlow
        End Get
        Set(ByVal value As Double)
            Me._WaterFlow = value
        End Set
    End Property

    Public Property WaterPressureDrop() As Double
        Get
            Return Me._WaterPressureDrop
        End Get
        Set(ByVal value As Double)
            Me._WaterPressureDrop = value
        End Set
    End Property

    Public Property TempCond() As Double
        Get
            Return Me._TempCond
        End Get
        Set(ByVal value As Double)
            Me._TempCond = value
        End Set
    End Property

    Public Property PASP() As Double
        Get
            Return Me._PASP
        End Get
        Set(ByVal value As Double)
            Me._PASP = value
        End Set
    End Property

    Public Property T_Asp_Compr_Aria() As Double
        Get
            Return Me._T_Asp_Compr_Aria
        End Get
        Set(ByVal value As Double)
            Me._T_Asp_Compr_Aria = value
        End Set
    End Property

    Public Property CoeffSporc() As Double
        Get
            Return Me._CoeffSporc
        End Get
        Set(ByVal value As Double)
            Me._CoeffSporc = value
        End Set
    End Property

    ''' <summary>
    ''' The class implements no change-notification interface, so setting any of these properties
    ''' raises no event, and a display bound to them is not refreshed automatically.
    ''' </summary>
    Public Property ScartoPortata() As Double
        Get
            Return Me._ScartoPortata
        End Get
        Set(ByVal value As Double)
            Me._ScartoPortata = value
        End Set
    End Property

    Public Property UMREL() As Double
        Get
            Return Me._UMREL
        End Get
        Set(ByVal value As Double)
            Me._UMREL = value
        End Set
    End Property

    Public Property QAA() As Double
        Get
            Return Me._QAA
        End Get
        Set(ByVal value As Double)
            Me._QAA = value
        End Set
    End Property

    Public Property QEV() As Double
        Get
            Return Me._QEV
        End Get
        Set(ByVal value As Double)
            Me._QEV = value
        End Set
    End Property

    Public Property TUSAC_m() As Double
        Get
            Return Me._TUSAC_m
        End Get
        Set(ByVal value As Double)
            Me._TUSAC_m = value
        End Set
    End Property

    ''' <summary>
    ''' Indice wraps the field _indice, and the difference in case does not matter because Visual
    ''' Basic identifiers are case-insensitive; _indice is the only Integer field.
    ''' </summary>
    Public Property Indice() As Integer
        Get
            Return Me._indice
        End Get
        Set(ByVal value As Integer)
            Me._indice = value
        End Set
    End Property

    ''' <summary>
    ''' Refrigerante, Alimentazione and GammaDryer store strings exactly as given, with no trimming
    ''' or case folding, so any comparison sees the caller's spelling.
    ''' </summary>
    Public Property Refrigerante() As String
        Get
            Return Me._Refrigerante
        End Get
        Set(ByVal value As String)
            Me._Refrigerante = value
        End Set
    End Property


    Public Property Alimentazione() As String
        Get
            Return Me._Alimentazione
        End Get
        Set(ByVal value As String)
            Me._Alimentazione = value
        End Set
    End Property

    Public Property GammaDryer() As String
        Get
            Return Me._GammaDryer
        End Get
        Set(ByVal value As String)
            Me._GammaDryer = value
        End Set
    End Property

End Class
