''' <summary>
''' Structures of the EAN codes of an owner and depot (which EAN, its length), saved through the
''' PK_MNTCE_ITEMS procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtEanStructureDao
    ''' <summary>
    ''' The caller supplies the context, and all reads and procedure calls here share it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner and depot must match exactly. The EAN id and length filters are skipped when they are
    ''' 0, so a value of 0 cannot be searched for. The text filters are case-insensitive substrings.
    ''' For example, EstrEanId 0 with EstrEanLength 13 keeps every EAN kind whose length is 13.
    ''' </summary>
    Private Function Filter(EstrOwnerId As Long, EstrDepotId As Long, EstrEanId As Long, EanDescription As String, EstrEanLength As Long, EstrDescription As String) As IQueryable(Of VMT_EAN_STRUCTURE_VO1)
        Return From o In Context.VMT_EAN_STRUCTURE_VO1
               Where o.ESTR_OWNER_ID = EstrOwnerId AndAlso o.ESTR_DEPOT_ID = EstrDepotId _
               AndAlso (EstrEanId = 0 OrElse o.ESTR_EAN_ID = EstrEanId) _
               AndAlso (String.IsNullOrEmpty(EanDescription) OrElse o.EAN_DESCRIPTION.ToLower.Contains(EanDescription.ToLower)) _
               AndAlso (EstrEanLength = 0 OrElse o.ESTR_EAN_LENGTH = EstrEanLength) _
               AndAlso (String.IsNullOrEmpty(EstrDescription) OrElse o.ESTR_DESCRIPTION.ToLower.Contains(EstrDescription.ToLower))
               Select o
    End Function

    ''' <summary>
    ''' Orders by ESTR_ID unless SortExpression is given. Skip 0 with Take 0 returns every match;
    ''' otherwise Skip and Take select one page.
    ''' </summary>
    Public Function GetList(EstrOwnerId As Long, EstrDepotId As Long, EstrEanId As Long, EanDescription As String, EstrEanLength As Long, EstrDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EAN_STRUCTURE_VO1)
        Dim q = Filter(EstrOwnerId, EstrDepotId, EstrEanId, EanDescription, EstrEanLength, EstrDescription)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.ESTR_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    ''' <summary>
    ''' Applies the same filter as GetList without sort or paging, to give the total count.
    ''' </summary>
    Public Function GetListCount(EstrOwnerId As Long, EstrDepotId As Long, EstrEanId As Long, EanDescription As String, EstrEanLength As Long, EstrDescription As String) As Integer
        Return Filter(EstrOwnerId, EstrDepotId, EstrEanId, EanDescription, EstrEanLength, EstrDescription).Count
    End Function

    ''' <summary>Creates the structure and returns its new id.</summary>
    Public Function Create(o As VMT_EAN_STRUCTURE_VO1, UName As String) As Long
        ' p_msg carries the procedure's message, which is checked before the new id is read.
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Output parameter typed Decimal; the procedure sets P_ESTR_ID to the new structure's id.
        Dim NewId As New ObjectParameter("P_ESTR_ID", GetType(Decimal))
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_CREATE(o.ESTR_OWNER_ID, o.ESTR_DEPOT_ID, o.ESTR_EAN_ID, o.ESTR_EAN_LENGTH, o.ESTR_DESCRIPTION, UName, ExecResult, NewId)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
        ' CLng turns the Decimal output into the Long key. A caller can use it as
        ' STRL_STRUCTURE_ID when creating lines through TmtEanStructureLinesDao.
        Return CLng(NewId.Value)
    End Function

    ''' <summary>
    ''' Owner and depot are not passed, so only the EAN id, the length and the description go to the
    ''' procedure with ESTR_ID.
    ''' </summary>
    Public Sub Update(o As VMT_EAN_STRUCTURE_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_UPDATE(o.ESTR_ID, o.ESTR_EAN_ID, o.ESTR_EAN_LENGTH, o.ESTR_DESCRIPTION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Takes an Integer id and passes only it and the user name.
    ''' </summary>
    Public Sub Delete(EstrId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRUCTURE_DELETE(EstrId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
