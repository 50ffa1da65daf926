''' <summary>
''' Row of TMT_ITEM_LISTS of the maintenance model.
''' </summary>
Public Class TMT_ITEM_LISTS
    Public Property ILS_ID As Long
    Public Property ILS_OWNER_ID As Long
    Public Property ILS_DEPOT_ID As Long
    Public Property ILS_NAME As String
    Public Property ILS_STATE As String
    Public Property ILS_CREATED_BY As String
    ''' <summary>
    ''' Declared as DateTime, where most rows here use Date. In Visual Basic both names refer to
    ''' System.DateTime, so the type is the same.
    ''' </summary>
    Public Property ILS_CREATED_ON As DateTime
    Public Property ILS_MODIFIED_BY As String
    Public Property ILS_MODIFIED_ON As DateTime
    Public Property ILS_VERSION As Long
    Public Property ILS_DELETED As String
    Public Property ILS_CODE As String
End Class
