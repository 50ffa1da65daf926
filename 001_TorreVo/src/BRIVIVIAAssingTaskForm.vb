''' <summary>
''' Reassigns a task to another user: lists the users connected to the owner and depot (with the
''' task types they hold and their pending tasks) and, for the user chosen, runs the procedure that
''' changes the task's user (BRIVIVIAContextMenuAsignUserDao.SpUserTaskChange).
''' </summary>
Public Class BRIVIVIAAssingTaskForm
    Inherits Form

    ''' <summary>
    ''' Procedure name passed unchanged to SpUserTaskChange when a user is chosen.
    ''' </summary>
    Private ReadOnly _NameProcedureChangeUser As String
    Private ReadOnly _OwnerId As Long
    Private ReadOnly _DepotId As Long
    Private ReadOnly _TaskId As Long
    Private ReadOnly _TaskType As String
    Private ReadOnly _UName As String
    Private ReadOnly daoContextMenuUser As BRIVIVIAContextMenuAsignUserDao
    ''' <summary>
    ''' Keyed on USR_ID by the PrimaryKey set in the constructor, so a user named in more than one
    ''' of the three lists still gets a single row.
    ''' </summary>
    Private ReadOnly dtUsuarios As New DataTable("Usuarios")

    ''' <summary>
    ''' Read-only, with single full-row selection, so CurrentRow is the one user that the click
    ''' handler reads.
    ''' </summary>
    Friend WithEvents dtgUsuarios As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents btnAsignar As New Button With {.Text = "Asignar", .Width = 90}
    ''' <summary>
    ''' With DialogResult Cancel, the button closes the modal dialog without any handler. Because it
    ''' is also the form's CancelButton, Escape does the same.
    ''' </summary>
    Friend WithEvents btnCancelar As New Button With {.Text = "Cancelar", .Width = 90, .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal ConnectionString As String, ByVal NameProcedureChangeUser As String, ByVal OwnerId As Long, ByVal OwnerName As String, ByVal DepotId As Long, ByVal DepotName As String, ByVal TaskId As Long, ByVal TaskType As String, ByVal VRP_TMCONNECTED_USERS_VO2 As List(Of CCLVRP_TMCONNECTED_USERS_VO2), ByVal VRP_TMCONNECTED_USERS_VO3 As List(Of CCLVRP_TMCONNECTED_USERS_VO3), ByVal VRP_CONNECTED_USERS_VO2 As List(Of CCLVRP_CONNECTED_USERS_VO2), ByVal UName As String)
        _NameProcedureChangeUser = NameProcedureChangeUser
        _OwnerId = OwnerId
        _DepotId = DepotId
        _TaskId = TaskId
        _TaskType = TaskType
        _UName = UName
        daoContextMenuUser = New BRIVIVIAContextMenuAsignUserDao(ConnectionString)

        Me.Text = "Asignar tarea " & TaskId & " (" & TaskType & ")"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Size = New Size(520, 380)
        Me.CancelButton = btnCancelar
        ' Enter runs btnAsignar_Click, just as a click or a double-click on a row does.
        Me.AcceptButton = btnAsignar

        Dim lblEncabezado As New Label With {.Dock = DockStyle.Top, .Height = 36, .Text = "Propietario: " & OwnerName & vbCrLf & "Bodega: " & DepotName}
        Dim pnlBotones As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        pnlBotones.Controls.Add(btnCancelar)
        pnlBotones.Controls.Add(btnAsignar)
        ' The Fill grid is added first and the header last. Docking lays out later-added controls
        ' first, so the label and the button panel take their strips before the grid fills the
        ' space left between them.
        Me.Controls.Add(dtgUsuarios)
        Me.Controls.Add(pnlBotones)
        Me.Controls.Add(lblEncabezado)

        ' One row per user: the task types and pending tasks of the three lists are put together.
        dtUsuarios.Columns.Add("USR_ID", GetType(Long))
        dtUsuarios.Columns.Add("USR_NAME", GetType(String))
        dtUsuarios.Columns.Add("TTT_NAME", GetType(String))
        dtUsuarios.Columns.Add("QTY_TASKS", GetType(Long))
        dtUsuarios.Columns.Add("LOG_LOG_TYPE", GetType(String))
        ' The key lets Usuario find an existing row with Rows.Find instead of adding a duplicate.
        dtUsuarios.PrimaryKey = New DataColumn() {dtUsuarios.Columns("USR_ID")}
        If VRP_CONNECTED_USERS_VO2 IsNot Nothing Then
            For Each u As CCLVRP_CONNECTED_USERS_VO2 In VRP_CONNECTED_USERS_VO2
                ' Connected users give each row its starting count. The two TM lists below may
                ' replace it.
                Usuario(u.USR_ID, u.USR_NAME, u.LOG_LOG_TYPE)("QTY_TASKS") = u.QTY_TASKS
            Next
        End If
        If VRP_TMCONNECTED_USERS_VO2 IsNot Nothing Then
            For Each u As CCLVRP_TMCONNECTED_USERS_VO2 In VRP_TMCONNECTED_USERS_VO2
                Dim Fila As DataRow = Usuario(u.USR_ID, u.USR_NAME, u.LOG_LOG_TYPE)
                ' Each TM entry appends its task type to the user's list. Entries for one user
                ' with types A and then B leave TTT_NAME as "A, B". The first entry replaces the
                ' DBNull that Usuario put there.
                Fila("TTT_NAME") = If(IsDBNull(Fila("TTT_NAME")), u.TTT_NAME, Fila("TTT_NAME") & ", " & u.TTT_NAME)
                ' QTY_TASKS is overwritten, not summed. The lists run in order (connected, TM VO2,
                ' TM VO3), so the last list that names a user sets its count.
                Fila("QTY_TASKS") = u.QTY_TASKS
            Next
        End If
        If VRP_TMCONNECTED_USERS_VO3 IsNot Nothing Then
            For Each u As CCLVRP_TMCONNECTED_USERS_VO3 In VRP_TMCONNECTED_USERS_VO3
                Usuario(u.USR_ID, u.USR_NAME, u.LOG_LOG_TYPE)("QTY_TASKS") = u.TOTAL_QTY_TASKS
            Next
        End If
        dtgUsuarios.DataSource = dtUsuarios
    End Sub

    ''' <summary>
    ''' Finds the user's row or adds one with no task types and a count of 0. A later call for the
    ''' same USR_ID returns that existing row and ignores the name and log type it is given.
    ''' </summary>
    Private Function Usuario(ByVal UsrId As Long, ByVal UsrName As String, ByVal LogType As String) As DataRow
        Dim Fila As DataRow = dtUsuarios.Rows.Find(UsrId)
        If Fila Is Nothing Then Fila = dtUsuarios.Rows.Add(UsrId, UsrName, DBNull.Value, 0, LogType)
        Return Fila
    End Function

    ''' <summary>
    ''' Also handles a double-click on any grid cell, so double-clicking a row assigns the task at
    ''' once.
    ''' </summary>
    Private Sub btnAsignar_Click(sender As Object, e As EventArgs) Handles btnAsignar.Click, dtgUsuarios.CellDoubleClick
        Try
            If dtgUsuarios.CurrentRow Is Nothing Then
                CCLUtilidades.ShowAlert("Seleccione el usuario al que se asigna la tarea")
                Return
            End If
            ' The grid is bound to dtUsuarios, so each bound item is a DataRowView over one of its
            ' rows.
            Dim Fila As DataRow = CType(dtgUsuarios.CurrentRow.DataBoundItem, DataRowView).Row
            daoContextMenuUser.SpUserTaskChange(_NameProcedureChangeUser, _OwnerId, _DepotId, _TaskId, _TaskType, "S", CLng(Fila("USR_ID")), _UName)
            ' OK is set only after the procedure returns. If it throws, the message is shown and
            ' the form stays open for another choice.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
