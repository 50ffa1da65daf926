''' <summary>
''' A line of an inbound order: the item, its quantities and the lot, dates and serial received with it.
''' </summary>
Public Class TIB_INBOUND_ORDERLINES
    Public Property IOL_ID As Long
    ''' <summary>
    ''' This is the IBO_ID of the order header; GetListVO1 and GetListVO1Count filter on it.
    ''' </summary>
    Public Property IOL_INORDER_ID As Long
    Public Property IOL_ITEM_ID As Long
    Public Property IOL_UOM_ID As Long
    Public Property IOL_QTY As Decimal?
    ''' <summary>
    ''' PrintLabelsInboundOrdersForm uses this as the default label count, rounded up and kept
    ''' within 1..100000, so 2.3 gives 3.
    ''' </summary>
    Public Property IOL_QTY_CS As Decimal?
    Public Property IOL_QTY_RECEIVED As Decimal?
    Public Property IOL_QTY_RECEIVED_CS As Decimal?
    Public Property IOL_PACKAGING As Decimal?
    Public Property IOL_PRICE As Decimal?
    Public Property IOL_TAXES As Decimal?
    Public Property IOL_PRICETAX As Decimal?
    Public Property IOL_VALUE As Decimal?
    Public Property IOL_WEIGHT As Decimal?
    Public Property IOL_REFERENCE As String
    Public Property IOL_LOT As String
    Public Property IOL_CREATED_DATE As Date?
    Public Property IOL_EXPIRY_DATE As Date?
    Public Property IOL_SERIAL As String
    Public Property IOL_STATE As String
    Public Property IOL_CREATED_BY As String
    Public Property IOL_CREATED_ON As Date
    Public Property IOL_MODIFIED_BY As String
    Public Property IOL_MODIFIED_ON As Date
    ''' <summary>
    ''' Create sets this to 1, and Delete adds 1.
    ''' </summary>
    Public Property IOL_VERSION As Long
    ''' <summary>
    ''' Create sets "N" and Delete sets "Y"; the row itself is never removed.
    ''' </summary>
    Public Property IOL_DELETED As String
End Class
