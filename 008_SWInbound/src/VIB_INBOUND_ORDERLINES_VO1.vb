''' <summary>
''' An undeleted inbound order line with the SKU and description of its item and the name of its unit.
''' </summary>
Public Class VIB_INBOUND_ORDERLINES_VO1
    ''' <summary>
    ''' The four ids are plain Long and always hold a value, while every quantity, price, date and
    ''' packaging figure below is nullable, so readers must handle Nothing, for example with
    ''' GetValueOrDefault.
    ''' </summary>
    Public Property IOL_ID As Long
    Public Property IOL_INORDER_ID As Long
    Public Property IOL_ITEM_ID As Long
    Public Property IOL_UOM_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String
    Public Property IOL_QTY As Decimal?
    Public Property IOL_QTY_CS As Decimal?
    Public Property IOL_QTY_RECEIVED As Decimal?
    Public Property IOL_QTY_RECEIVED_CS As Decimal?
    Public Property IOL_PACKAGING As Decimal?
    Public Property IOL_PRICE As Decimal?
    Public Property IOL_TAXES As Decimal?
    ''' <summary>
    ''' IOL_PRICETAX is stored beside IOL_PRICE and IOL_TAXES rather than computed from them, so
    ''' nothing in this type keeps it equal to their sum.
    ''' </summary>
    Public Property IOL_PRICETAX As Decimal?
    Public Property IOL_VALUE As Decimal?
    Public Property IOL_WEIGHT As Decimal?
    Public Property IOL_REFERENCE As String
    Public Property IOL_LOT As String
    Public Property IOL_CREATED_DATE As Date?
    Public Property IOL_EXPIRY_DATE As Date?
    Public Property IOL_SERIAL As String
    Public Property IOL_STATE As String
End Class
