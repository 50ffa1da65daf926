''' <summary>
''' Rules of the task types (TMT_RULES, VMT_RULES_VO1). Create, Update and Delete only change the
''' tracked rows; the caller saves the context. Clone runs PK_MAINTENANCE.SP_CLONE_RULE.
''' </summary>
Public Class TmtRulesDao
    ''' <summary>
    ''' Shared with the caller, who saves the changes staged by Create, Update and Delete.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Create uses sequence TMT_RULES_SEQ only for a rule whose id is 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_RULES_SEQ", Context)
    End Function

    ''' <summary>
    ''' Reads the VMT_RULES_VO1 view. An owner or depot of 0 and an empty name or state drop their
    ''' condition, and the name matches case-insensitively as a substring.
    ''' </summary>
    Private Function Filter(OwnerId As Long, DepotId As Long, Name As String, State As String) As IQueryable(Of VMT_RULES_VO1)
        Return From o In Context.VMT_RULES_VO1
               Where o.RUL_DELETED = "N" _
               AndAlso (OwnerId = 0 OrElse o.RUL_OWNER_ID = OwnerId) _
               AndAlso (DepotId = 0 OrElse o.RUL_DEPOT_ID = DepotId) _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.RUL_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.RUL_STATE = State)
               Select o
    End Function

    Public Function GetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional OwnerId As Long = 0, Optional DepotId As Long = 0, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of VMT_RULES_VO1)
        Dim qry = Filter(OwnerId, DepotId, Name, State)
        ' The default order is by id, so paged results always have an order.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RUL_ID)
        ' Skip and Take both 0 return every match; Skip 40 with Take 20 returns matches 41 to 60.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional OwnerId As Long = 0, Optional DepotId As Long = 0, Optional Name As String = Nothing, Optional State As String = Nothing) As Long
        ' Same conditions as GetByFilter, without paging.
        Return Filter(OwnerId, DepotId, Name, State).Count
    End Function

    Public Function GetById(RuleId As Long) As VMT_RULES_VO1
        ' There is no deleted check, so a deleted rule is still returned by its id; the result is
        ' Nothing if the id is absent.
        Return (From o In Context.VMT_RULES_VO1 Where o.RUL_ID = RuleId Select o).FirstOrDefault
    End Function

    ''' <summary>The active rules of a task type, owner and depot (whose name contains Name when
    ''' given), by name.</summary>
    Public Function FindRules(TaskTypeId As Long, OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TMT_RULES)
        ' Unlike Filter, a 0 id is no wildcard here: it matches only rows whose id is 0.
        Return (From o In Context.TMT_RULES
                Where o.RUL_DELETED = "N" AndAlso o.RUL_STATE = "A" AndAlso o.RUL_TASK_TYPE_ID = TaskTypeId _
                AndAlso o.RUL_OWNER_ID = OwnerId AndAlso o.RUL_DEPOT_ID = DepotId _
                AndAlso (String.IsNullOrEmpty(Name) OrElse o.RUL_NAME.ToLower.Contains(Name.ToLower))
                Order By o.RUL_NAME
                Select o).ToList
    End Function

    Public Function GetListTmtPickLabelTypes() As List(Of VMT_PICK_LABEL_TYPES_VO1)
        ' Returns all pick label types from the view, by name, with no deleted or state filter.
        Return (From o In Context.VMT_PICK_LABEL_TYPES_VO1 Order By o.PLT_NAME Select o).ToList
    End Function

    Public Function Create(ByRef o As TMT_RULES, UName As String) As TMT_RULES
        ' A caller-set id is kept.
        If o.RUL_ID = 0 Then o.RUL_ID = GetUID()
        o.RUL_CREATED_BY = UName
        o.RUL_CREATED_ON = GetCurrentDate(Context)
        o.RUL_MODIFIED_BY = UName
        o.RUL_MODIFIED_ON = o.RUL_CREATED_ON
        ' Version starts at 1; Update and Delete each add 1.
        o.RUL_VERSION = 1
        o.RUL_DELETED = "N"
        Context.TMT_RULES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RULES, UName As String) As TMT_RULES
        ' All fifteen copied fields are overwritten from o, so a field left unset in o replaces
        ' the stored value too; the creation fields and the deleted flag stay. An unknown id makes
        ' Find return Nothing, and the next line then throws.
        Dim r = Context.TMT_RULES.Find(o.RUL_ID)
        r.RUL_NAME = o.RUL_NAME
        r.RUL_DESCRIPTION = o.RUL_DESCRIPTION
        r.RUL_TASK_TYPE_ID = o.RUL_TASK_TYPE_ID
        r.RUL_QTY_FUNCTION_ID = o.RUL_QTY_FUNCTION_ID
        r.RUL_OWNER_ID = o.RUL_OWNER_ID
        r.RUL_DEPOT_ID = o.RUL_DEPOT_ID
        r.RUL_STATE = o.RUL_STATE
        r.RUL_PICK_LABELTYPE = o.RUL_PICK_LABELTYPE
        r.RUL_PICK_BY_ORDER = o.RUL_PICK_BY_ORDER
        r.RUL_TASK_BY_ORDER = o.RUL_TASK_BY_ORDER
        r.RUL_POPULATION = o.RUL_POPULATION
        r.RUL_SYNTAX = o.RUL_SYNTAX
        r.RUL_VALIDATE_LPN = o.RUL_VALIDATE_LPN
        r.RUL_VALIDATE_SKU = o.RUL_VALIDATE_SKU
        r.RUL_VALIDATE_LOCATION = o.RUL_VALIDATE_LOCATION
        r.RUL_MODIFIED_BY = UName
        r.RUL_MODIFIED_ON = GetCurrentDate(Context)
        r.RUL_VERSION += 1
        Return r
    End Function

    Public Sub Delete(ByRef Id As Long, UName As String)
        Dim r = Context.TMT_RULES.Find(Id)
        ' Soft delete: Filter and FindRules skip the row afterwards, but GetById still returns it.
        r.RUL_DELETED = "Y"
        r.RUL_MODIFIED_BY = UName
        r.RUL_MODIFIED_ON = GetCurrentDate(Context)
        r.RUL_VERSION += 1
    End Sub

    ''' <summary>Copies a rule with its restrictions and sort criteria to an owner and depot. A
    ''' message other than EXIT_SUCCESS is thrown.</summary>
    Public Sub TmtRulesClone(RuleId As Long, OwnerId As Long, DepotId As Long, User As String)
        ' The output parameter p_msg starts empty and holds the procedure's message after the
        ' call.
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The procedure runs on the database at this call, not when the caller saves the context.
        Context.PK_MAINTENANCE_SP_CLONE_RULE(RuleId, OwnerId, DepotId, User, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
