''' <summary>Table TOB_PROCESS_ORDERS of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_PROCESS_ORDERS
    Public Property PRO_ID As Long
    Public Property PRO_ROOT_ID As Nullable(Of Long)
    Public Property PRO_OWNER_ID As Long
    Public Property PRO_DEPOT_ID As Long
    Public Property PRO_DESCRIPTION As String
    ''' <summary>
    ''' PRO_ENABLED, PRO_STATE, PRO_TYPE, PRO_CARTONIZE and PRO_DELETED are Strings, not Boolean, so
    ''' tests on them compare text.
    ''' </summary>
    Public Property PRO_ENABLED As String
    Public Property PRO_STATE As String
    Public Property PRO_TYPE As String
    Public Property PRO_CARTONIZE As String
    Public Property PRO_CREATED_BY As String
    Public Property PRO_CREATED_ON As Date
    Public Property PRO_MODIFIED_BY As String
    ''' <summary>
    ''' Unlike PRO_CREATED_ON, both PRO_MODIFIED_ON and PRO_VERSION may be Nothing, so code
    ''' comparing them must test HasValue first.
    ''' </summary>
    Public Property PRO_MODIFIED_ON As Nullable(Of Date)
    Public Property PRO_VERSION As Nullable(Of Long)
    Public Property PRO_DELETED As String
End Class
