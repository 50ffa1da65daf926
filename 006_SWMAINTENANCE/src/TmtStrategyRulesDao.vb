''' <summary>
''' Rules of a task strategy, in sequence, each valid between SRL_FROM and SRL_TO. Create, Update,
''' UpdateSequence, Delete and Unlink only change the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtStrategyRulesDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return GetSequence("TMT_STRATEGY_RULES_SEQ", Context)
    End Function

    Public Function GetByStrategyId(StrategyId As Long) As List(Of VMT_STRATEGY_RULES_VO1)
        Return (From o In Context.VMT_STRATEGY_RULES_VO1 Where o.SRL_STRATEGY_ID = StrategyId AndAlso o.SRL_DELETED = "N" Order By o.SRL_SEQUENCE Select o).ToList
    End Function

    Public Function Create(ByRef o As TMT_STRATEGY_RULES, UName As String) As TMT_STRATEGY_RULES
        If o.SRL_ID = 0 Then o.SRL_ID = GetUID()
        o.SRL_CREATED_BY = UName
        o.SRL_CREATED_ON = GetCurrentDate(Context)
        o.SRL_MODIFIED_BY = UName
        o.SRL_MODIFIED_ON = o.SRL_CREATED_ON
        o.SRL_VERSION = 1
        o.SRL_DELETED = "N"
        Context.TMT_STRATEGY_RULES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_STRATEGY_RULES, UName As String) As TMT_STRATEGY_RULES
        Dim s = Context.TMT_STRATEGY_RULES.Find(o.SRL_ID)
        s.SRL_STRATEGY_ID = o.SRL_STRATEGY_ID
        s.SRL_RULE_ID = o.SRL_RULE_ID
        s.SRL_SEQUENCE = o.SRL_SEQUENCE
        s.SRL_FROM = o.SRL_FROM
        s.SRL_TO = o.SRL_TO
        s.SRL_MODIFIED_BY = UName
        s.SRL_MODIFIED_ON = GetCurrentDate(Context)
        s.SRL_VERSION += 1
        Return s
    End Function

    ''' <summary>Moves a rule of a strategy to another place in its sequence.</summary>
    Public Sub UpdateSequence(Id As Long, Sequence As Long, UName As String)
        Dim s = Context.TMT_STRATEGY_RULES.Find(Id)
        s.SRL_SEQUENCE = Sequence
        s.SRL_MODIFIED_BY = UName
        s.SRL_MODIFIED_ON = GetCurrentDate(Context)
        s.SRL_VERSION += 1
    End Sub

    Public Sub Delete(Id As Long, UName As String)
        Dim s = Context.TMT_STRATEGY_RULES.Find(Id)
        If s Is Nothing Then Return
        s.SRL_DELETED = "Y"
        s.SRL_MODIFIED_BY = UName
        s.SRL_MODIFIED_ON = GetCurrentDate(Context)
        s.SRL_VERSION += 1
    End Sub

    ''' <summary>Takes a rule out of its strategy: a row not saved yet is dropped from the context,
    ''' a saved one is marked deleted.</summary>
    Public Sub Unlink(Id As Long, UName As String)
        Dim s = Context.TMT_STRATEGY_RULES.Find(Id)
        If s Is Nothing Then Return
        If Context.Entry(s).State = Data.Entity.EntityState.Added Then
            Context.TMT_STRATEGY_RULES.Remove(s)
        Else
            Delete(Id, UName)
        End If
    End Sub
End Class
