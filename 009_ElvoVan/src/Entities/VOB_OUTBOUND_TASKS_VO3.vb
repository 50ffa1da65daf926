''' <summary>View VOB_OUTBOUND_TASKS_VO3 of ContextOutbound; columns as in 010_DalvaTro/src/VOB_OUTBOUND_TASKS_VO3.vb.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO3
    Public Property TPS_ID As Long
    Public Property TOB_ID As Long
    Public Property TPS_OWNER_ID As Long
    Public Property TPS_DEPOT_ID As Long
    Public Property CST_ID As Long
    Public Property CST_NAME As String
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' PCO_PROCESS_ID is nullable, while the task, slip, customer, city and order ids here are all
    ''' plain Long.
    ''' </summary>
    Public Property PCO_PROCESS_ID As Nullable(Of Long)
    Public Property TOB_CREATED_ON As Date
    Public Property OPD_QTY As Nullable(Of Decimal)
    ''' <summary>
    ''' CASES is text and TOTAL_CASES is a nullable Decimal, and neither is computed from the other
    ''' in this class.
    ''' </summary>
    Public Property CASES As String
    Public Property TOTAL_CASES As Nullable(Of Decimal)
End Class
