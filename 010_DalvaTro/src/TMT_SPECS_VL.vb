''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_SPECS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
