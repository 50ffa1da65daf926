''' <summary>
''' Row of TMT_RESTRICTION_OBJECTS of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_OBJECTS
    Public Property ROB_ID As Long
End Class
