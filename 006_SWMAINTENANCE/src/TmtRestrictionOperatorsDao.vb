' Data access for restriction operator records, working through a MaintenanceContext supplied by
' the caller. Reads skip soft-deleted rows, those whose ROP_DELETED is not "N". Create, Update and
' Delete only stamp audit fields and change tracked entities. No method here calls SaveChanges, so
' nothing is persisted until the caller commits the same context. Every catch rethrows the
' original exception unchanged.
Imports System.Data.Entity

Public Class TmtRestrictionOperatorsDao
    ''' <summary>
    ''' Shared with the caller, so entities added or changed here are committed by whoever saves
    ''' this context.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Try
            GetUID = GetSequence("TMT_REST_OPERATORS_SEQ", Me.Context)
        Catch Ex As Exception
            Throw
        End Try
    End Function
    Public Function GetCList() As List(Of TMT_RESTRICTION_OPERATORS)
        Try
            ' Sorts by lower-cased alias so the order ignores case. Only three columns are
            ' selected, and they are copied into new entities below.
            Dim qry = From o In Context.TMT_RESTRICTION_OPERATORS Where o.ROP_DELETED = "N" Order By o.ROP_ALIAS.ToLower
                      Select o.ROP_ALIAS, o.ROP_ID, o.ROP_HASOPERAND
            Dim SortList As New List(Of TMT_RESTRICTION_OPERATORS)
            ' A placeholder entry built from DropDownListFirstValue always sits at index 0, ahead
            ' of the sorted rows, with an empty ROP_HASOPERAND.
            Dim ItemWhole As New TMT_RESTRICTION_OPERATORS
            ItemWhole.ROP_ALIAS = DropDownListFirstValue(0)
            ItemWhole.ROP_ID = DropDownListFirstValue(1)
            ItemWhole.ROP_HASOPERAND = ""
            SortList.Add(ItemWhole)
            For Each o In qry
                Dim Item As New TMT_RESTRICTION_OPERATORS
                Item.ROP_ID = o.ROP_ID
                Item.ROP_ALIAS = o.ROP_ALIAS
                Item.ROP_HASOPERAND = o.ROP_HASOPERAND
                SortList.Add(Item)
            Next
            GetCList = SortList
        Catch Ex As Exception
            Throw
        End Try
    End Function
    Public Function GetById(OperatorId As Long) As TMT_RESTRICTION_OPERATORS
        Try
            Dim qry = From o In Context.TMT_RESTRICTION_OPERATORS Where o.ROP_ID = OperatorId
                      Select o
            GetById = qry.FirstOrDefault
        Catch Ex As Exception
            Throw
        End Try
    End Function
    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional OprAlias As String = Nothing, Optional HasOperand As String = Nothing, Optional State As String = Nothing) As List(Of TMT_RESTRICTION_OPERATORS)
        Try
            ' Name, state and alias are case-insensitive substring matches. HasOperand must match
            ' exactly, ignoring case. A filter left as Nothing is not applied, and HasOperand is
            ' also ignored when empty.
            Dim qry = From o In Context.TMT_RESTRICTION_OPERATORS _
                        Where o.ROP_DELETED = "N" _
                        AndAlso (o.ROP_NAME.ToLower.Contains(Name.ToLower) Or Name = Nothing) _
                        AndAlso (o.ROP_STATE.ToLower.Contains(State.ToLower) Or State Is Nothing) _
                        AndAlso (o.ROP_ALIAS.ToLower.Contains(OprAlias.ToLower) Or OprAlias Is Nothing) _
                        AndAlso (o.ROP_HASOPERAND.ToLower = HasOperand.ToLower Or String.IsNullOrEmpty(HasOperand))
                        Select o
            ' Without a sort expression the rows come back in whatever order the store returns.
            If SortExpression IsNot Nothing Then
                qry = OrderBy(qry, SortExpression)
            End If
            ' A Long compared with Nothing tests for 0. Skip 0 with Take 0 returns every row, but
            ' Skip 10 with Take 0 returns an empty list.
            If Skip = Nothing And Take = Nothing Then
                GetByFilter = qry.ToList
            Else
                GetByFilter = qry.Skip(Skip).Take(Take).ToList
            End If
        Catch Ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Uses the same conditions as GetByFilter so a total matches the rows being paged, and the two
    ''' must be changed together.
    ''' </summary>
    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional OprAlias As String = Nothing, Optional HasOperand As String = Nothing, Optional State As String = Nothing) As Long
        Try
            Dim qry = From o In Context.TMT_RESTRICTION_OPERATORS _
                        Where o.ROP_DELETED = "N" _
                        AndAlso (o.ROP_NAME.ToLower.Contains(Name.ToLower) Or Name = Nothing) _
                        AndAlso (o.ROP_STATE.ToLower.Contains(State.ToLower) Or State Is Nothing) _
                        AndAlso (o.ROP_ALIAS.ToLower.Contains(OprAlias.ToLower) Or OprAlias Is Nothing) _
                        AndAlso (o.ROP_HASOPERAND.ToLower = HasOperand.ToLower Or String.IsNullOrEmpty(HasOperand))
                        Select o
            GetCountByFilter = qry.Count
        Catch Ex As Exception
            Throw
        End Try
    End Function
    Public Function Create(ByRef o As TMT_RESTRICTION_OPERATORS, ByVal UName As String) As TMT_RESTRICTION_OPERATORS
        Try
            ' An ID of 0 gets a new key from the sequence; any other ID is kept as given.
            If o.ROP_ID = 0 Then o.ROP_ID = GetUID()
            o.ROP_CREATED_BY = UName
            o.ROP_CREATED_ON = GetCurrentDate(Me.Context)
            o.ROP_MODIFIED_BY = UName
            ' Created and modified times share one timestamp, and the version starts at 1.
            o.ROP_MODIFIED_ON = o.ROP_CREATED_ON
            o.ROP_VERSION = 1
            o.ROP_DELETED = "N"
            Context.TMT_RESTRICTION_OPERATORS.Add(o)
            Create = o
        Catch Ex As Exception
            Throw
        End Try
    End Function
    Public Function Update(ByRef o As TMT_RESTRICTION_OPERATORS, ByVal UName As String) As TMT_RESTRICTION_OPERATORS
        Try
            ' Find returns the entity the context already tracks, or loads it. Only the editable
            ' fields are copied over; the creation fields and the deleted flag are left unchanged.
            Dim Item = Context.TMT_RESTRICTION_OPERATORS.Find(o.ROP_ID)
            Item.ROP_ID = o.ROP_ID
            Item.ROP_NAME = o.ROP_NAME
            Item.ROP_ALIAS = o.ROP_ALIAS
            Item.ROP_STATE = o.ROP_STATE
            Item.ROP_HASOPERAND = o.ROP_HASOPERAND
            Item.ROP_MODIFIED_BY = UName
            Item.ROP_MODIFIED_ON = GetCurrentDate(Me.Context)
            Item.ROP_VERSION += 1
            Update = Item
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Try
            ' This is a soft delete: the row stays in the table, flagged "Y", so every filtered
            ' read here skips it.
            Dim Item = Context.TMT_RESTRICTION_OPERATORS.Find(Id)
            Item.ROP_DELETED = "Y"
            Item.ROP_MODIFIED_BY = UName
            Item.ROP_MODIFIED_ON = GetCurrentDate(Me.Context)
            Item.ROP_VERSION += 1
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when any restriction that is not deleted still references this operator, and 0
    ''' otherwise.
    ''' </summary>
    Public Function EnabledToDeleted(ByVal OperatorsId As Long) As Long
        Try
            EnabledToDeleted = 0
            Dim qry = From o In Context.TMT_RESTRICTIONS Where o.RES_OPERATOR_ID = OperatorsId _
            AndAlso o.RES_DELETED = "N"
             Select o
            If qry.Count > 0 Then
                EnabledToDeleted = 1
            Else
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function GetByName(Name As String) As TMT_RESTRICTION_OPERATORS
        Try
            ' Exact name match ignoring case, among records that are not deleted. If names repeat,
            ' the first match is returned; if none match, the result is Nothing.
            Dim qry = From o In Context.TMT_RESTRICTION_OPERATORS Where o.ROP_DELETED = "N" AndAlso o.ROP_NAME.ToLower = Name.ToLower
                      Select o
            GetByName = qry.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
