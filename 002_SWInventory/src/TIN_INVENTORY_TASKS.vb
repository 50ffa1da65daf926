''' <summary>
''' A count order of a physical inventory: the count number it belongs to and the user who counts it.
''' </summary>
Public Class TIN_INVENTORY_TASKS
    Public Property INVT_TASK_ID As Long
    Public Property INVT_TASK_INVENTORY_ID As Long
    Public Property INVT_TASK_COUNT As Long
    Public Property INVT_TASK_USER As String
    Public Property INVT_TASK_STATE As String
End Class
