Imports System.IO
Imports TorreVo

''' <summary>
''' The grid members of the picking-task list: its columns, the menu built from the form's context menu
''' items (whose Case branches are in GridMenuItems), the page loads, and the picking-task labels.
''' </summary>
Partial Public Class TaskTobProcessOrdersForm_Mod

    Private components As System.ComponentModel.IContainer
    Dim oPickingTasks As List(Of VOB_PICKING_TASKS_VO3)
    Dim OutboundOrderVo1 As VOB_OUTBOUND_ORDERS_VO1

    ''' <summary>
    ''' Shorthand used by the menu branches after an action succeeds. The confirm branch calls
    ''' Search(True) directly instead.
    ''' </summary>
    Private Sub Search()
        Search(False)
    End Sub

    ''' <summary>
    ''' GetPickingTasks reads these columns by name, visible and hidden alike. Renaming or dropping
    ''' one here makes it throw when a menu is opened or a branch runs. Each visible header comes
    ''' from the language resource file, and the last argument is the column width.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        ' The resource set is disposed once all headers have been read.
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            With DgvPickingTasks
                .AgregarColumnas("TSK_ID", r.GetString("QueryTaskInProcessTaskIdLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 80)
                .AgregarColumnas("TSK_NAME", r.GetString("TmtTasksNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 160)
                .AgregarColumnas("TST_DESCRIPTION", r.GetString("TmtTasksStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 110)
                .AgregarColumnas("USR_NAME", r.GetString("TscUsersNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 110)
                .AgregarColumnas("TSK_PRIORITY", r.GetString("TmtTasksPriorityLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 70)
                .AgregarColumnas("TSK_ENABLED_DATE", r.GetString("TskEnabledDateLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130)
                .AgregarColumnas("TOB_PKTASKLINES_COUNT", r.GetString("TobPkTasksLinesCount"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 70)
                .AgregarColumnas("TPL_QTY", r.GetString("TobPickinTaskQtyLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 100)
                .AgregarColumnas("TPL_QTY_SELECTED", r.GetString("TobPickinTaskQtySelectedLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 100)
                ' The only column shown as a percentage. All the other visible columns use the
                ' standard display.
                .AgregarColumnas("TPL_TASK_PROGRESS", r.GetString("TobPickinTaskProgressLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.Porcentaje, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 120)
                .AgregarColumnas("TPK_LOCATIONDST", r.GetString("TlyLocationDstLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130)
                .AgregarColumnas("PRO_DESCRIPTION", r.GetString("OrderPickingDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 160)
                .AgregarColumnas("CST_NAME", r.GetString("TobOutboundOrdersCustomerLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 160)
                .AgregarColumnas("STR_NAME", r.GetString("TobOutboundOrdersStoreLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 140)
                ' Read back by GetPickingTasks and the menu branches, not shown.
                For Each Hidden In {"TPK_ID", "TPK_PROCESS_ORDER_ID", "TPK_CURRENTLINE_ID", "TPK_LOCATIONDST_ID", "TSK_USER_ID", "TPK_VERSION"}
                    ' Hidden columns use their own name as the header. They carry the ids and
                    ' audit data that GetPickingTasks copies into the task object.
                    .AgregarColumnas(Hidden, Hidden, True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, False)
                Next
                For Each Hidden In {"TPK_LOCATIONDST_TYPE", "TSK_STATE", "TTT_CODE", "TPK_CREATED_BY", "TPK_CREATED_ON", "TPK_MODIFIED_BY", "TPK_MODIFIED_ON"}
                    .AgregarColumnas(Hidden, Hidden, True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, False)
                Next
            End With
        End Using
    End Sub

    ''' <summary>
    ''' The designer's context menu items become the grid's menu, so their Click (below) and the
    ''' menu's opening (ContextMenuStrip1_Opening) work on the grid. The toolbar gets the two printed
    ''' picking lists.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        ' ToArray takes a snapshot of the items first. Adding a ToolStripItem to another strip
        ' takes it out of its old one, so ContextMenuStrip1.Items shrinks while they move.
        DgvPickingTasks.CCLMenu.Items.AddRange(ContextMenuStrip1.Items.Cast(Of ToolStripItem).ToArray)
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            DgvPickingTasks.AgregarItemMenu("TlsPrintPackingListLabel", r.GetString("TaskTobProcessOrdersPackingListLabelTls"), My.Resources.TlsPrint_Image)
            ' Added only when boolTaskConfirm is set. Without it, the TlsTaskConfirm branch of the
            ' menu dispatcher can never be reached.
            If boolTaskConfirm Then DgvPickingTasks.AgregarItemMenu("TlsTaskConfirm", r.GetString("TaskTobProcessOrdersConfirmTls"))
            ' The first call creates the print drop-down. The next two add its children, whose
            ' names are matched in DgvPickingTasks_CCLClickBotones.
            DgvPickingTasks.AgregarBotonDesplegable("btnPickingList", r.GetString("AppPrintTls"), My.Resources.TlsPrint_Image)
            DgvPickingTasks.AgregarBotonDesplegable("btnPickingList", "btnPickingListAll", r.GetString("TaskTobProcessOrdersPickingListTls"))
            DgvPickingTasks.AgregarBotonDesplegable("btnPickingList", "btnPickingListSku", r.GetString("TaskTobProcessOrdersPickingListSkuTls"))
        End Using
    End Sub

    ''' <summary>
    ''' Left empty because none of the grid's columns is a combo box.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>
    ''' Initialize is passed straight through, and the grid's own data request passes False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Search(Initialize)
    End Sub

    Private Sub DgvPickingTasks_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles DgvPickingTasks.CCLConsultarDatos
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' RowTask is kept for MenuItems_Click, which has no row of its own. When no row is under the
    ''' menu, orden is not touched and keeps the value from the last opening.
    ''' </summary>
    Private Sub DgvPickingTasks_CCLAbriendoMenu(sender As Object, e As ComponentModel.CancelEventArgs, Row As DataRow) Handles DgvPickingTasks.CCLAbriendoMenu
        RowTask = Row
        If Row IsNot Nothing Then orden = GetPickingTasks(New VOB_PICKING_TASKS_VO3, Row)
        ' Forwards the same CancelEventArgs, so the form's opening handler can still cancel the
        ' menu.
        ContextMenuStrip1_Opening(sender, e)
    End Sub

    ''' <summary>
    ''' Only the two picking-list children are handled. Any other button name does nothing.
    ''' </summary>
    Private Sub DgvPickingTasks_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles DgvPickingTasks.CCLClickBotones
        Select Case NombreBoton
            Case "btnPickingListAll"
                RefreshReportAll()
            Case "btnPickingListSku"
                RefreshReportAllSku()
        End Select
    End Sub

    ''' <summary>
    ''' Designer items reach the same dispatcher as the grid menu, keyed on the item's Name. The row
    ''' passed is the one saved when the menu opened.
    ''' </summary>
    Private Sub MenuItems_Click(sender As Object, e As EventArgs) Handles TlsAssingUsers.Click, TlsSplitTasks.Click, TlsMergeTasks.Click, TlsIncrement.Click, TlsDecrement.Click, ENABLETASKToolStripMenuItem.Click, COMPLETETASKToolStripMenuItem.Click, CANCELTASKToolStripMenuItem.Click, TlsCreateRePickTask.Click, TlsPrintLabel.Click
        DgvPickingTasks_BRIVIVIAClickBotonesMenuItems(sender, CType(sender, ToolStripItem).Name, RowTask, Nothing, DgvPickingTasks.CCLDatosSeleccionados)
    End Sub

    ''' <summary>
    ''' Sends the labels of the tasks (ids joined with ";") to the printer set up for this user in the
    ''' depot's plant.
    ''' </summary>
    Private Sub PrintlabelsTaskPicking(TaskIds As String)
        ' The printer is found by the depot's plant and the current user name. With none set up,
        ' no labels are requested.
        Dim Printer As TMT_PRINTERS = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
        If Printer Is Nothing Then
            MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' Each string the service returns is one label. Each one is written to its own file and
        ' sent as a separate raw job.
        For Each Label As String In ServiceOutbound.GetOutboundTaskPickingLabels(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskIds)
            ' Now.Ticks keeps the file names apart when labels are written in quick succession.
            Dim FileName = Path.Combine(Directory.GetCurrentDirectory(), "tmpdplfile" & Now.Ticks & ".dat")
            ' WriteAllText writes UTF-8 with no byte order mark, so the label text reaches the
            ' printer unchanged.
            File.WriteAllText(FileName, Label)
            RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, FileName)
        Next
    End Sub

End Class
