''' <summary>
''' Item categories of an owner and depot, a tree through ITC_ROOT_ID, saved through the
''' PK_MNTCE_MAIN procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtItemCategoriesDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Shared by GetList and GetListCount. Owner and depot must match, and an Id of 0 drops the id
    ''' condition. Code, name, root name and description each match as case-insensitive substrings
    ''' when given; for example, RootName "tool" keeps categories whose ITC_ROOT_NAME contains
    ''' "TOOL" in any case.
    ''' </summary>
    Private Function Filter(Id As Long, OwnerId As Long, DepotId As Long, Code As String, Name As String, RootName As String, Description As String) As IQueryable(Of VMT_ITEM_CATEGORIES_VO1)
        Return From o In Context.VMT_ITEM_CATEGORIES_VO1
               Where o.ITC_OWNER_ID = OwnerId AndAlso o.ITC_DEPOT_ID = DepotId _
               AndAlso (Id = 0 OrElse o.ITC_ID = Id) _
               AndAlso (String.IsNullOrEmpty(Code) OrElse o.ITC_CODE.ToLower.Contains(Code.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.ITC_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(RootName) OrElse o.ITC_ROOT_NAME.ToLower.Contains(RootName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.ITC_DESCRIPTION.ToLower.Contains(Description.ToLower))
               Select o
    End Function

    Public Function GetList(Id As Long, OwnerId As Long, DepotId As Long, Code As String, Name As String, RootName As String, Description As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_ITEM_CATEGORIES_VO1)
        Dim q = Filter(Id, OwnerId, DepotId, Code, Name, RootName, Description)
        ' Sorted by ITC_ID unless a sort expression is given. Skip and Take both 0 return every
        ' match; otherwise they return one page.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.ITC_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(Id As Long, OwnerId As Long, DepotId As Long, Code As String, Name As String, RootName As String, Description As String) As Integer
        ' Same Filter as GetList, so the count is the total over all pages.
        Return Filter(Id, OwnerId, DepotId, Code, Name, RootName, Description).Count
    End Function

    ''' <summary>The categories of an owner and depot that may be the root (parent) of another.</summary>
    Public Function RootGetListType(OwnerId As Long, DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO2)
        ' Reads the VMT_ITEM_CATEGORIES_VO2 view, not the VO1 view the list uses. It is narrowed
        ' only by owner and depot and ordered by name.
        Return (From o In Context.VMT_ITEM_CATEGORIES_VO2 Where o.ITC_OWNER_ID = OwnerId AndAlso o.ITC_DEPOT_ID = DepotId Order By o.ITC_NAME Select o).ToList
    End Function

    Public Sub Create(o As VMT_ITEM_CATEGORIES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' ITC_ROOT_ID links the new category to its parent. The lot, serial, created date, expiry
        ' date, weighing and outbound serial flags are passed as they stand on o.
        Context.PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_CREATE(o.ITC_OWNER_ID, o.ITC_DEPOT_ID, o.ITC_CODE, o.ITC_NAME, o.ITC_DESCRIPTION, o.ITC_ROOT_ID, o.ITC_RSNI,
                                                       o.ITC_ITEM_LOT, o.ITC_ITEM_SERIAL, o.ITC_ITEM_CREATED_DATE, o.ITC_ITEM_EXPIRY_DATE, o.ITC_ITEM_WEIGHING, o.ITC_ITEM_OUTBOUND_SERIAL, UName, ExecResult)
        ' A message other than EXIT_SUCCESS in p_msg becomes the exception's text.
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(ItcId As Long, o As VMT_ITEM_CATEGORIES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The row is chosen by ItcId, not by o.ITC_ID, so whatever id o carries is ignored. Owner
        ' and depot are not sent.
        Context.PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_UPDATE(ItcId, o.ITC_CODE, o.ITC_NAME, o.ITC_DESCRIPTION, o.ITC_ROOT_ID, o.ITC_RSNI,
                                                       o.ITC_ITEM_LOT, o.ITC_ITEM_SERIAL, o.ITC_ITEM_CREATED_DATE, o.ITC_ITEM_EXPIRY_DATE, o.ITC_ITEM_WEIGHING, o.ITC_ITEM_OUTBOUND_SERIAL, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(Id As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Calls the procedure whose name ends in DELETED with the id and user; its message is
        ' checked like the others.
        Context.PK_MNTCE_MAIN_SP_ITEM_CATEGORIES_DELETED(Id, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
