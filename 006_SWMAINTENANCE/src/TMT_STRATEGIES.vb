''' <summary>
''' Holds one strategy record: its plain fields, the owner, depot and task type it points to both as
''' Long IDs and as objects, and the strategy lines and rules attached to it.
''' </summary>
Public Class TMT_STRATEGIES
    Public Property STR_ID As Long
    Public Property STR_NAME As String
    Public Property STR_DESCRIPTION As String
    Public Property STR_OWNER_ID As Long
    Public Property STR_DEPOT_ID As Long
    Public Property STR_TASK_TYPE_ID As Long
    Public Property STR_STATE As String
    Public Property STR_CREATED_BY As String
    Public Property STR_CREATED_ON As DateTime
    Public Property SRT_MODIFIED_BY As String
    Public Property STR_MODIFIED_ON As DateTime
    Public Property STR_VERSION As Long
    Public Property STR_DELETED As String

    Public Overridable Property TMT_TASK_TYPES As TMT_TASK_TYPES

    ''' <summary>
    ''' Both collections start as empty sets, so a new strategy accepts items at once without a null
    ''' check.
    ''' </summary>
    Public Overridable Property TOB_STRATEGY_LINES() As ICollection(Of TOB_STRATEGY_LINES) = New HashSet(Of TOB_STRATEGY_LINES)
    Public Overridable Property TMT_STRATEGY_RULES() As ICollection(Of TMT_STRATEGY_RULES) = New HashSet(Of TMT_STRATEGY_RULES)

    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
