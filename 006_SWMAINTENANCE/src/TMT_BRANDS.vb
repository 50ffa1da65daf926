''' <summary>
''' Brand of an owner's items.
''' </summary>
Public Class TMT_BRANDS
    Public Property BRD_ID As Long
    ''' <summary>
    ''' Nullable, so a brand may belong to no owner; a brand has no depot id at all.
    ''' </summary>
    Public Property BRD_OWNER_ID As Nullable(Of Long)
    Public Property BRD_CODE As String
    Public Property BRD_NAME As String
    Public Property BRD_DESCRIPTION As String
    Public Property BRD_CREATED_BY As String
    Public Property BRD_CREATED_ON As Nullable(Of Date)
    Public Property BRD_MODIFIED_BY As String
    Public Property BRD_MODIFIED_ON As Nullable(Of Date)
    Public Property BRD_VERSION As Long
    ''' <summary>
    ''' The deleted mark is a string flag, not a Boolean, so tests must match its exact text.
    ''' </summary>
    Public Property BRD_DELETED As String
End Class
