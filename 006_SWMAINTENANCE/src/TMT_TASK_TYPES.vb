''' <summary>
''' Describes one task type by ID, code, name and state, and holds five collections of related
''' records, including the strategies whose task type property can point back here.
''' </summary>
Public Class TMT_TASK_TYPES

    Public Property TTT_ID As Long
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_CREATED_BY As String
    ''' <summary>
    ''' DateTime is not nullable, so an unset created or modified date reads as DateTime.MinValue
    ''' rather than Nothing.
    ''' </summary>
    Public Property TTT_CREATED_ON As DateTime
    Public Property TTT_MODIFIED_BY As String
    Public Property TTT_MODIFIED_ON As DateTime
    Public Property TTT_VERSION As Long
    Public Property TTT_DELETED As String

    ''' <summary>
    ''' Each collection starts as an empty HashSet, so code can read or add to it on a new instance
    ''' without a null check.
    ''' </summary>
    Public Overridable Property TMT_RESTRICTION_OBJECTS() As ICollection(Of TMT_RESTRICTION_OBJECTS) = New HashSet(Of TMT_RESTRICTION_OBJECTS)
    Public Overridable Property TMT_STRATEGIES() As ICollection(Of TMT_STRATEGIES) = New HashSet(Of TMT_STRATEGIES)
    Public Overridable Property TMT_RULE_QUANTITY_FUNCTIONS() As ICollection(Of TMT_RULE_QUANTITY_FUNCTIONS) = New HashSet(Of TMT_RULE_QUANTITY_FUNCTIONS)
    Public Overridable Property TMT_TASKTYPES_CONFIG() As ICollection(Of TMT_TASKTYPES_CONFIG) = New HashSet(Of TMT_TASKTYPES_CONFIG)
    Public Overridable Property TMT_RULES() As ICollection(Of TMT_RULES) = New HashSet(Of TMT_RULES)

End Class
