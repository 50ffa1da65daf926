''' <summary>
''' Brands of an owner's items, saved through the PK_MNTCE_MAIN procedures. A procedure message
''' other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtBrandDao
    ''' <summary>
    ''' One context serves every query and procedure call of this class. The caller supplies it; it
    ''' is not created or disposed here.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Builds a query that has not run yet, limited to the owner's brands. A text filter that is
    ''' Nothing or empty is skipped; otherwise it must occur anywhere in its column, ignoring case.
    ''' For example, Code "ab" matches "XABY".
    ''' </summary>
    Private Function Filter(OwnerId As Long, Code As String, Name As String, Description As String) As IQueryable(Of VMT_BRANDS_VO1)
        Return From o In Context.VMT_BRANDS_VO1
               Where o.BRD_OWNER_ID = OwnerId _
               AndAlso (String.IsNullOrEmpty(Code) OrElse o.BRD_CODE.ToLower.Contains(Code.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.BRD_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.BRD_DESCRIPTION.ToLower.Contains(Description.ToLower))
               Select o
    End Function

    ''' <summary>
    ''' Sorts by the string overload of OrderBy when SortExpression is given, else by BRD_ID, so
    ''' pages stay in a fixed order. When Skip and Take are both 0, every match is returned.
    ''' Otherwise one page is returned: Skip 20 and Take 10 give rows 21 to 30.
    ''' </summary>
    Public Function GetList(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Code As String, Name As String, Description As String) As List(Of VMT_BRANDS_VO1)
        Dim q = Filter(OwnerId, Code, Name, Description)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.BRD_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    ''' <summary>
    ''' Uses the same filter as GetList but without sort or paging, so a grid can show the total
    ''' alongside one page.
    ''' </summary>
    Public Function GetListCount(OwnerId As Long, Code As String, Name As String, Description As String) As Integer
        Return Filter(OwnerId, Code, Name, Description).Count
    End Function

    ''' <summary>The owner's brands by name, for a drop-down list.</summary>
    Public Function GetListBrand(OwnerId As Long) As List(Of VMT_BRANDS_VO1)
        Return (From o In Context.VMT_BRANDS_VO1 Where o.BRD_OWNER_ID = OwnerId Order By o.BRD_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' The owner comes from OwnerId, not from o.BRD_OWNER_ID. p_msg starts empty and the procedure
    ''' fills it with its outcome.
    ''' </summary>
    Public Sub Insert(o As VMT_BRANDS_VO1, OwnerId As Long, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_BRANDS_CREATE(OwnerId, o.BRD_CODE, o.BRD_NAME, o.BRD_DESCRIPTION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Passes BRD_ID with the code, name and description. The owner id is not passed to this
    ''' procedure.
    ''' </summary>
    Public Sub Update(o As VMT_BRANDS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_BRANDS_UPDATE(o.BRD_ID, o.BRD_CODE, o.BRD_NAME, o.BRD_DESCRIPTION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Only the brand id and the user name go to the procedure.
    ''' </summary>
    Public Sub Delete(BrdId As Long, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_BRANDS_DELETE(BrdId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
