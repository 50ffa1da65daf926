''' <summary>
''' Conjunctions (AND, OR...) that join the restrictions of a rule. Create, Update and Delete only
''' change the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionConjuctionsDao
    ''' <summary>
    ''' Shared with the caller; queries read it, and changes staged here reach the database only
    ''' when the caller saves it.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Create calls this only for rows whose id is still 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_REST_CONJUCTIONS_SEQ", Me.Context)
    End Function

    ''' <summary>The conjunctions not deleted, by alias, after the "select one" entry.</summary>
    Public Function GetCList() As List(Of TMT_RESTRICTION_CONJUCTIONS)
        Dim SortList As New List(Of TMT_RESTRICTION_CONJUCTIONS)
        ' Built from DropDownListFirstValue, this entry always sits at index 0, before the real
        ' rows.
        SortList.Add(New TMT_RESTRICTION_CONJUCTIONS With {.RSC_ALIAS = DropDownListFirstValue(0), .RSC_ID = DropDownListFirstValue(1)})
        ' Only id, alias and name are read, into new untracked objects, so edits to the returned
        ' list never reach the database.
        For Each o In (From c In Context.TMT_RESTRICTION_CONJUCTIONS Where c.RSC_DELETED = "N" Order By c.RSC_ALIAS Select c.RSC_ID, c.RSC_ALIAS, c.RSC_NAME).ToList
            SortList.Add(New TMT_RESTRICTION_CONJUCTIONS With {.RSC_ID = o.RSC_ID, .RSC_ALIAS = o.RSC_ALIAS, .RSC_NAME = o.RSC_NAME})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' An empty or Nothing argument drops its condition. Name and alias match case-insensitively
    ''' anywhere in the text, so "and" finds both "AND" and "Band", while State must match exactly.
    ''' </summary>
    Private Function Filter(Name As String, CnjAlias As String, State As String) As IQueryable(Of TMT_RESTRICTION_CONJUCTIONS)
        Return From o In Context.TMT_RESTRICTION_CONJUCTIONS
               Where o.RSC_DELETED = "N" _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.RSC_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(CnjAlias) OrElse o.RSC_ALIAS.ToLower.Contains(CnjAlias.ToLower)) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.RSC_STATE = State)
               Select o
    End Function

    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional CnjAlias As String = Nothing, Optional State As String = Nothing) As List(Of TMT_RESTRICTION_CONJUCTIONS)
        Dim qry = Filter(Name, CnjAlias, State)
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RSC_ID)
        ' Skip and Take both 0 return every match; Skip 20 with Take 10 returns matches 21 to 30.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional CnjAlias As String = Nothing, Optional State As String = Nothing) As Long
        ' Uses the same conditions as GetByFilter, so it equals the unpaged length of that result.
        Return Filter(Name, CnjAlias, State).Count
    End Function

    Public Function GetByName(Name As String) As TMT_RESTRICTION_CONJUCTIONS
        ' Whole-name match ignoring case; Nothing when no row that is not deleted matches.
        Return (From o In Context.TMT_RESTRICTION_CONJUCTIONS Where o.RSC_DELETED = "N" AndAlso o.RSC_NAME.ToLower = Name.ToLower Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_CONJUCTIONS, ByVal UName As String) As TMT_RESTRICTION_CONJUCTIONS
        If o.RSC_ID = 0 Then o.RSC_ID = GetUID()
        o.RSC_CREATED_BY = UName
        o.RSC_CREATED_ON = GetCurrentDate(Me.Context)
        o.RSC_MODIFIED_BY = UName
        ' Created and modified get the same timestamp on a new row.
        o.RSC_MODIFIED_ON = o.RSC_CREATED_ON
        o.RSC_VERSION = 1
        o.RSC_DELETED = "N"
        Context.TMT_RESTRICTION_CONJUCTIONS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_CONJUCTIONS, ByVal UName As String) As TMT_RESTRICTION_CONJUCTIONS
        ' Only name, alias and state are copied; the created fields and the deleted flag keep
        ' their stored values. An unknown id makes Find return Nothing, and the next line then
        ' throws.
        Dim Item = Context.TMT_RESTRICTION_CONJUCTIONS.Find(o.RSC_ID)
        Item.RSC_NAME = o.RSC_NAME
        Item.RSC_ALIAS = o.RSC_ALIAS
        Item.RSC_STATE = o.RSC_STATE
        Item.RSC_MODIFIED_BY = UName
        Item.RSC_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSC_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Dim Item = Context.TMT_RESTRICTION_CONJUCTIONS.Find(Id)
        ' The row stays in the table, but every query in this class skips it.
        Item.RSC_DELETED = "Y"
        Item.RSC_MODIFIED_BY = UName
        Item.RSC_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSC_VERSION += 1
    End Sub

    ''' <summary>True when no restriction still uses the conjunction, so it may be deleted.</summary>
    Public Function EnabledToDeleted(ByVal ConjuctionId As Long) As Boolean
        ' Deleted restrictions do not count.
        Return Not Context.TMT_RESTRICTIONS.Any(Function(r) r.RES_CONJUCTION_ID = ConjuctionId AndAlso r.RES_DELETED = "N")
    End Function
End Class
