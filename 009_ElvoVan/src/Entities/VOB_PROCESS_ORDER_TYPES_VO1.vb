''' <summary>View VOB_PROCESS_ORDER_TYPES_VO1 of ContextOutbound; columns as in 006_SWMAINTENANCE/src/VOB_PROCESS_ORDER_TYPES_VO1.vb.</summary>
Partial Public Class VOB_PROCESS_ORDER_TYPES_VO1
    ''' <summary>
    ''' POT_OWNER_ID and POT_DEPOT_ID are non-nullable Long and read 0 when unset. The POT_ flags
    ''' below are plain strings.
    ''' </summary>
    Public Property POT_ID As Long
    Public Property POT_OWNER_ID As Long
    Public Property POT_DEPOT_ID As Long
    Public Property POT_CODE As String
    Public Property POT_NAME As String
    Public Property POT_DESCRIPTION As String
    Public Property POT_SPLIT As String
    Public Property POT_PACKING As String
    Public Property POT_STAGE_ALLOCATION As String
End Class
