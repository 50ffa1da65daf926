''' <summary>
''' ContextReports: a row of table TMT_OWNERS.
''' </summary>
Public Class TMT_OWNERS
    Public Property OWN_ID As Long
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_CODE As String
    Public Property OWN_CITY_ID As Long
    Public Property OWN_STATE As String
    Public Property OWN_DELETED As String

    ''' <summary>
    ''' The session's owner (FensaLia, ctx.Owner) as a row of this context, so the report screens can
    ''' hand it to their owner data source.
    ''' </summary>
    Public Shared Widening Operator CType(o As FensaLia.TMT_OWNERS) As TMT_OWNERS
        If o Is Nothing Then Return Nothing
        Return New TMT_OWNERS With {.OWN_ID = o.OWN_ID, .OWN_UID = o.OWN_UID, .OWN_NAME = o.OWN_NAME, .OWN_CODE = o.OWN_CODE,
                                    .OWN_CITY_ID = o.OWN_CITY_ID, .OWN_STATE = o.OWN_STATE, .OWN_DELETED = o.OWN_DELETED}
    End Operator
End Class
