''' <summary>
''' Row of TMT_RESTRICTION_SORTCRITERIA of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_SORTCRITERIA
    Public Property RSC_ID As Long
    Public Property RSC_RULE_ID As Long
    Public Property RSC_ATTRIBUTE_ID As Long
    ''' <summary>
    ''' RSC_ORDEN is a required Long. Nothing here stops two criteria of the same rule from sharing
    ''' a position.
    ''' </summary>
    Public Property RSC_ORDEN As Long
    Public Property RSC_CREATED_BY As String
    Public Property RSC_CREATED_ON As Date
    Public Property RSC_MODIFIED_BY As String
    Public Property RSC_MODIFIED_ON As Date
    Public Property RSC_VERSION As Long
    Public Property RSC_DELETED As String
    ''' <summary>
    ''' The sort type is a String, and no allowed values are fixed here.
    ''' </summary>
    Public Property RSC_SORT_TYPE As String
End Class
