''' <summary>
''' A location of a count order, with its rack position, what the system holds there and what was counted (view).
''' </summary>
Public Class VIN_INVTASKLINES_VO1
    Public Property ITL_ID As Long
    Public Property ITL_TASK_ID As Long
    Public Property INVT_TASK_INVENTORY_ID As Long
    Public Property INVT_TASK_COUNT As Long
    Public Property INVT_TASK_USER As String
    Public Property INVT_TASK_STATE As String
    Public Property ITL_LOCATION_ID As Long
    Public Property RCP_CODE As String
    Public Property LAN_CODE As String
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    Public Property RCP_PAIR_ODD As String
    Public Property LPN_CODES As String
    Public Property SKUS As String
    Public Property ITL_QTY_SYSTEM As Decimal
    Public Property ITL_QTY_COUNTED As Decimal?
    Public Property ITL_DIFFERENCE As Decimal?
    Public Property ITL_COUNTED_BY As String
    Public Property ITL_COUNTED_ON As Date?
End Class
