''' <summary>
''' ContextReports: a row of view VIN_OUTBOUND_ORDERS_BK_VO1.
''' </summary>
Public Class VIN_OUTBOUND_ORDERS_BK_VO1
    Public Property OOL_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property OBO_CREATED_ON As Date
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' The unit of OOL_QTY and OOL_QTY_BOOKING, with UOM_DESCRIPTION as its text.
    ''' </summary>
    Public Property OOL_UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
    Public Property OOL_QTY As Decimal
    ''' <summary>
    ''' Non-nullable, as OOL_QTY is, so both quantities can be compared directly.
    ''' </summary>
    Public Property OOL_QTY_BOOKING As Decimal
End Class
