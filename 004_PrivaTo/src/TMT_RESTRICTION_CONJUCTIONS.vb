''' <summary>
''' Row of TMT_RESTRICTION_CONJUCTIONS of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_CONJUCTIONS
    ''' <summary>
    ''' This RSC_ID has the same name as TMT_RESTRICTION_SORTCRITERIA.RSC_ID, but the two are
    ''' separate properties of different classes.
    ''' </summary>
    Public Property RSC_ID As Long
    Public Property RSC_NAME As String
    Public Property RSC_ALIAS As String
    Public Property RSC_STATE As String
    Public Property RSC_CREATED_BY As String
    Public Property RSC_CREATED_ON As Date
    Public Property RSC_MODIFIED_BY As String
    Public Property RSC_MODIFIED_ON As Date
    Public Property RSC_VERSION As Long
    Public Property RSC_DELETED As String
End Class
