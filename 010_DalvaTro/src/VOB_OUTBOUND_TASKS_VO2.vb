''' <summary>
''' Holds one outbound task row as plain read/write properties. Each Get returns its backing field
''' and each Set stores the value unchanged, with no validation, defaulting or change notification.
''' The identifier properties are non-nullable Long, so an unset one reads as 0. CASES and OPD_QTY
''' are Nullable(Of Decimal), so they can carry a missing value that is distinct from zero. The
''' class has no methods, so any rule linking its fields is kept only by the code that fills and
''' reads it.
''' </summary>
Public Class VOB_OUTBOUND_TASKS_VO2
    Private _TOB_ID As Long
    Private _TPS_ID As Long
    Private _TPS_OWNER_ID As Long
    Private _TPS_DEPOT_ID As Long
    Private _CST_ID As Long
    ''' <summary>
    ''' _CST_NAME, like the other String fields here, is Nothing until a value is assigned, so
    ''' callers that invoke string methods on it must check for Nothing first.
    ''' </summary>
    Private _CST_NAME As String
    Private _CIT_ID As Long
    Private _CIT_NAME As String
    Private _OBO_ID As Long
    Private _OBO_ORDER As String
    Private _OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' _CASES and _OPD_QTY are Nullable(Of Decimal), and VB lifted arithmetic carries a missing
    ''' value through. With CASES Nothing and OPD_QTY 5, CASES + OPD_QTY is Nothing, not 5, so use
    ''' GetValueOrDefault() where 0 should stand in for a gap.
    ''' </summary>
    Private _CASES As Nullable(Of Decimal)
    Private _OPD_QTY As Nullable(Of Decimal)
    Public Property TOB_ID() As Long
        Get
            Return _TOB_ID
        End Get
        Set(ByVal Value As Long)
            _TOB_ID = Value
        End Set
    End Property
    Public Property TPS_ID() As Long
        Get
            Return _TPS_ID
        End Get
        Set(ByVal Value As Long)
            _TPS_ID = Value
        End Set
    End Property
    Public Property TPS_OWNER_ID() As Long
        Get
            Return _TPS_OWNER_ID
        End Get
        Set(ByVal Value As Long)
            _TPS_OWNER_ID = Value
        End Set
    End Property
    Public Property TPS_DEPOT_ID() As Long
        Get
            Return _TPS_DEPOT_ID
        End Get
        Set(ByVal Value As Long)
            _TPS_DEPOT_ID = Value
        End Set
    End Property
    Public Property CST_ID() As Long
        Get
            Return _CST_ID
        End Get
        Set(ByVal Value As Long)
            _CST_ID = Value
        End Set
    End Property
    Public Property CST_NAME() As String
        Get
            Return _CST_NAME
        End Get
        Set(ByVal Value As String)
            _CST_NAME = Value
        End Set
    End Property
    Public Property CIT_ID() As Long
        Get
            Return _CIT_ID
        End Get
        Set(ByVal Value As Long)
            _CIT_ID = Value
        End Set
    End Property
    Public Property CIT_NAME() As String
        Get
            Return _CIT_NAME
        End Get
        Set(ByVal Value As String)
            _CIT_NAME = Value
        End Set
    End Property
    Public Property OBO_ID() As Long
        Get
            Return _OBO_ID
        End Get
        Set(ByVal Value As Long)
            _OBO_ID = Value
        End Set
    End Property
    Public Property OBO_ORDER() As String
        Get
            Return _OBO_ORDER
        End Get
        Set(ByVal Value As String)
            _OBO_ORDER = Value
        End Set
    End Property
    Public Property OBO_PURCHASE_ORDER() As String
        Get
            Return _OBO_PURCHASE_ORDER
        End Get
        Set(ByVal Value As String)
            _OBO_PURCHASE_ORDER = Value
        End Set
    End Property
    Public Property CASES() As Nullable(Of Decimal)
        Get
            Return _CASES
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _CASES = Value
        End Set
    End Property
    Public Property OPD_QTY() As Nullable(Of Decimal)
        Get
            Return _OPD_QTY
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _OPD_QTY = Value
        End Set
    End Property
End Class
