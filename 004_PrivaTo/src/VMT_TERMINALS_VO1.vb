''' <summary>
''' Plain data holder with no logic: TER_ properties describe a terminal with its type and plant
''' IDs, while TTT_ and PLT_ groups each carry their own code, name, state and deleted strings.
''' </summary>
Public Class VMT_TERMINALS_VO1

    Public Property TER_ID As Long
    Public Property TER_NAME As String
    Public Property TER_UID As String
    Public Property TER_IPADDRESS As String
    Public Property TER_TYPE_ID As Long
    Public Property TER_PLANT_ID As Long
    Public Property TER_DELETED As String
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String

End Class
