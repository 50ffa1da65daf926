''' <summary>
''' Quality (QA) states of an owner and depot, saved through the PK_MNTCE_MAIN procedures. A
''' procedure message other than EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtQualityStatesDao
    ''' <summary>
    ''' Shared by every query and procedure call of the class.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner and depot must always match exactly, and a value of 0 gets no "any" meaning here. An
    ''' empty text drops its condition. Name, code and state type name match case-insensitively as
    ''' substrings, while the QA type code and the enabled flag must match exactly. For example,
    ''' QstEnabled "Y" with the other texts empty gives every enabled state of that owner and depot.
    ''' </summary>
    Private Function Filter(QstOwnerId As Long, QstDepotId As Long, QstName As String, QstQaTypeCode As String, QstCode As String, QstEnabled As String, QaStateTypeName As String) As IQueryable(Of VMT_QUALITY_STATES_VO1)
        Return From o In Context.VMT_QUALITY_STATES_VO1
               Where o.QST_OWNER_ID = QstOwnerId AndAlso o.QST_DEPOT_ID = QstDepotId _
               AndAlso (String.IsNullOrEmpty(QstName) OrElse o.QST_NAME.ToLower.Contains(QstName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(QstQaTypeCode) OrElse o.QST_QA_TYPE_CODE = QstQaTypeCode) _
               AndAlso (String.IsNullOrEmpty(QstCode) OrElse o.QST_CODE.ToLower.Contains(QstCode.ToLower)) _
               AndAlso (String.IsNullOrEmpty(QstEnabled) OrElse o.QST_ENABLED = QstEnabled) _
               AndAlso (String.IsNullOrEmpty(QaStateTypeName) OrElse o.QA_STATE_TYPE_NAME.ToLower.Contains(QaStateTypeName.ToLower))
               Select o
    End Function

    Public Function GetList(QstOwnerId As Long, QstDepotId As Long, QstName As String, QstQaTypeCode As String, QstCode As String, QstEnabled As String, QaStateTypeName As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_QUALITY_STATES_VO1)
        Dim q = Filter(QstOwnerId, QstDepotId, QstName, QstQaTypeCode, QstCode, QstEnabled, QaStateTypeName)
        ' Without a sort expression, rows come in id order, which keeps paging stable.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.QST_ID), q.OrderBy(SortExpression))
        ' Skip and Take both 0 return every row. Otherwise the sorted rows are cut to one page.
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(QstOwnerId As Long, QstDepotId As Long, QstName As String, QstQaTypeCode As String, QstCode As String, QstEnabled As String, QaStateTypeName As String) As Integer
        Return Filter(QstOwnerId, QstDepotId, QstName, QstQaTypeCode, QstCode, QstEnabled, QaStateTypeName).Count
    End Function

    Public Function GetListType() As List(Of VMT_QA_STATE_TYPES_VO1)
        Return (From o In Context.VMT_QA_STATE_TYPES_VO1 Order By o.QST_NAME Select o).ToList
    End Function

    Public Function GetSpecific(QstId As String) As VMT_QUALITY_STATES_VO1
        ' CLng throws on text that is not a number. Nothing comes back only when a numeric id
        ' matches no row.
        Dim Id = CLng(QstId)
        Return (From o In Context.VMT_QUALITY_STATES_VO1 Where o.QST_ID = Id Select o).FirstOrDefault
    End Function

    Public Sub Insert(o As VMT_QUALITY_STATES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' Owner and depot are sent only when a state is created.
        Context.PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_CREATE(o.QST_QA_TYPE_CODE, o.QST_CODE, o.QST_NAME, o.QST_OWNER_ID, o.QST_DEPOT_ID, o.QST_ENABLED, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Update(o As VMT_QUALITY_STATES_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' No owner or depot is sent, so Update cannot move a state to another owner or depot.
        Context.PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_UPDATE(o.QST_ID, o.QST_QA_TYPE_CODE, o.QST_CODE, o.QST_NAME, o.QST_ENABLED, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(QstId As Decimal, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        Context.PK_MNTCE_MAIN_SP_TMT_QUALITY_STATES_DELETE(QstId, UName, ExecResult)
        ' Same check as on insert and update: any message but EXIT_SUCCESS is thrown as it stands.
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
