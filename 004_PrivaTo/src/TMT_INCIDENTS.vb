''' <summary>
''' Row of TMT_INCIDENTS of the maintenance model.
''' </summary>
Public Class TMT_INCIDENTS
    Public Property INC_ID As Long
End Class
