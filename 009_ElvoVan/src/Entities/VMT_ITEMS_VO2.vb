''' <summary>View VMT_ITEMS_VO2 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VMT_ITEMS_VO2
    Public Property MAI_ID As Long
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' MAI_PACKAGING is a String here but Decimal? in VMT_ITEMS_VO1 and the VIN_LPNITEMS views, so
    ''' any arithmetic on it needs a parse first.
    ''' </summary>
    Public Property MAI_PACKAGING As String
    ''' <summary>
    ''' MAI_QTY_AVAILABLE, MAI_QTY and MAI_QTY_BOOKING are all nullable and are supplied by the
    ''' view. None of them is derived from the others in this class.
    ''' </summary>
    Public Property MAI_QTY_AVAILABLE As Nullable(Of Decimal)
    Public Property MAI_SKU As String
    Public Property MAI_UOM_HANDLING_ID As Nullable(Of Long)
    Public Property UOM_PR_DESCRIPTION As String
    Public Property MAI_QTY As Nullable(Of Decimal)
    Public Property MAI_QTY_BOOKING As Nullable(Of Decimal)
    Public Property MAI_SKU2 As String
    Public Property MAI_STATE As String
    Public Property UOM_DESCRIPTION As String
    Public Property MAI_OWNER_ID As Nullable(Of Long)
    Public Property MAI_EAN13 As String
    Public Property MAI_ITEMTYPE_ID As Nullable(Of Long)
    Public Property MAI_PRICE As Nullable(Of Decimal)
    Public Property MAI_DELETED As String
End Class
