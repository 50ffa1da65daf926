''' <summary>
''' Types of outbound process order of an owner and depot (whether they split, pack and allocate
''' stages), saved through the PK_MNTCE_MAIN procedures. A procedure message other than
''' EXIT_SUCCESS is thrown.
''' </summary>
Public Class TobProcessOrderTypeDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Builds the query that both GetList and GetListCount use, so a page and its total use the
    ''' same filter; an empty name or description skips that test, and a non-empty one matches
    ''' anywhere in the text, ignoring case (for example, "pack" matches "Packing").
    ''' </summary>
    Private Function Filter(OwnerId As Long, DepotId As Long, PotName As String, PotDescription As String) As IQueryable(Of VOB_PROCESS_ORDER_TYPES_VO1)
        Return From o In Context.VOB_PROCESS_ORDER_TYPES_VO1
               Where o.POT_OWNER_ID = OwnerId AndAlso o.POT_DEPOT_ID = DepotId _
               AndAlso (String.IsNullOrEmpty(PotName) OrElse o.POT_NAME.ToLower.Contains(PotName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(PotDescription) OrElse o.POT_DESCRIPTION.ToLower.Contains(PotDescription.ToLower))
               Select o
    End Function

    Public Function GetList(OwnerId As Long, DepotId As Long, PotName As String, PotDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_PROCESS_ORDER_TYPES_VO1)
        Dim q = Filter(OwnerId, DepotId, PotName, PotDescription)
        ' Ordering comes before paging so each page keeps the order; with no sort expression, rows
        ' come by POT_ID.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.POT_ID), q.OrderBy(SortExpression))
        ' Skip 0 with Take 0 returns every row, but Take 0 with a non-zero Skip returns no rows.
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(OwnerId As Long, DepotId As Long, PotName As String, PotDescription As String) As Integer
        Return Filter(OwnerId, DepotId, PotName, PotDescription).Count
    End Function

    Public Sub Create(o As VOB_PROCESS_ORDER_TYPES_VO1, UName As String)
        ' The procedure writes its result text into p_msg, which starts empty.
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_CREATE(o.POT_OWNER_ID, o.POT_DEPOT_ID, o.POT_NAME, o.POT_DESCRIPTION, o.POT_SPLIT, o.POT_PACKING, o.POT_STAGE_ALLOCATION, UName, ExecResult)
        ' Any message other than EXIT_SUCCESS is raised as an exception carrying that text.
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VOB_PROCESS_ORDER_TYPES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Owner and depot are not passed, so an update cannot move a type to another owner or
        ' depot.
        Context.PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_UPDATE(o.POT_ID, o.POT_NAME, o.POT_DESCRIPTION, o.POT_SPLIT, o.POT_PACKING, o.POT_STAGE_ALLOCATION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(PotId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_PROCESSORDER_TYPE_DELETED(PotId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
