''' <summary>
''' view VLY_SECTIONS_VO1 of the maintenance model.
''' </summary>
Public Class VLY_SECTIONS_VO1
    Public Property SEC_ID As Long
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_DEPOT_ID As Long
    Public Property SEC_TYPE As String
    Public Property SEC_ORDER As Nullable(Of Long)
    ''' <summary>
    ''' A state code as text, to be compared with the name of a Util.StateMaintenance member, not
    ''' with its value.
    ''' </summary>
    Public Property SEC_STATE As String
    Public Property DPT_NAME As String
End Class
