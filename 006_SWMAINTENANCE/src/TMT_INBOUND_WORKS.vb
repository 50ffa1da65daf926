''' <summary>
''' Work done on goods received (labelling, repacking...).
''' </summary>
Public Class TMT_INBOUND_WORKS
    Public Property IWK_ID As Long
    ''' <summary>
    ''' Owner and depot ids are both nullable, so a work may carry neither.
    ''' </summary>
    Public Property IWK_OWNER_ID As Nullable(Of Long)
    Public Property IWK_DEPOT_ID As Nullable(Of Long)
    Public Property IWK_CODE As String
    Public Property IWK_NAME As String
    Public Property IWK_DESCRIPTION As String
    ''' <summary>
    ''' The enabled mark is a string flag kept apart from the deleted flag, so a work can be
    ''' disabled without being deleted.
    ''' </summary>
    Public Property IWK_ENABLED As String
    Public Property IWK_CREATED_BY As String
    Public Property IWK_CREATED_ON As Nullable(Of Date)
    Public Property IWK_MODIFIED_BY As String
    Public Property IWK_MODIFIED_ON As Nullable(Of Date)
    Public Property IWK_VERSION As Long
    Public Property IWK_DELETED As String
End Class
