''' <summary>
''' Operand types of restrictions (a constant or a value of the task) with their data type. Create,
''' Update and Delete only change the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionOperandTypesDao
    ''' <summary>
    ''' Shared with the caller, who saves what Create, Update and Delete stage here.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Ids come from TMT_REST_OPERANDTYPES_SEQ; Create asks for one only when the id is 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_REST_OPERANDTYPES_SEQ", Me.Context)
    End Function

    ''' <summary>The operand types not deleted (of one data type unless DataTypeId is 0), by alias,
    ''' after the "select one" entry.</summary>
    Public Function GetCList(DataTypeId As Long) As List(Of TMT_RESTRICTION_OPERANDTYPES)
        Dim SortList As New List(Of TMT_RESTRICTION_OPERANDTYPES)
        ' Always the first entry, built from DropDownListFirstValue.
        SortList.Add(New TMT_RESTRICTION_OPERANDTYPES With {.RAT_ALIAS = DropDownListFirstValue(0), .RAT_ID = DropDownListFirstValue(1)})
        ' Only id, alias, data type and constant flag are loaded, into new untracked objects.
        For Each o In (From t In Context.TMT_RESTRICTION_OPERANDTYPES Where t.RAT_DELETED = "N" AndAlso (DataTypeId = 0 OrElse t.RAT_DATA_TYPE_ID = DataTypeId) Order By t.RAT_ALIAS
                       Select t.RAT_ID, t.RAT_ALIAS, t.RAT_DATA_TYPE_ID, t.RAT_IS_CONSTANT).ToList
            SortList.Add(New TMT_RESTRICTION_OPERANDTYPES With {.RAT_ID = o.RAT_ID, .RAT_ALIAS = o.RAT_ALIAS, .RAT_DATA_TYPE_ID = o.RAT_DATA_TYPE_ID, .RAT_IS_CONSTANT = o.RAT_IS_CONSTANT})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' Reads the VMT_REST_OPERANDTYPES_VO1 view. A DataTypeId of 0 and empty texts drop their
    ''' conditions; the alias matches case-insensitively as a substring, and the constant flag and
    ''' state must match exactly.
    ''' </summary>
    Private Function Filter(DataTypeId As Long, OpdAlias As String, IsConstant As String, State As String) As IQueryable(Of VMT_REST_OPERANDTYPES_VO1)
        Return From o In Context.VMT_REST_OPERANDTYPES_VO1
               Where o.RAT_DELETED = "N" _
               AndAlso (DataTypeId = 0 OrElse o.RAT_DATA_TYPE_ID = DataTypeId) _
               AndAlso (String.IsNullOrEmpty(OpdAlias) OrElse o.RAT_ALIAS.ToLower.Contains(OpdAlias.ToLower)) _
               AndAlso (String.IsNullOrEmpty(IsConstant) OrElse o.RAT_IS_CONSTANT = IsConstant) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.RAT_STATE = State)
               Select o
    End Function

    ''' <summary>
    ''' The optional IsConstant comes before OpdAlias here, the reverse of GetCountByFilter and
    ''' Filter, so positional callers must follow each signature.
    ''' </summary>
    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional DataTypeId As Long = 0, Optional IsConstant As String = Nothing, Optional OpdAlias As String = Nothing, Optional State As String = Nothing) As List(Of VMT_REST_OPERANDTYPES_VO1)
        Dim qry = Filter(DataTypeId, OpdAlias, IsConstant, State)
        ' Rows go by id when no sort expression is given, so paging always has an order.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RAT_ID)
        ' Both 0 returns everything; Skip 10 with Take 5 returns matches 11 to 15.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional DataTypeId As Long = 0, Optional OpdAlias As String = Nothing, Optional IsConstant As String = Nothing, Optional State As String = Nothing) As Long
        Return Filter(DataTypeId, OpdAlias, IsConstant, State).Count
    End Function

    ''' <summary>The operand type of a data type with this alias, if one is not deleted.</summary>
    Public Function GetByName(DataTypeId As Long, OpdAlias As String) As VMT_REST_OPERANDTYPES_VO1
        ' Exact alias, ignoring case, within one data type; the same alias under another data type
        ' does not match.
        Return (From o In Context.VMT_REST_OPERANDTYPES_VO1 Where o.RAT_DELETED = "N" AndAlso o.RAT_DATA_TYPE_ID = DataTypeId AndAlso o.RAT_ALIAS.ToLower = OpdAlias.ToLower Select o).FirstOrDefault
    End Function

    Public Function GetById(Id As Long) As TMT_RESTRICTION_OPERANDTYPES
        ' Find returns the row whatever its deleted flag, and Nothing for an unknown id.
        Return Context.TMT_RESTRICTION_OPERANDTYPES.Find(Id)
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_OPERANDTYPES, ByVal UName As String) As TMT_RESTRICTION_OPERANDTYPES
        ' Keeps a caller-set id.
        If o.RAT_ID = 0 Then o.RAT_ID = GetUID()
        o.RAT_CREATED_BY = UName
        o.RAT_CREATED_ON = GetCurrentDate(Me.Context)
        o.RAT_MODIFIED_BY = UName
        ' Same timestamp as created.
        o.RAT_MODIFIED_ON = o.RAT_CREATED_ON
        o.RAT_VERSION = 1
        o.RAT_DELETED = "N"
        Context.TMT_RESTRICTION_OPERANDTYPES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_OPERANDTYPES, ByVal UName As String) As TMT_RESTRICTION_OPERANDTYPES
        ' Copies alias, data type, constant flag and state; the creation fields and the deleted
        ' flag stay. An unknown id makes Find return Nothing, and the next line then throws.
        Dim Item = Context.TMT_RESTRICTION_OPERANDTYPES.Find(o.RAT_ID)
        Item.RAT_ALIAS = o.RAT_ALIAS
        Item.RAT_DATA_TYPE_ID = o.RAT_DATA_TYPE_ID
        Item.RAT_IS_CONSTANT = o.RAT_IS_CONSTANT
        Item.RAT_STATE = o.RAT_STATE
        Item.RAT_MODIFIED_BY = UName
        Item.RAT_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RAT_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Dim Item = Context.TMT_RESTRICTION_OPERANDTYPES.Find(Id)
        ' The row remains, but the filtered queries here skip it.
        Item.RAT_DELETED = "Y"
        Item.RAT_MODIFIED_BY = UName
        Item.RAT_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RAT_VERSION += 1
    End Sub

    ''' <summary>1 when an operand still uses the operand type, 2 when a restriction does, else 0.</summary>
    Public Function EnabledToDeleted(ByVal OperandTypeId As Long) As Long
        ' Operands are checked first, so a type used by both an operand and a restriction gives 1;
        ' deleted users never count.
        If Context.TMT_RESTRICTION_OPERANDS.Any(Function(o) o.ROP_OPERANDTYPE_ID = OperandTypeId AndAlso o.ROP_DELETED = "N") Then Return 1
        If Context.TMT_RESTRICTIONS.Any(Function(r) r.RES_OPERANDTYPE_ID = OperandTypeId AndAlso r.RES_DELETED = "N") Then Return 2
        Return 0
    End Function
End Class
