''' <summary>
''' Links one rule to one strategy with a sequence number and an optional date window; the Long IDs
''' and the two object properties are set separately, and nothing here keeps them in step.
''' </summary>
Public Class TMT_STRATEGY_RULES
    Public Property SRL_ID As Long
    Public Property SRL_STRATEGY_ID As Long
    Public Property SRL_RULE_ID As Long
    Public Property SRL_SEQUENCE As Long
    Public Property SRL_FROM As Nullable(Of DateTime)
    Public Property SRL_TO As Nullable(Of DateTime)
    Public Property SRL_CREATED_BY As String
    Public Property SRL_CREATED_ON As DateTime
    Public Property SRL_MODIFIED_BY As String
    Public Property SRL_MODIFIED_ON As DateTime
    Public Property SRL_VERSION As Long
    Public Property SRL_DELETED As String

    Public Overridable Property TMT_RULES As TMT_RULES
    Public Overridable Property TMT_STRATEGIES As TMT_STRATEGIES
End Class
