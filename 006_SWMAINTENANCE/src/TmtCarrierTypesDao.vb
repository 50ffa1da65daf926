''' <summary>
''' Carrier (container) types of an owner, saved through the PK_INVT_MAIN procedures. A procedure
''' message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtCarrierTypesDao
    ''' <summary>
    ''' The caller supplies the context, and every query and procedure call here shares it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Limits the query to one owner. Each text filter is skipped when Nothing or empty; otherwise
    ''' it is a case-insensitive substring match. For example, CtrName "pal" keeps "Pallet" and
    ''' "Europal".
    ''' </summary>
    Private Function Filter(OwnerId As Long, CtrCode As String, CtrName As String, CtrDescription As String) As IQueryable(Of VMT_CARRIER_TYPES_VO1)
        Return From o In Context.VMT_CARRIER_TYPES_VO1
               Where o.CRT_OWNER_ID = OwnerId _
               AndAlso (String.IsNullOrEmpty(CtrCode) OrElse o.CRT_CODE.ToLower.Contains(CtrCode.ToLower)) _
               AndAlso (String.IsNullOrEmpty(CtrName) OrElse o.CRT_NAME.ToLower.Contains(CtrName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(CtrDescription) OrElse o.CRT_DESCRIPTION.ToLower.Contains(CtrDescription.ToLower))
               Select o
    End Function

    ''' <summary>
    ''' Falls back to CRT_ID order when no SortExpression is given. Skip and Take both 0 return all
    ''' matches; any other pair returns one page, so Skip 0 with Take 15 gives the first 15 rows.
    ''' </summary>
    Public Function GetList(OwnerId As Long, CtrCode As String, CtrName As String, CtrDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_CARRIER_TYPES_VO1)
        Dim q = Filter(OwnerId, CtrCode, CtrName, CtrDescription)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.CRT_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    ''' <summary>
    ''' Counts with the same filter as GetList, so the total agrees with the rows that paging walks
    ''' through.
    ''' </summary>
    Public Function GetListCount(OwnerId As Long, CtrCode As String, CtrName As String, CtrDescription As String) As Integer
        Return Filter(OwnerId, CtrCode, CtrName, CtrDescription).Count
    End Function

    ''' <summary>
    ''' Unlike the brand insert, the owner is read from o.CRT_OWNER_ID, so the caller must set it on
    ''' o before calling.
    ''' </summary>
    Public Sub Insert(o As VMT_CARRIER_TYPES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_CREATE(o.CRT_OWNER_ID, o.CRT_CODE, o.CRT_NAME, o.CRT_DESCRIPTION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' The owner id is sent together with the id, code, name and description.
    ''' </summary>
    Public Sub Update(o As VMT_CARRIER_TYPES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_UPDATE(o.CRT_ID, o.CRT_OWNER_ID, o.CRT_CODE, o.CRT_NAME, o.CRT_DESCRIPTION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' CrtId is an Integer here, though other ids in these classes are Long. The call goes to the
    ''' procedure whose name ends in _DELETED.
    ''' </summary>
    Public Sub Delete(CrtId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_INVT_MAIN_SP_TMT_CARRIER_TYPES_DELETED(CrtId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
