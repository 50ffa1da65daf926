''' <summary>
''' Lines of an EAN structure (an object and its expression), saved through the PK_MNTCE_ITEMS
''' procedures. A procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtEanStructureLinesDao
    ''' <summary>
    ''' The caller supplies the context, which this class's reads and procedure calls share.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns the lines of one structure in STRL_ID order. A structure id with no lines gives an
    ''' empty list.
    ''' </summary>
    Public Function GetList(StrlStructureId As Long) As List(Of VMT_EAN_STRUCTURE_LINES_VO1)
        Return (From o In Context.VMT_EAN_STRUCTURE_LINES_VO1 Where o.STRL_STRUCTURE_ID = StrlStructureId Order By o.STRL_ID Select o).ToList
    End Function

    ''' <summary>
    ''' The structure id comes from o.STRL_STRUCTURE_ID, such as the id returned by
    ''' TmtEanStructureDao.Create.
    ''' </summary>
    Public Sub Create(o As VMT_EAN_STRUCTURE_LINES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_CREATE(o.STRL_STRUCTURE_ID, o.STRL_OBJECT_ID, o.STRL_EXPRESSION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Sends the line id, object and expression. The structure id is not sent, so a line is not
    ''' moved to another structure through this call.
    ''' </summary>
    Public Sub Update(o As VMT_EAN_STRUCTURE_LINES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_UPDATE(o.STRL_ID, o.STRL_OBJECT_ID, o.STRL_EXPRESSION, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    ''' <summary>
    ''' Only the line id and the user name are passed.
    ''' </summary>
    Public Sub Delete(StrlId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_ITEMS_SP_TMT_EAN_STRLINES_DELETE(StrlId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
