''' <summary>Table TIN_LPN_BOOKINGS of ContextOutbound; columns as in database/tables/TIN_LPN_BOOKINGS.sql.</summary>
Partial Public Class TIN_LPN_BOOKINGS
    Public Property LPB_ID As Long
    Public Property LPB_LPNITEM_ID As Long
    Public Property LPB_TYPE_REFERENCE As String
    Public Property LPB_REFERENCE As String
    ''' <summary>
    ''' LPB_ORDER_ID and LPB_QTY are nullable, and the row has created and deleted columns but no
    ''' modified or version columns.
    ''' </summary>
    Public Property LPB_ORDER_ID As Nullable(Of Long)
    Public Property LPB_TRACKING_NUMBER As String
    Public Property LPB_QTY As Nullable(Of Decimal)
    Public Property LPB_CREATED_BY As String
    Public Property LPB_CREATED_ON As Date
    Public Property LPB_DELETED As String
End Class
