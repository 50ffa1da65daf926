''' <summary>
''' Carries one outbound task row as plain read/write properties whose setters store values
''' unchanged, with no checks or defaults applied. Besides the identifier and name fields, it keeps
''' a nullable PCO_PROCESS_ID and a creation timestamp. It also has two case quantities of different
''' types: CASES is text while TOTAL_CASES is a Nullable(Of Decimal). No member ties CASES to
''' TOTAL_CASES or to OPD_QTY, so keeping them consistent is left to the code that populates the
''' object.
''' </summary>
Public Class VOB_OUTBOUND_TASKS_VO3
    Private _TOB_ID As Long
    Private _TPS_ID As Long
    Private _TPS_OWNER_ID As Long
    Private _TPS_DEPOT_ID As Long
    Private _CST_ID As Long
    Private _CST_NAME As String
    Private _CIT_ID As Long
    Private _CIT_NAME As String
    Private _OBO_ID As Long
    Private _OBO_ORDER As String
    Private _OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' Nullable(Of Long) lets a row have no process id. In that case HasValue is False and reading
    ''' .Value throws InvalidOperationException, so check HasValue or use GetValueOrDefault().
    ''' </summary>
    Private _PCO_PROCESS_ID As Nullable(Of Long)
    ''' <summary>
    ''' Date is a value type, so an unset or Nothing-assigned TOB_CREATED_ON reads as Date's default
    ''' value rather than Nothing. A missing creation time therefore cannot be told apart from that
    ''' default.
    ''' </summary>
    Private _TOB_CREATED_ON As Date
    Private _OPD_QTY As Nullable(Of Decimal)
    ''' <summary>
    ''' _CASES is a String, so it cannot be summed or compared numerically as it stands. A caller
    ''' needing a number must parse it, for example with Decimal.TryParse, and handle Nothing or
    ''' non-numeric text. TOTAL_CASES, by contrast, already holds a Decimal.
    ''' </summary>
    Private _CASES As String
    Private _TOTAL_CASES As Nullable(Of Decimal)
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
    Public Property PCO_PROCESS_ID() As Nullable(Of Long)
        Get
            Return _PCO_PROCESS_ID
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _PCO_PROCESS_ID = Value
        End Set
    End Property
    Public Property TOB_CREATED_ON() As Date
        Get
            Return _TOB_CREATED_ON
        End Get
        Set(ByVal Value As Date)
            _TOB_CREATED_ON = Value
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
    Public Property CASES() As String
        Get
            Return _CASES
        End Get
        Set(ByVal Value As String)
            _CASES = Value
        End Set
    End Property
    Public Property TOTAL_CASES() As Nullable(Of Decimal)
        Get
            Return _TOTAL_CASES
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _TOTAL_CASES = Value
        End Set
    End Property
End Class
