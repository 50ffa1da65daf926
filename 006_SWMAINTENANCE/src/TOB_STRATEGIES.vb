''' <summary>
''' A class which represents the TOB_STRATEGIES table.
''' </summary>
Public Class TOB_STRATEGIES
    Public Property STR_ID As Long
    Public Property STR_NAME As String
    Public Property STR_DESCRIPTION As String
    Public Property STR_OWNER_ID As Long
    Public Property STR_DEPOT_ID As Long
    Public Property STR_STATE As String
    Public Property STR_DEFAULT As String
    Public Property STR_CREATED_BY As String
    Public Property STR_CREATED_ON As DateTime
    Public Property STR_MODIFIED_BY As String
    Public Property STR_MODIFIED_ON As DateTime
    Public Property STR_VERSION As Long
    Public Property STR_DELETED As String

    ''' <summary>
    ''' Starts as an empty HashSet, so a new instance can be enumerated or added to without a null
    ''' check, and adding the same line object twice stores it once.
    ''' </summary>
    Public Overridable Property TOB_STRATEGY_LINES As ICollection(Of TOB_STRATEGY_LINES) = New HashSet(Of TOB_STRATEGY_LINES)
    Public Overridable Property TMT_OWNER_DEPOTS As ICollection(Of TMT_OWNER_DEPOTS) = New HashSet(Of TMT_OWNER_DEPOTS)
    ''' <summary>
    ''' Single related rows rather than collections; Overridable lets a derived type replace how
    ''' they are read and set.
    ''' </summary>
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
End Class
