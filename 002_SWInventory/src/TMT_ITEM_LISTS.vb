''' <summary>
''' A list of values an item spec can take.
''' </summary>
Public Class TMT_ITEM_LISTS
    Public Property ILS_ID As Long
    Public Property ILS_OWNER_ID As Long
    Public Property ILS_DEPOT_ID As Long
    Public Property ILS_CODE As String
    Public Property ILS_NAME As String
    Public Property ILS_STATE As String
    Public Property ILS_DELETED As String
End Class
