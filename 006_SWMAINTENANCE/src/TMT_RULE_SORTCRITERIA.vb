''' <summary>
''' Sort criterion of a rule: an attribute and its direction, in order.
''' </summary>
Public Class TMT_RULE_SORTCRITERIA
    Public Property RLS_ID As Long
    Public Property RLS_RULE_ID As Nullable(Of Long)
    Public Property RLS_ATTRIBUTE_ID As Nullable(Of Long)
    Public Property RLS_SORT_TYPE As String
    Public Property RLS_ORDEN As Decimal
    Public Property RLS_CREATED_BY As String
    Public Property RLS_CREATED_ON As Nullable(Of Date)
    Public Property RLS_MODIFIED_BY As String
    Public Property RLS_MODIFIED_ON As Nullable(Of Date)
    Public Property RLS_VERSION As Long
    Public Property RLS_DELETED As String
End Class
