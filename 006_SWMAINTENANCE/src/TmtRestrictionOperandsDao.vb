''' <summary>
''' Operands of restrictions, each of an operand type. Create, Update and Delete only change the
''' tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionOperandsDao
    ''' <summary>
    ''' Shared with the caller, who saves the staged changes.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Uses sequence TMT_REST_OPERANDS_SEQ; Create calls this only for an id of 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_REST_OPERANDS_SEQ", Me.Context)
    End Function

    ''' <summary>The operands not deleted (of one operand type unless OperandType is 0), by alias,
    ''' after the "select one" entry.</summary>
    Public Function GetCList(Optional OperandType As Long = 0) As List(Of TMT_RESTRICTION_OPERANDS)
        Dim SortList As New List(Of TMT_RESTRICTION_OPERANDS)
        ' Always first in the list, built from DropDownListFirstValue.
        SortList.Add(New TMT_RESTRICTION_OPERANDS With {.ROP_ALIAS = DropDownListFirstValue(0), .ROP_ID = DropDownListFirstValue(1)})
        ' OperandType 0 lists all operands; e.g. 3 keeps operands whose ROP_OPERANDTYPE_ID is 3.
        ' Only id, alias, name and operand type are loaded, into new untracked objects.
        For Each o In (From p In Context.TMT_RESTRICTION_OPERANDS Where p.ROP_DELETED = "N" AndAlso (OperandType = 0 OrElse p.ROP_OPERANDTYPE_ID = OperandType) Order By p.ROP_ALIAS
                       Select p.ROP_ID, p.ROP_ALIAS, p.ROP_NAME, p.ROP_OPERANDTYPE_ID).ToList
            SortList.Add(New TMT_RESTRICTION_OPERANDS With {.ROP_ID = o.ROP_ID, .ROP_ALIAS = o.ROP_ALIAS, .ROP_NAME = o.ROP_NAME, .ROP_OPERANDTYPE_ID = o.ROP_OPERANDTYPE_ID})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' Queries the VMT_REST_OPERANDS_VO1 view. Name, alias and description match case-insensitively
    ''' as substrings and state matches exactly; an empty text or an OperandTypeId of 0 adds no
    ''' condition.
    ''' </summary>
    Private Function Filter(Name As String, OpdAlias As String, OperandTypeId As Long, Description As String, State As String) As IQueryable(Of VMT_REST_OPERANDS_VO1)
        Return From o In Context.VMT_REST_OPERANDS_VO1
               Where o.ROP_DELETED = "N" _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.ROP_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(OpdAlias) OrElse o.ROP_ALIAS.ToLower.Contains(OpdAlias.ToLower)) _
               AndAlso (OperandTypeId = 0 OrElse o.ROP_OPERANDTYPE_ID = OperandTypeId) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.ROP_DESCRIPTION.ToLower.Contains(Description.ToLower)) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.ROP_STATE = State)
               Select o
    End Function

    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional OpdAlias As String = Nothing, Optional OperandTypeId As Long = 0, Optional Description As String = Nothing, Optional State As String = Nothing) As List(Of VMT_REST_OPERANDS_VO1)
        Dim qry = Filter(Name, OpdAlias, OperandTypeId, Description, State)
        ' The default order is by id, so pages are taken from an ordered result.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.ROP_ID)
        ' Skip and Take both 0 return all matches; a Take of 0 with a nonzero Skip returns none.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional OpdAlias As String = Nothing, Optional OperandTypeId As Long = 0, Optional Description As String = Nothing, Optional State As String = Nothing) As Long
        ' Same conditions as GetByFilter, unpaged.
        Return Filter(Name, OpdAlias, OperandTypeId, Description, State).Count
    End Function

    Public Function GetByName(Name As String) As VMT_REST_OPERANDS_VO1
        ' Searches all operand types and returns the first row not deleted whose name equals Name
        ' ignoring case, or Nothing.
        Return (From o In Context.VMT_REST_OPERANDS_VO1 Where o.ROP_DELETED = "N" AndAlso o.ROP_NAME.ToLower = Name.ToLower Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_OPERANDS, ByVal UName As String) As TMT_RESTRICTION_OPERANDS
        ' Caller-set ids are kept.
        If o.ROP_ID = 0 Then o.ROP_ID = GetUID()
        o.ROP_CREATED_BY = UName
        o.ROP_CREATED_ON = GetCurrentDate(Me.Context)
        o.ROP_MODIFIED_BY = UName
        ' Created and modified start equal.
        o.ROP_MODIFIED_ON = o.ROP_CREATED_ON
        o.ROP_VERSION = 1
        o.ROP_DELETED = "N"
        Context.TMT_RESTRICTION_OPERANDS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_OPERANDS, ByVal UName As String) As TMT_RESTRICTION_OPERANDS
        ' Copies name, alias, description, operand type and state; the creation fields and the
        ' deleted flag keep their stored values. Find returns Nothing for an unknown id, and the
        ' next line then throws.
        Dim Item = Context.TMT_RESTRICTION_OPERANDS.Find(o.ROP_ID)
        Item.ROP_NAME = o.ROP_NAME
        Item.ROP_ALIAS = o.ROP_ALIAS
        Item.ROP_DESCRIPTION = o.ROP_DESCRIPTION
        Item.ROP_OPERANDTYPE_ID = o.ROP_OPERANDTYPE_ID
        Item.ROP_STATE = o.ROP_STATE
        Item.ROP_MODIFIED_BY = UName
        Item.ROP_MODIFIED_ON = GetCurrentDate(Me.Context)
        ' Version counts changes: 1 at creation, plus 1 for each Update or Delete.
        Item.ROP_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Dim Item = Context.TMT_RESTRICTION_OPERANDS.Find(Id)
        ' Soft delete; every query in this class then skips the row.
        Item.ROP_DELETED = "Y"
        Item.ROP_MODIFIED_BY = UName
        Item.ROP_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.ROP_VERSION += 1
    End Sub

    ''' <summary>1 when a restriction still uses the operand, else 0.</summary>
    Public Function EnabledToDeleted(ByVal OperandsId As Long) As Long
        ' Only restrictions not deleted count, so an operand used only by deleted restrictions
        ' yields 0.
        Return If(Context.TMT_RESTRICTIONS.Any(Function(r) r.RES_OPERAND_ID = OperandsId AndAlso r.RES_DELETED = "N"), 1, 0)
    End Function
End Class
