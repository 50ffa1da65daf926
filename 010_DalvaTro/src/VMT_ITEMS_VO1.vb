''' <summary>
''' ContextReports: a row of view VMT_ITEMS_VO1.
''' </summary>
Public Class VMT_ITEMS_VO1
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' Item type id, with ITT_DESCRIPTION as its text, as TmtItemTypesDao lists them.
    ''' </summary>
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property ITT_DESCRIPTION As String
    Public Property MAI_STATE As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property MAI_PRICE As Decimal
    ''' <summary>
    ''' Nullable, unlike MAI_PRICE.
    ''' </summary>
    Public Property MAI_PACKAGING As Decimal?
    Public Property GTIN_13 As String
End Class
