''' <summary>
''' list item TMT_CARRIERS_VL of the maintenance model.
''' </summary>
Public Class TMT_CARRIERS_VL
    Public Property CRR_ID As Long
    Public Property CRR_NAME As String
End Class
