''' <summary>
''' Quality states of an owner and depot, with their type's name.
''' </summary>
Public Class VMT_QUALITY_STATES_VO1
    Public Property QST_ID As Long
    Public Property QST_OWNER_ID As Nullable(Of Long)
    Public Property QST_DEPOT_ID As Nullable(Of Long)
    Public Property QST_QA_TYPE_CODE As String
    Public Property QST_CODE As String
    Public Property QST_NAME As String
    Public Property QST_ENABLED As String
    Public Property QA_STATE_TYPE_NAME As String
End Class
