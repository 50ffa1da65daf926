''' <summary>
''' Row of TMT_LABEL_LINKS_DETAILS of the maintenance model.
''' </summary>
Public Class TMT_LABEL_LINKS_DETAILS
    Public Property LLD_ID As Long
End Class
