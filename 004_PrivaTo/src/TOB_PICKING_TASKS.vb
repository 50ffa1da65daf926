''' <summary>
''' Row of TOB_PICKING_TASKS of the maintenance model.
''' </summary>
Public Class TOB_PICKING_TASKS
    Public Property PKT_ID As Long
End Class
