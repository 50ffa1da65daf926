''' <summary>
''' list item TMT_TRUCKERS_VL of the maintenance model.
''' </summary>
Public Class TMT_TRUCKERS_VL
    Public Property TRK_ID As Long
    Public Property TRK_NAME As String
End Class
