''' <summary>View VMT_ITEMS_VO1 of ContextOutbound; columns as in 010_DalvaTro/src/VMT_ITEMS_VO1.vb.</summary>
Partial Public Class VMT_ITEMS_VO1
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property ITT_DESCRIPTION As String
    Public Property MAI_STATE As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    ''' <summary>
    ''' MAI_PRICE is a plain Decimal here, so a missing price reads as 0. VMT_ITEMS_VO2 and
    ''' VIN_LPNITEMS_VO1 keep it nullable instead.
    ''' </summary>
    Public Property MAI_PRICE As Decimal
    Public Property MAI_PACKAGING As Decimal?
End Class
