''' <summary>
''' Holds the same printer and plant columns as VMT_PRINTERS_VO1, plus COUNT_USERS, a Nullable
''' Decimal that can be left without a value.
''' </summary>
Public Class VMT_PRINTERS_VO2
    Public Property PRT_ID As Long
    Public Property PRT_PLANT_ID As Long
    Public Property PRT_NAME As String
    Public Property PRT_PORT As String
    Public Property PRT_DESCRIPTION As String
    Public Property PRT_DELETED As String
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String
    Public Property COUNT_USERS As Nullable(Of Decimal)
End Class
