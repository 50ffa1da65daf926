''' <summary>
''' view VMT_ITEMLIST_VALUES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_ITEMLIST_VALUES_VO1
    Public Property ILV_ID As Long
    Public Property ILV_OWNER_ID As Nullable(Of Long)
    Public Property ILV_CODE As String
    Public Property ILV_DESCRIPTION As String
    Public Property ILS_NAME As String
    Public Property ILV_LIST_ID As Long
    Public Property ILV_DEPOT_ID As Long
End Class
