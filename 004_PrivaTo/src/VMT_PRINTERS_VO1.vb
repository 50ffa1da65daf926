''' <summary>
''' Carries one printer row along with its plant's PLT_NAME, PLT_STATE and PLT_DELETED columns, as
''' plain properties with no logic.
''' </summary>
Public Class VMT_PRINTERS_VO1
    Public Property PRT_ID As Long
    Public Property PRT_NAME As String
    Public Property PRT_DESCRIPTION As String
    Public Property PRT_PORT As String
    Public Property PRT_PLANT_ID As Long
    Public Property PRT_DELETED As String
    Public Property PLT_STATE As String
    Public Property PLT_NAME As String
    Public Property PLT_DELETED As String
End Class
