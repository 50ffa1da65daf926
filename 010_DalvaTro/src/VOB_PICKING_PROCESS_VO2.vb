''' <summary>
''' Holds one picking-process row as read/write properties that return and store their backing
''' fields unchanged. It pairs an order's identifiers, order date and description with customer and
''' store text fields and a city name. It also carries two nullable totals, PCL_QTY and PCL_WEIGHT.
''' There is no logic, so the format of the text fields and any link between quantity and weight are
''' up to the code that fills and reads the object.
''' </summary>
Public Class VOB_PICKING_PROCESS_VO2
    Private _POL_PROCESS_ID As Long
    Private _OBO_ID As Long
    Private _OBO_ORDER As String
    Private _OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' _OBO_ORDER_DATE is a non-nullable Date, so a missing order date shows up as Date's default
    ''' value, never as Nothing.
    ''' </summary>
    Private _OBO_ORDER_DATE As Date
    Private _OBT_DESCRIPTION As String
    ''' <summary>
    ''' _CST_UID is kept as a String rather than a numeric or Guid type, so no format is checked
    ''' when it is set.
    ''' </summary>
    Private _CST_UID As String
    Private _CST_CODE As String
    Private _CST_NAME As String
    Private _STR_CODE As String
    Private _STR_NAME As String
    ''' <summary>
    ''' _STR_ADDRESS, like every String field in this class, is Nothing until assigned, and its
    ''' setter accepts any text without trimming or checking.
    ''' </summary>
    Private _STR_ADDRESS As String
    Private _CIT_NAME As String
    ''' <summary>
    ''' _PCL_QTY and _PCL_WEIGHT are independent Nullable(Of Decimal) values, so a row can carry one
    ''' without the other. Summing across rows that contain Nothing gives Nothing unless
    ''' GetValueOrDefault() turns the gaps into 0: 3 + Nothing is Nothing, but 3 + 0 is 3.
    ''' </summary>
    Private _PCL_QTY As Nullable(Of Decimal)
    Private _PCL_WEIGHT As Nullable(Of Decimal)
    Public Property POL_PROCESS_ID() As Long
        Get
            Return _POL_PROCESS_ID
        End Get
        Set(ByVal Value As Long)
            _POL_PROCESS_ID = Value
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
    Public Property OBO_ORDER_DATE() As Date
        Get
            Return _OBO_ORDER_DATE
        End Get
        Set(ByVal Value As Date)
            _OBO_ORDER_DATE = Value
        End Set
    End Property
    Public Property OBT_DESCRIPTION() As String
        Get
            Return _OBT_DESCRIPTION
        End Get
        Set(ByVal Value As String)
            _OBT_DESCRIPTION = Value
        End Set
    End Property
    Public Property CST_UID() As String
        Get
            Return _CST_UID
        End Get
        Set(ByVal Value As String)
            _CST_UID = Value
        End Set
    End Property
    Public Property CST_CODE() As String
        Get
            Return _CST_CODE
        End Get
        Set(ByVal Value As String)
            _CST_CODE = Value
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
    Public Property STR_CODE() As String
        Get
            Return _STR_CODE
        End Get
        Set(ByVal Value As String)
            _STR_CODE = Value
        End Set
    End Property
    Public Property STR_NAME() As String
        Get
            Return _STR_NAME
        End Get
        Set(ByVal Value As String)
            _STR_NAME = Value
        End Set
    End Property
    Public Property STR_ADDRESS() As String
        Get
            Return _STR_ADDRESS
        End Get
        Set(ByVal Value As String)
            _STR_ADDRESS = Value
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

    Public Property PCL_QTY() As Nullable(Of Decimal)
        Get
            Return _PCL_QTY
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _PCL_QTY = Value
        End Set
    End Property

    Public Property PCL_WEIGHT() As Nullable(Of Decimal)
        Get
            Return _PCL_WEIGHT
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _PCL_WEIGHT = Value
        End Set
    End Property
End Class
