''' <summary>
''' view VMT_DEPOTS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_DEPOTS_VO1
    Public Property DPT_ID As Long
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_PLANT_ID As Long
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String
End Class
