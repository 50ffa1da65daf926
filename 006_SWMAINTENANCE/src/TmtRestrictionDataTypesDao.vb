''' <summary>
''' Data types of restriction operands, and whether their values go quoted. Create, Update and
''' Delete only change the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionDataTypesDao
    ''' <summary>
    ''' Shared with the caller, who saves the changes that Create, Update and Delete stage in it.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Called by Create only when the new row's id is 0; ids come from TMT_REST_DATATYPES_SEQ.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_REST_DATATYPES_SEQ", Me.Context)
    End Function

    ''' <summary>The data types not deleted, by alias, after the "select one" entry.</summary>
    Public Function GetCList() As List(Of TMT_RESTRICTION_DATATYPES)
        Dim SortList As New List(Of TMT_RESTRICTION_DATATYPES)
        ' This entry from DropDownListFirstValue always comes first, ahead of the alias-ordered
        ' rows.
        SortList.Add(New TMT_RESTRICTION_DATATYPES With {.RDT_ALIAS = DropDownListFirstValue(0), .RDT_ID = DropDownListFirstValue(1)})
        ' Id, alias, name and the quote flag are read into new untracked objects; their other
        ' columns stay unset in the list.
        For Each o In (From d In Context.TMT_RESTRICTION_DATATYPES Where d.RDT_DELETED = "N" Order By d.RDT_ALIAS Select d.RDT_ID, d.RDT_ALIAS, d.RDT_NAME, d.RDT_QUOTE).ToList
            SortList.Add(New TMT_RESTRICTION_DATATYPES With {.RDT_ID = o.RDT_ID, .RDT_ALIAS = o.RDT_ALIAS, .RDT_NAME = o.RDT_NAME, .RDT_QUOTE = o.RDT_QUOTE})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' Name and alias match case-insensitively as substrings, and Quote matches exactly. Each empty
    ''' or Nothing argument is left out, so Filter(Nothing, Nothing, Nothing) yields all rows not
    ''' deleted.
    ''' </summary>
    Private Function Filter(Name As String, DataTypeAlias As String, Quote As String) As IQueryable(Of TMT_RESTRICTION_DATATYPES)
        Return From o In Context.TMT_RESTRICTION_DATATYPES
               Where o.RDT_DELETED = "N" _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.RDT_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(DataTypeAlias) OrElse o.RDT_ALIAS.ToLower.Contains(DataTypeAlias.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Quote) OrElse o.RDT_QUOTE = Quote)
               Select o
    End Function

    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional DataTypeAlias As String = Nothing, Optional Quote As String = Nothing) As List(Of TMT_RESTRICTION_DATATYPES)
        Dim qry = Filter(Name, DataTypeAlias, Quote)
        ' Paging needs an order, so without a sort expression rows go by id.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RDT_ID)
        ' With Skip and Take both 0 the whole result is returned; a Take of 0 with any other Skip
        ' returns an empty list.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional DataTypeAlias As String = Nothing, Optional Quote As String = Nothing) As Long
        ' Same conditions as GetByFilter, without paging.
        Return Filter(Name, DataTypeAlias, Quote).Count
    End Function

    Public Function GetByName(Name As String) As TMT_RESTRICTION_DATATYPES
        ' Nothing when no data type that is not deleted has this name, ignoring case.
        Return (From o In Context.TMT_RESTRICTION_DATATYPES Where o.RDT_DELETED = "N" AndAlso o.RDT_NAME.ToLower = Name.ToLower Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_DATATYPES, ByVal UName As String) As TMT_RESTRICTION_DATATYPES
        ' A caller-supplied id is kept.
        If o.RDT_ID = 0 Then o.RDT_ID = GetUID()
        o.RDT_CREATED_BY = UName
        o.RDT_CREATED_ON = GetCurrentDate(Me.Context)
        o.RDT_MODIFIED_BY = UName
        o.RDT_MODIFIED_ON = o.RDT_CREATED_ON
        ' Version is 1 on create; each Update and Delete adds 1.
        o.RDT_VERSION = 1
        o.RDT_DELETED = "N"
        Context.TMT_RESTRICTION_DATATYPES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_DATATYPES, ByVal UName As String) As TMT_RESTRICTION_DATATYPES
        ' Name, alias, quote flag and state are copied from o; the creation fields and the deleted
        ' flag keep their stored values.
        Dim Item = Context.TMT_RESTRICTION_DATATYPES.Find(o.RDT_ID)
        Item.RDT_NAME = o.RDT_NAME
        Item.RDT_ALIAS = o.RDT_ALIAS
        Item.RDT_QUOTE = o.RDT_QUOTE
        Item.RDT_STATE = o.RDT_STATE
        Item.RDT_MODIFIED_BY = UName
        Item.RDT_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RDT_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Dim Item = Context.TMT_RESTRICTION_DATATYPES.Find(Id)
        ' Later queries here treat the row as gone, but it stays in the table.
        Item.RDT_DELETED = "Y"
        Item.RDT_MODIFIED_BY = UName
        Item.RDT_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RDT_VERSION += 1
    End Sub

    ''' <summary>True when no attribute or operand type still uses the data type.</summary>
    Public Function EnabledToDeleted(ByVal DataTypeId As Long) As Boolean
        ' Both checks must find no live user of the type: a single attribute or operand type that
        ' is not deleted makes this False.
        Return Not Context.TMT_RESTRICTION_ATTRIBUTES.Any(Function(a) a.RSA_DATA_TYPE_ID = DataTypeId AndAlso a.RSA_DELETED = "N") _
           AndAlso Not Context.TMT_RESTRICTION_OPERANDTYPES.Any(Function(t) t.RAT_DATA_TYPE_ID = DataTypeId AndAlso t.RAT_DELETED = "N")
    End Function
End Class
