''' <summary>
''' Type of outbound process order: whether it splits, packs and allocates stages.
''' </summary>
Public Class TOB_PROCESS_ORDER_TYPES
    Public Property POT_ID As Long
    ''' <summary>
    ''' Owner and depot are non-nullable Longs, so each process order type belongs to exactly one
    ''' owner and one depot.
    ''' </summary>
    Public Property POT_OWNER_ID As Long
    Public Property POT_DEPOT_ID As Long
    Public Property POT_CODE As String
    Public Property POT_NAME As String
    Public Property POT_DESCRIPTION As String
    ''' <summary>
    ''' The split, packing and stage-allocation settings are Strings, and the class does not check
    ''' their values.
    ''' </summary>
    Public Property POT_SPLIT As String
    Public Property POT_PACKING As String
    Public Property POT_STAGE_ALLOCATION As String
    Public Property POT_CREATED_BY As String
    Public Property POT_CREATED_ON As Nullable(Of Date)
    Public Property POT_MODIFIED_BY As String
    Public Property POT_MODIFIED_ON As Nullable(Of Date)
    Public Property POT_VERSION As Long
    Public Property POT_DELETED As String
End Class
