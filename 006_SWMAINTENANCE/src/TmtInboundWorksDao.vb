''' <summary>
''' Works done on received goods (labelling, repacking...) of an owner and depot, saved through the
''' PK_MNTCE_MAIN procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtInboundWorksDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Shared by GetList and GetListCount. It keeps only rows whose IWK_DELETED is "N" for the
    ''' owner and depot, and matches name and description as case-insensitive substrings by lowering
    ''' both sides, so "lab" finds "LABELLING". Empty text drops that condition.
    ''' </summary>
    Private Function Filter(OwnerId As Long, DepotId As Long, Name As String, Description As String) As IQueryable(Of TMT_INBOUND_WORKS)
        Return From o In Context.TMT_INBOUND_WORKS
               Where o.IWK_DELETED = "N" AndAlso o.IWK_OWNER_ID = OwnerId AndAlso o.IWK_DEPOT_ID = DepotId _
               AndAlso (String.IsNullOrEmpty(Name) OrElse o.IWK_NAME.ToLower.Contains(Name.ToLower)) _
               AndAlso (String.IsNullOrEmpty(Description) OrElse o.IWK_DESCRIPTION.ToLower.Contains(Description.ToLower))
               Select o
    End Function

    Public Function GetList(OwnerId As Long, DepotId As Long, Name As String, Description As String, Skip As Long, Take As Long, SortExpression As String) As List(Of TMT_INBOUND_WORKS)
        Dim q = Filter(OwnerId, DepotId, Name, Description)
        ' The default order is IWK_ID. Both Skip and Take 0 return every row; any other pair
        ' returns that page, e.g. Skip 0 with Take 25 gives the first 25.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.IWK_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(OwnerId As Long, DepotId As Long, Name As String, Description As String) As Integer
        ' Same Filter as GetList, so the count includes only undeleted works of that owner and
        ' depot.
        Return Filter(OwnerId, DepotId, Name, Description).Count
    End Function

    Public Sub Create(o As TMT_INBOUND_WORKS, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Code and enabled flag are passed as they stand on o. The p_msg output holds the
        ' procedure's message, and anything other than EXIT_SUCCESS is thrown with that text.
        Context.PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_CREATE(o.IWK_OWNER_ID, o.IWK_DEPOT_ID, o.IWK_NAME, o.IWK_DESCRIPTION, o.IWK_CODE, o.IWK_ENABLED, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As TMT_INBOUND_WORKS, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The id picks the row. Owner and depot are not sent, so only name, description, code and
        ' enabled flag go to the procedure.
        Context.PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_UPDATE(o.IWK_ID, o.IWK_NAME, o.IWK_DESCRIPTION, o.IWK_CODE, o.IWK_ENABLED, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(Id As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_INBOUND_WORKS_DELETE(Id, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
