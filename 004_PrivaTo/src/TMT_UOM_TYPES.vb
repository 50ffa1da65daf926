''' <summary>
''' Row of TMT_UOM_TYPES of the maintenance model.
''' </summary>
Public Class TMT_UOM_TYPES
    Public Property UOT_DELETED As String
    Public Property UOT_ID As Long
    Public Property UOT_NAME As String
    Public Property UOT_CREATED_BY As String
    Public Property UOT_CREATED_ON As Date
    Public Property UOT_MODIFIED_BY As String
    Public Property UOT_MODIFIED_ON As Date
    Public Property UOT_VERSION As Long
End Class
