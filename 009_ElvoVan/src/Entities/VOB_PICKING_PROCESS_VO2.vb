''' <summary>View VOB_PICKING_PROCESS_VO2 of ContextOutbound; columns as in 010_DalvaTro/src/VOB_PICKING_PROCESS_VO2.vb.</summary>
Partial Public Class VOB_PICKING_PROCESS_VO2
    ''' <summary>
    ''' OBO_ID and POL_PROCESS_ID are non-nullable Long and read 0 when unset. PCL_QTY and
    ''' PCL_WEIGHT are Nullable Decimal and can be Nothing.
    ''' </summary>
    Public Property OBO_ID As Long
    Public Property POL_PROCESS_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' OBO_ORDER_DATE is a non-nullable Date, so it defaults to Date.MinValue rather than Nothing.
    ''' </summary>
    Public Property OBO_ORDER_DATE As Date
    Public Property OBT_DESCRIPTION As String
    Public Property CST_UID As String
    Public Property CST_CODE As String
    Public Property CST_NAME As String
    Public Property STR_CODE As String
    Public Property STR_NAME As String
    Public Property STR_ADDRESS As String
    Public Property CIT_NAME As String
    Public Property PCL_QTY As Nullable(Of Decimal)
    Public Property PCL_WEIGHT As Nullable(Of Decimal)
End Class
