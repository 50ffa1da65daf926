''' <summary>
''' view VMT_ITEM_LISTS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_ITEM_LISTS_VO1
    Public Property ILS_ID As Long
    Public Property ILS_OWNER_ID As Long
    Public Property ILS_DEPOT_ID As Long
    Public Property ILS_CODE As String
    Public Property ILS_NAME As String
    Public Property ILS_STATE As String
    Public Property QYT_VALUES As Nullable(Of Decimal)
End Class
