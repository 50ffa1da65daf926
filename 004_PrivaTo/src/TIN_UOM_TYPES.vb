''' <summary>
''' Row of TIN_UOM_TYPES of the maintenance model.
''' </summary>
Public Class TIN_UOM_TYPES
    Public Property UOT_ID As Long
    Public Property UOT_NAME As String
End Class
