''' <summary>
''' ContextReports: a row of TMT_DEPOTS.
''' </summary>
Public Class TMT_DEPOTS
    Public Property DPT_ID As Long
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_PLANT_ID As Long
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
