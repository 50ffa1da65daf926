''' <summary>
''' Row of TSC_RESOURCE_TYPES of the maintenance model.
''' </summary>
Public Class TSC_RESOURCE_TYPES
    Public Property RST_ID As Long
    Public Property RST_NAME As String
End Class
