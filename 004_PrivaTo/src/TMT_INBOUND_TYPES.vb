''' <summary>
''' Row of TMT_INBOUND_TYPES of the maintenance model.
''' </summary>
Public Class TMT_INBOUND_TYPES
    Public Property IBT_ID As Long
    Public Property IBT_OWNER_ID As Long
    Public Property IBT_DEPOT_ID As Long
    Public Property IBT_CODE As String
    Public Property IBT_DESCRIPTION As String
    Public Property IBT_STATE As String
    ''' <summary>
    ''' These String columns match ITT_LOT, ITT_EXPIRY_DATE, ITT_CREATED_DATE and ITT_SERIAL on
    ''' TMT_ITEM_TYPES. The two DATE columns are not typed as Date.
    ''' </summary>
    Public Property IBT_LOT As String
    Public Property IBT_EXPIRY_DATE As String
    Public Property IBT_CREATED_DATE As String
    Public Property IBT_SERIAL As String
    ''' <summary>
    ''' Nullable, so an inbound type may have no default QA state. Read HasValue first.
    ''' </summary>
    Public Property IBT_DEFAULT_QA_STATE_ID As Nullable(Of Long)
    Public Property IBT_CREATED_BY As String
    Public Property IBT_CREATED_ON As Date
    Public Property IBT_MODIFIED_BY As String
    Public Property IBT_MODIFIED_ON As Date
    Public Property IBT_VERSION As Long
    Public Property IBT_DELETED As String
End Class
