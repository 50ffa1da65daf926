''' <summary>
''' Row of TMT_RESTRICTION_DATATYPES of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_DATATYPES
    Public Property RDT_ID As Long
End Class
