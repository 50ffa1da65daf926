''' <summary>
''' A page-size choice as a list value.
''' </summary>
Public Class TMT_GET_RESULTS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
