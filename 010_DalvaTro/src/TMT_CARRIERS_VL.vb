''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_CARRIERS_VL
    Public Property CRR_ID As Long
    Public Property CRR_NAME As String
End Class
