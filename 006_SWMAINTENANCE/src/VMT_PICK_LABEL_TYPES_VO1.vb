''' <summary>
''' Plain data holder for one pick label type: identifier, code, name, description.
''' </summary>
Public Class VMT_PICK_LABEL_TYPES_VO1
    Public Property PLT_ID As Int64
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_DESCRIPTION As String
End Class
