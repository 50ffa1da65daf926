''' <summary>
''' Row of TIN_LPNITEMS of the maintenance model.
''' </summary>
Public Class TIN_LPNITEMS
    Public Property LPI_ID As Long
    Public Property LPI_LPN_ID As Long
    Public Property LPI_ITEM_ID As Long
    ''' <summary>
    ''' From here on, the unit, both quantities and the QA state are Nullable, so callers must check
    ''' HasValue before reading .Value, or an InvalidOperationException is raised.
    ''' </summary>
    Public Property LPI_UOM_ID As Nullable(Of Long)
    Public Property LPI_QTY As Nullable(Of Decimal)
    Public Property LPI_QTY_BOOKING As Nullable(Of Decimal)
    Public Property LPI_QA_STATE_ID As Nullable(Of Long)
    ''' <summary>
    ''' Lot and serial are plain String and hold Nothing when never assigned.
    ''' </summary>
    Public Property LPI_LOT As String
    Public Property LPI_SERIAL As String
    Public Property LPI_EXPIRY_DATE As Nullable(Of Date)
    Public Property LPI_CREATED_DATE As Nullable(Of Date)
    Public Property LPI_INBOUND_DATE As Nullable(Of Date)
    Public Property LPI_WEIGHT As Nullable(Of Decimal)
    Public Property LPI_CREATED_BY As String
    ''' <summary>
    ''' The audit dates are non-nullable and read Date.MinValue if never assigned.
    ''' </summary>
    Public Property LPI_CREATED_ON As Date
    Public Property LPI_MODIFIED_BY As String
    Public Property LPI_MODIFIED_ON As Date
    Public Property LPI_VERSION As Long
    Public Property LPI_DELETED As String
End Class
