''' <summary>
''' view VMT_INBOUND_TYPES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_INBOUND_TYPES_VO1
    Public Property IBT_CODE As String
    Public Property IBT_DESCRIPTION As String
    Public Property QST_NAME As String
    Public Property IBT_STATE As String
    ''' <summary>
    ''' Typed String, not Date, like IBT_EXPIRY_DATE, so these hold text and no date comparison
    ''' works on them without parsing.
    ''' </summary>
    Public Property IBT_CREATED_DATE As String
    Public Property IBT_EXPIRY_DATE As String
    Public Property IBT_LOT As String
    Public Property IBT_SERIAL As String
    Public Property IBT_ID As Long
    Public Property IBT_DEFAULT_QA_STATE_ID As Nullable(Of Long)
    Public Property IBT_DEPOT_ID As Long
    Public Property IBT_OWNER_ID As Long
End Class
