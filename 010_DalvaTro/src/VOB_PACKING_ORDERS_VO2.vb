''' <summary>
''' Represents one packing-order row as read/write properties backed by private fields, with each
''' setter storing its value unchanged. A row links its own ids to OBO_ID and TSK_ID and to optional
''' TPK_ID and TPL_ID references. It also carries source and destination LPN strings and a set of
''' nullable quantities plus PROGRESS. No member computes or checks anything, so any relation among
''' QTY_REMAINING, TPL_QTY_SELECTED, TPL_QTY and PROGRESS holds only if the filling code keeps it.
''' </summary>
Public Class VOB_PACKING_ORDERS_VO2
    ''' <summary>
    ''' _ROWNUMBER is a non-nullable Decimal, so it reads as 0 until set, and a row that was never
    ''' numbered looks the same as one numbered 0.
    ''' </summary>
    Private _ROWNUMBER As Decimal
    Private _PRO_OWNER_ID As Long
    Private _PRO_DEPOT_ID As Long
    Private _PRO_ID As Long
    ''' <summary>
    ''' _PRO_ROOT_ID is Nullable(Of Long), unlike the plain Long _PRO_ID, so a row may have no root.
    ''' Test it with HasValue rather than comparing with 0.
    ''' </summary>
    Private _PRO_ROOT_ID As Nullable(Of Long)
    Private _OBO_ID As Long
    Private _TSK_ID As Long
    ''' <summary>
    ''' _TPK_ID and _TPL_ID may be absent, whereas _TSK_ID, as a plain Long, always holds some
    ''' value, 0 if never assigned.
    ''' </summary>
    Private _TPK_ID As Nullable(Of Long)
    Private _TPL_ID As Nullable(Of Long)
    Private _LPN_SRC As String
    Private _LPN_DST As String
    Private _MAI_SKU As String
    Private _OBO_ORDER As String
    Private _OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' The quantity fields are Nullable(Of Decimal), and a VB comparison on them yields Nothing
    ''' when either side is missing. If treats that result as False, so If QTY_REMAINING &gt; 0
    ''' skips a row whose QTY_REMAINING is Nothing just as it skips one at 0.
    ''' </summary>
    Private _TPL_COUNTER As Nullable(Of Decimal)
    Private _QTY_REMAINING As Nullable(Of Decimal)
    Private _TPL_QTY_SELECTED As Nullable(Of Decimal)
    Private _TPL_QTY As Nullable(Of Decimal)
    ''' <summary>
    ''' _PROGRESS has no range enforced by its setter, so any Decimal, negative or large, is stored
    ''' as given, and Nothing means the row carries no progress value.
    ''' </summary>
    Private _PROGRESS As Nullable(Of Decimal)

    Public Property ROWNUMBER() As Decimal
        Get
            Return _ROWNUMBER
        End Get
        Set(ByVal Value As Decimal)
            _ROWNUMBER = Value
        End Set
    End Property
    Public Property PRO_OWNER_ID() As Long
        Get
            Return _PRO_OWNER_ID
        End Get
        Set(ByVal Value As Long)
            _PRO_OWNER_ID = Value
        End Set
    End Property
    Public Property PRO_DEPOT_ID() As Long
        Get
            Return _PRO_DEPOT_ID
        End Get
        Set(ByVal Value As Long)
            _PRO_DEPOT_ID = Value
        End Set
    End Property
    Public Property PRO_ID() As Long
        Get
            Return _PRO_ID
        End Get
        Set(ByVal Value As Long)
            _PRO_ID = Value
        End Set
    End Property
    Public Property PRO_ROOT_ID() As Nullable(Of Long)
        Get
            Return _PRO_ROOT_ID
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _PRO_ROOT_ID = Value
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
    Public Property TSK_ID() As Long
        Get
            Return _TSK_ID
        End Get
        Set(ByVal Value As Long)
            _TSK_ID = Value
        End Set
    End Property
    Public Property TPK_ID() As Nullable(Of Long)
        Get
            Return _TPK_ID
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _TPK_ID = Value
        End Set
    End Property
    Public Property TPL_ID() As Nullable(Of Long)
        Get
            Return _TPL_ID
        End Get
        Set(ByVal Value As Nullable(Of Long))
            _TPL_ID = Value
        End Set
    End Property
    Public Property LPN_SRC() As String
        Get
            Return _LPN_SRC
        End Get
        Set(ByVal Value As String)
            _LPN_SRC = Value
        End Set
    End Property
    Public Property LPN_DST() As String
        Get
            Return _LPN_DST
        End Get
        Set(ByVal Value As String)
            _LPN_DST = Value
        End Set
    End Property
    Public Property MAI_SKU() As String
        Get
            Return _MAI_SKU
        End Get
        Set(ByVal Value As String)
            _MAI_SKU = Value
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
    Public Property TPL_COUNTER() As Nullable(Of Decimal)
        Get
            Return _TPL_COUNTER
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _TPL_COUNTER = Value
        End Set
    End Property
    Public Property QTY_REMAINING() As Nullable(Of Decimal)
        Get
            Return _QTY_REMAINING
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _QTY_REMAINING = Value
        End Set
    End Property
    Public Property TPL_QTY_SELECTED() As Nullable(Of Decimal)
        Get
            Return _TPL_QTY_SELECTED
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _TPL_QTY_SELECTED = Value
        End Set
    End Property
    Public Property TPL_QTY() As Nullable(Of Decimal)
        Get
            Return _TPL_QTY
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _TPL_QTY = Value
        End Set
    End Property
    Public Property PROGRESS() As Nullable(Of Decimal)
        Get
            Return _PROGRESS
        End Get
        Set(ByVal Value As Nullable(Of Decimal))
            _PROGRESS = Value
        End Set
    End Property
End Class
