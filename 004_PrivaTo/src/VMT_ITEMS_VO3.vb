''' <summary>
''' view VMT_ITEMS_VO3 of the maintenance model.
''' </summary>
Public Class VMT_ITEMS_VO3
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_OWNER_ID As Long
End Class
