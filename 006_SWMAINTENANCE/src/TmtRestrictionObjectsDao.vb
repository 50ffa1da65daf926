''' <summary>
''' Tables or views a task type's restrictions may query. Create, Update and Delete only change
''' the tracked rows; the caller saves the context.
''' </summary>
Public Class TmtRestrictionObjectsDao
    ''' <summary>
    ''' Shared with the caller, who saves the changes staged here.
    ''' </summary>
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Create draws from TMT_REST_OBJECTS_SEQ only for rows whose id is 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_REST_OBJECTS_SEQ", Me.Context)
    End Function

    ''' <summary>The objects not deleted (of one task type unless TaskTypeId is 0), by alias, after
    ''' the "select one" entry.</summary>
    Public Function GetCList(Optional TaskTypeId As Long = 0) As List(Of TMT_RESTRICTION_OBJECTS)
        Dim SortList As New List(Of TMT_RESTRICTION_OBJECTS)
        SortList.Add(New TMT_RESTRICTION_OBJECTS With {.RSO_ALIAS = DropDownListFirstValue(0), .RSO_ID = DropDownListFirstValue(1)})
        ' TaskTypeId 0 lists objects of all task types; otherwise only that type's objects are
        ' kept, e.g. 4 keeps rows whose RSO_TASK_TYPE_ID is 4.
        For Each o In (From r In Context.TMT_RESTRICTION_OBJECTS Where r.RSO_DELETED = "N" AndAlso (TaskTypeId = 0 OrElse r.RSO_TASK_TYPE_ID = TaskTypeId) Order By r.RSO_ALIAS
                       Select r.RSO_ID, r.RSO_ALIAS, r.RSO_NAME, r.RSO_TASK_TYPE_ID).ToList
            ' Items are new, untracked objects carrying only id, alias, name and task type.
            SortList.Add(New TMT_RESTRICTION_OBJECTS With {.RSO_ID = o.RSO_ID, .RSO_ALIAS = o.RSO_ALIAS, .RSO_NAME = o.RSO_NAME, .RSO_TASK_TYPE_ID = o.RSO_TASK_TYPE_ID})
        Next
        Return SortList
    End Function

    ''' <summary>
    ''' Reads the VMT_RESTRICTION_OBJECTS_VO2 view, not the table. Text arguments match
    ''' case-insensitively as substrings and State matches exactly; an empty text or a TaskTypeId of
    ''' 0 leaves its condition out.
    ''' </summary>
    Private Function Filter(Name As String, ObjAlias As String, Description As String, TaskTypeId As Long, State As String) As IQueryable(Of VMT_RESTRICTION_OBJECTS_VO2)
        Return From o In Context.VMT_RESTRICTION_OBJECTS_VO2
               Where o.RSO_DELETED = "N" _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.RSO_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(ObjAlias) OrElse o.RSO_ALIAS.ToLower.Contains(ObjAlias.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.RSO_DESCRIPTION.ToLower.Contains(Description.ToLower)) _
               AndAlso (TaskTypeId = 0 OrElse o.RSO_TASK_TYPE_ID = TaskTypeId) _
               AndAlso (String.IsNullOrEmpty(State) OrElse o.RSO_STATE = State)
               Select o
    End Function

    Public Function GetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional Name As String = Nothing, Optional ObjAlias As String = Nothing, Optional Description As String = Nothing, Optional TaskTypeId As Long = 0, Optional State As String = Nothing) As List(Of VMT_RESTRICTION_OBJECTS_VO2)
        Dim qry = Filter(Name, ObjAlias, Description, TaskTypeId, State)
        ' Without a sort expression rows go by id, so pages always have an order.
        If Not String.IsNullOrEmpty(SortExpression) Then qry = OrderBy(qry, SortExpression) Else qry = qry.OrderBy(Function(o) o.RSO_ID)
        ' Skip and Take both 0 return all matches; otherwise Skip rows are passed over and at most
        ' Take rows are returned.
        If Skip = 0 And Take = 0 Then Return qry.ToList
        Return qry.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional ObjAlias As String = Nothing, Optional Description As String = Nothing, Optional TaskTypeId As Long = 0, Optional State As String = Nothing) As Long
        ' Counts what GetByFilter would return unpaged.
        Return Filter(Name, ObjAlias, Description, TaskTypeId, State).Count
    End Function

    Public Function GetById(ObjectId As Long) As VMT_RESTRICTION_OBJECTS_VO2
        ' There is no deleted check here, so a deleted object is still found by its id; the result
        ' is Nothing when the id is absent.
        Return (From o In Context.VMT_RESTRICTION_OBJECTS_VO2 Where o.RSO_ID = ObjectId Select o).FirstOrDefault
    End Function

    ''' <summary>The object of a task type with this table name, if one is not deleted.</summary>
    Public Function GetByName(TaskTypeId As Long, Name As String) As VMT_RESTRICTION_OBJECTS_VO2
        ' Only the given task type is searched, so the same name under another task type is not
        ' found; the comparison ignores case.
        Return (From o In Context.VMT_RESTRICTION_OBJECTS_VO2 Where o.RSO_DELETED = "N" AndAlso o.RSO_TASK_TYPE_ID = TaskTypeId AndAlso o.RSO_NAME.ToLower = Name.ToLower Select o).FirstOrDefault
    End Function

    ''' <summary>The objects of a task type with their attributes, narrowed to one object and one
    ''' attribute when those are given.</summary>
    Public Function GetByTaskType(Optional TaskTypeId As Long = 0, Optional ObjectId As Long = 0, Optional AttributeId As Long = 0) As List(Of VMT_RESTRICTION_OBJECTS_VO1)
        ' Rows whose object or attribute is deleted are left out, and each 0 argument matches any
        ' value. Results go by object alias, then by attribute alias.
        Return (From o In Context.VMT_RESTRICTION_OBJECTS_VO1
                Where o.RSO_DELETED = "N" AndAlso o.RSA_DELETED = "N" _
                AndAlso (TaskTypeId = 0 OrElse o.RSO_TASK_TYPE_ID = TaskTypeId) _
                AndAlso (ObjectId = 0 OrElse o.RSA_OBJECT_ID = ObjectId) _
                AndAlso (AttributeId = 0 OrElse o.RSA_ID = AttributeId)
                Order By o.RSO_ALIAS, o.RSA_ALIAS
                Select o).ToList
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_OBJECTS, ByVal UName As String) As TMT_RESTRICTION_OBJECTS
        ' A caller-set id is kept.
        If o.RSO_ID = 0 Then o.RSO_ID = GetUID()
        o.RSO_CREATED_BY = UName
        o.RSO_CREATED_ON = GetCurrentDate(Me.Context)
        o.RSO_MODIFIED_BY = UName
        ' Modified equals created on a new row.
        o.RSO_MODIFIED_ON = o.RSO_CREATED_ON
        o.RSO_VERSION = 1
        o.RSO_DELETED = "N"
        Context.TMT_RESTRICTION_OBJECTS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_OBJECTS, ByVal UName As String) As TMT_RESTRICTION_OBJECTS
        ' Copies name, alias, description, task type and state; the creation fields and the
        ' deleted flag stay. Find gives Nothing for an unknown id, and the next line then throws.
        Dim Item = Context.TMT_RESTRICTION_OBJECTS.Find(o.RSO_ID)
        Item.RSO_NAME = o.RSO_NAME
        Item.RSO_ALIAS = o.RSO_ALIAS
        Item.RSO_DESCRIPTION = o.RSO_DESCRIPTION
        Item.RSO_TASK_TYPE_ID = o.RSO_TASK_TYPE_ID
        Item.RSO_STATE = o.RSO_STATE
        Item.RSO_MODIFIED_BY = UName
        Item.RSO_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSO_VERSION += 1
        Return Item
    End Function

    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Dim Item = Context.TMT_RESTRICTION_OBJECTS.Find(Id)
        ' The row stays and the filtered queries here skip it, but GetById still returns it.
        Item.RSO_DELETED = "Y"
        Item.RSO_MODIFIED_BY = UName
        Item.RSO_MODIFIED_ON = GetCurrentDate(Me.Context)
        Item.RSO_VERSION += 1
    End Sub

    ''' <summary>True when no attribute or restriction still uses the object.</summary>
    Public Function EnabledToDeleted(ByVal ObjectId As Long) As Boolean
        ' False if any attribute or any restriction that is not deleted still points at the
        ' object; deleted ones are ignored.
        Return Not Context.TMT_RESTRICTION_ATTRIBUTES.Any(Function(a) a.RSA_OBJECT_ID = ObjectId AndAlso a.RSA_DELETED = "N") _
           AndAlso Not Context.TMT_RESTRICTIONS.Any(Function(r) r.RES_OBJECT_ID = ObjectId AndAlso r.RES_DELETED = "N")
    End Function
End Class
