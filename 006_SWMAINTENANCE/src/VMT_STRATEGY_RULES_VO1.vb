''' <summary>
''' Holds one strategy rule as settable properties without logic: SRL_ keys and sequence as Long,
''' SRL_FROM and SRL_TO as Nullable DateTime so either bound may be absent, plus STR_ and RUL_
''' fields beside them.
''' </summary>
Public Class VMT_STRATEGY_RULES_VO1
    Public Property SRL_ID() As Long
    Public Property SRL_STRATEGY_ID() As Long
    Public Property SRL_RULE_ID() As Long
    Public Property SRL_SEQUENCE() As Long
    Public Property SRL_DELETED() As String

    Public Property SRL_FROM() As Nullable(Of DateTime)
    Public Property SRL_TO() As Nullable(Of DateTime)


    Public Property STR_NAME() As String
    Public Property STR_STATE() As String
    Public Property RUL_TASK_TYPE_ID() As Long
    Public Property RUL_NAME() As String
    Public Property RUL_STATE() As String


End Class
