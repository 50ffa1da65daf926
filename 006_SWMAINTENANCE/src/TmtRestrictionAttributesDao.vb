''' <summary>
''' Attributes (columns) of the restriction objects, with their data type. Create, Update and
''' Delete only change the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionAttributesDao
    ''' <summary>
    ''' Every change is made on this context's tracked rows, and nothing is written until the
    ''' context is saved.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        ' Ids come from the TMT_REST_ATTRIBUTES_SEQ sequence rather than from the table, so Create
        ' can set the key before the row is saved.
        Return GetSequence("TMT_REST_ATTRIBUTES_SEQ", Me.Context)
    End Function

    ''' <summary>The attributes not deleted (of one object unless ObjectId is 0), by alias, after the
    ''' "select one" entry.</summary>
    Public Function GetCList(Optional ObjectId As Long = 0) As List(Of TMT_RESTRICTION_ATTRIBUTES)
        ' The list is built in memory, with the placeholder first and then one new object per row.
        ' These objects are not attached to the context, and only the six copied columns are
        ' filled.
        Dim SortList As New List(Of TMT_RESTRICTION_ATTRIBUTES)
        ' Whatever ObjectId is, the placeholder always sits at index 0. A query with no rows still
        ' gives a list of one item.
        SortList.Add(New TMT_RESTRICTION_ATTRIBUTES With {.RSA_ALIAS = DropDownListFirstValue(0), .RSA_ID = DropDownListFirstValue(1)})
        ' The query selects plain columns and copies them after ToList, because Entity Framework
        ' does not allow a mapped entity type to be built inside the query.
        For Each o In (From a In Context.TMT_RESTRICTION_ATTRIBUTES Where a.RSA_DELETED = "N" AndAlso (ObjectId = 0 OrElse a.RSA_OBJECT_ID = ObjectId) Order By a.RSA_ALIAS
                       Select a.RSA_ID, a.RSA_ALIAS, a.RSA_NAME, a.RSA_OBJECT_ID, a.RSA_DATA_TYPE_ID, a.RSA_QUERYABLE).ToList
            SortList.Add(New TMT_RESTRICTION_ATTRIBUTES With {.RSA_ID = o.RSA_ID, .RSA_ALIAS = o.RSA_ALIAS, .RSA_NAME = o.RSA_NAME, .RSA_OBJECT_ID = o.RSA_OBJECT_ID, .RSA_DATA_TYPE_ID = o.RSA_DATA_TYPE_ID, .RSA_QUERYABLE = o.RSA_QUERYABLE})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' Only rows not deleted are kept. An empty text or an id of 0 drops its condition. Name, alias
    ''' and description match case-insensitively as substrings, while state and queryable must match
    ''' exactly.
    ''' </summary>
    Private Function Filter(Name As String, AttAlias As String, ObjectId As Long, DataTypeId As Long, State As String, Description As String, Queryable As String) As IQueryable(Of VMT_REST_ATTRIBUTES_VO1)
        Return From o In Context.VMT_REST_ATTRIBUTES_VO1
               Where o.RSA_DELETED = "N" _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.RSA_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(AttAlias) OrElse o.RSA_ALIAS.ToLower.Contains(AttAlias.ToLower)) _
               AndAlso (ObjectId = 0 OrElse o.RSA_OBJECT_ID = ObjectId) _
               AndAlso (DataTypeId = 0 OrElse o.RSA_DATA_TYPE_ID = DataTypeId) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.RSA_STATE = State) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.RSA_DESCRIPTION.ToLower.Contains(Description.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Queryable) OrElse o.RSA_QUERYABLE = Queryable)
               Select o
    End Function

    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional AttAlias As String = Nothing, Optional ObjectId As Long = 0, Optional DataTypeId As Long = 0, Optional State As String = Nothing, Optional Description As String = Nothing, Optional Queryable As String = Nothing) As List(Of VMT_REST_ATTRIBUTES_VO1)
        Dim qry = Filter(Name, AttAlias, ObjectId, DataTypeId, State, Description, Queryable)
        ' Without a sort expression, rows come in id order. A sort expression goes through the
        ' OrderBy function that takes text.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RSA_ID)
        ' Both 0 return every row. Otherwise the sorted rows are cut to one page.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional AttAlias As String = Nothing, Optional ObjectId As Long = 0, Optional DataTypeId As Long = 0, Optional State As String = Nothing, Optional Description As String = Nothing, Optional Queryable As String = Nothing) As Long
        ' Same filter as GetByFilter, so the count matches its pages. The count is returned as a
        ' Long.
        Return Filter(Name, AttAlias, ObjectId, DataTypeId, State, Description, Queryable).Count
    End Function

    ''' <summary>The attribute of an object with this column name, if one is not deleted.</summary>
    Public Function GetByName(ObjectId As Long, Name As String) As VMT_REST_ATTRIBUTES_VO1
        ' Unlike Filter, this compares whole names case-insensitively. It gives Nothing when no
        ' row matches.
        Return (From o In Context.VMT_REST_ATTRIBUTES_VO1 Where o.RSA_DELETED = "N" AndAlso o.RSA_OBJECT_ID = ObjectId AndAlso o.RSA_NAME.ToLower = Name.ToLower Select o).FirstOrDefault
    End Function

    Public Function GetById(Id As Long) As TMT_RESTRICTION_ATTRIBUTES
        ' Find looks first among the rows the context already tracks, then in the database. It
        ' returns Nothing when the id is unknown.
        Return Context.TMT_RESTRICTION_ATTRIBUTES.Find(Id)
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_ATTRIBUTES, ByVal UName As String) As TMT_RESTRICTION_ATTRIBUTES
        ' An id of 0 marks a new row and takes the next sequence value. Any other id the caller
        ' set is kept as it is.
        If o.RSA_ID = 0 Then o.RSA_ID = GetUID()
        o.RSA_CREATED_BY = UName
        ' A single reading of the current date fills both the created and the modified date, so
        ' the two are equal on a new row.
        o.RSA_CREATED_ON = GetCurrentDate(Me.Context)
        o.RSA_MODIFIED_BY = UName
        o.RSA_MODIFIED_ON = o.RSA_CREATED_ON
        ' Version starts at 1, and Update and Delete each raise it by one.
        o.RSA_VERSION = 1
        o.RSA_DELETED = "N"
        Context.TMT_RESTRICTION_ATTRIBUTES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_ATTRIBUTES, ByVal UName As String) As TMT_RESTRICTION_ATTRIBUTES
        ' The id must exist. Find otherwise gives Nothing, and setting the fields below then
        ' throws.
        Dim Item = Context.TMT_RESTRICTION_ATTRIBUTES.Find(o.RSA_ID)
        ' Only the editable fields are copied. The creation fields and the deleted flag keep their
        ' stored values.
        Item.RSA_NAME = o.RSA_NAME
        Item.RSA_ALIAS = o.RSA_ALIAS
        Item.RSA_DESCRIPTION = o.RSA_DESCRIPTION
        Item.RSA_OBJECT_ID = o.RSA_OBJECT_ID
        Item.RSA_DATA_TYPE_ID = o.RSA_DATA_TYPE_ID
        Item.RSA_QUERYABLE = o.RSA_QUERYABLE
        Item.RSA_EXPRESSION = o.RSA_EXPRESSION
        Item.RSA_STATE = o.RSA_STATE
        Item.RSA_MODIFIED_BY = UName
        Item.RSA_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSA_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        ' The row is only flagged as deleted, so it stays in the table. Filter, GetCList and
        ' GetByName then skip it. The id must exist, as in Update.
        Dim Item = Context.TMT_RESTRICTION_ATTRIBUTES.Find(Id)
        Item.RSA_DELETED = "Y"
        Item.RSA_MODIFIED_BY = UName
        Item.RSA_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSA_VERSION += 1
    End Sub

    ''' <summary>True when no restriction or sort criterion still uses the attribute.</summary>
    Public Function EnabledToDeleted(ByVal AttributeId As Long) As Boolean
        ' Only restrictions and sort criteria that are not deleted count, so rows already flagged
        ' as deleted never block. Delete does not call this check itself, so the caller has to
        ' call it first.
        Return Not Context.TMT_RESTRICTIONS.Any(Function(r) r.RES_ATTRIBUTE_ID = AttributeId AndAlso r.RES_DELETED = "N") _
           AndAlso Not Context.TMT_RULE_SORTCRITERIA.Any(Function(s) s.RLS_ATTRIBUTE_ID = AttributeId AndAlso s.RLS_DELETED = "N")
    End Function
End Class
