''' <summary>
''' list item TMT_GET_RESULTS_VL of the maintenance model.
''' </summary>
Public Class TMT_GET_RESULTS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
