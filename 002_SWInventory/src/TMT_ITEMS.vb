''' <summary>
''' An item (material) of an owner.
''' </summary>
Public Class TMT_ITEMS
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property MAI_STATE As String
    Public Property MAI_PRICE As Decimal
    Public Property MAI_UOM_HANDLING_ID As Long
    ''' <summary>
    ''' MAI_PACKAGING is the only nullable value-type member, so an item may lack it, while price
    ''' and handling unit always hold a value, 0 by default.
    ''' </summary>
    Public Property MAI_PACKAGING As Decimal?
    Public Property MAI_DELETED As String
End Class
