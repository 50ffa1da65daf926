' Shows one process order and lets the user assign some of its task types to a chosen user, whom
' they pick from one of three user grids. The constructor stores the security context and the
' order and sets the localized texts. Load fills the header, shows the task-type check boxes that
' fit the order state, and starts a background worker; its completion binds empty typed lists to
' the three grids, styles their columns and sets LoadFlag. Search, Enter in the user box, filter
' check boxes and header clicks re-query the outbound service. The grid context menu stores the
' clicked row in LogInOut, TlsSelect turns it into oUser, and BtnSelected sends oUser with
' ValuesTaskTypes to SpProUserTaskChange.
Imports FensaLia
Imports System.ComponentModel
Public Class ManageTaskByProcessForm01
    'Variables
    Private ctx As SecurityContext
    ''' <summary>
    ''' Every grid query and the final task assignment go through this service instance.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private oProcessOrdersVo1 As VOB_PROCESS_ORDERS_VO1
    ''' <summary>
    ''' Comma-joined task-type codes, in PK, PC, PZ order, for the checked assign boxes.
    ''' TaskTypesSelected rebuilds it, and BtnSelected_Click sends it to SpProUserTaskChange.
    ''' </summary>
    Private ValuesTaskTypes As String
    ''' <summary>
    ''' Stays False until RunWorkerCompleted has bound and styled the grids. The CheckedChanged
    ''' handlers test it, so a check box changed during load neither queries a grid that has no
    ''' columns yet nor rewrites the selected task-type label.
    ''' </summary>
    Private LoadFlag As Boolean
    ''' <summary>
    ''' Set by TlsSelect_Click through GetUser. BtnSelected_Click reads its USR_ID for the
    ''' assignment and its USR_NAME for the result message.
    ''' </summary>
    Private oUser As TSC_USERS

    ''' <summary>
    ''' Declared WithEvents so the DoWork and RunWorkerCompleted handlers below are wired by their
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker

    'Sort datagridview
    Dim SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Holds the DgvByTaskType header glyph read before a new DataSource is set. It is written back
    ''' after the rebind, so the header arrow matches the order just sent to the service. Index 0
    ''' with glyph None means the first search sorts column 0 descending.
    ''' </summary>
    Private SortGlyphDirectionTaskType As SortOrder = System.Windows.Forms.SortOrder.None

    ''' <summary>
    ''' Same pair for DgvOnlyTerminal; SortDatagridView1 updates the index and SearchDgvOnlyTerminal
    ''' reads it.
    ''' </summary>
    Dim SelectedColumnIndexOnlyTerminal As Integer = 0
    Private SortGlyphDirectionOnlyTerminal As SortOrder = System.Windows.Forms.SortOrder.None

    ''' <summary>
    ''' Same pair for DgvAllUsersConnected, used by SearchDgvAllUserConnnected.
    ''' </summary>
    Dim SelectedColumnIndexConnected As Integer = 0
    Private SortGlyphDirectionConnected As SortOrder = System.Windows.Forms.SortOrder.None

    'Holds the row item of the grid where the context menu was opened
    Private LogInOut As Object = Nothing

    ''' <summary>
    ''' The process order passed in supplies PRO_ID, PRO_LINES, PRO_DESCRIPTION and PRO_STATE to
    ''' LoadValuesForm, and PRO_ID again to the assignment call. SetResources runs here, before
    ''' Load, so the texts are in place when the form first shows.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal _o As VOB_PROCESS_ORDERS_VO1)

        ' This call is required by the designer.
        InitializeComponent()

        'Obtenemos el contexto
        ctx = _ctx
        oProcessOrdersVo1 = _o

        'Asignamos las variables de idioma en cada arranque de la aplicación
        SetResources()
        ValuesTaskTypes = String.Empty
        LoadFlag = False


    End Sub

    'Asignar idioma desde resx
    Private Sub SetResources()

        ' Each caption is looked up by key in the resx set built from My.Resources.langFile. The
        ' set is disposed when the Using block ends.
        Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)

            'Establecemos los textos del formulario
            Me.Text = res_man.GetString("TobProcessOrdersManageTaskFrm")

            LblTitle.Text = res_man.GetString("TobProcessOrdersManageTaskQueryLbl")
            BtnClose.Text = res_man.GetString("AppCloseBtn")
            BtnSearch.Text = res_man.GetString("AppSearchBtn")
            BtnSelected.Text = res_man.GetString("TobProcessOrdersAssingBtn")

            GrpProcess.Text = res_man.GetString("TobProcessOrdersManageTaskProcessGrp")
            LblOwner.Text = res_man.GetString("TobProcessOrdersManageTaskOwnerLbl")
            LblDepot.Text = res_man.GetString("TobProcessOrdersManageTaskDepotLbl")
            LblId.Text = res_man.GetString("TobProcessOrdersManageTaskProcessIdLbl")
            LblDescription.Text = res_man.GetString("TobProcessOrdersManageTaskDescriptionLbl")
            LblOrders.Text = res_man.GetString("TobProcessOrdersManageTaskOrdersLbl")

            GrpUsers.Text = res_man.GetString("TobProcessOrdersManageTaskUsersGrp")
            LblUser.Text = res_man.GetString("TobProcessOrdersManageTaskUserLbl")
            ChkOnlyConnected.Text = res_man.GetString("TobProcessOrdersManageTaskOnlyConnectedLbl")
            ChkAll.Text = res_man.GetString("TobProcessOrdersManageTaskAllLbl")
            ChkPicking.Text = res_man.GetString("TobProcessOrdersManageTaskPickingLbl")
            ChkPickingZone.Text = res_man.GetString("TobProcessOrdersManageTaskPickingZoneLbl")
            ChkPalletComplete.Text = res_man.GetString("TobProcessOrdersManageTaskPalletCompleteLbl")
            TabTaskType.Text = res_man.GetString("TobProcessOrdersManageTaskTabTaskTypeLbl")
            TabTerminal.Text = res_man.GetString("TobProcessOrdersManageTaskTabTaskTerminalLbl")
            TabUsers.Text = res_man.GetString("TobProcessOrdersManageTaskTabTaskUsersLbl")

            ' The assign check boxes reuse the filter boxes' resource keys, so both groups show
            ' the same names. TaskTypesSelected copies these Text values into LblTaskTypeSelected.
            ChkPickingAssing.Text = res_man.GetString("TobProcessOrdersManageTaskPickingLbl")
            ChkPickingZoneAssing.Text = res_man.GetString("TobProcessOrdersManageTaskPickingZoneLbl")
            ChkPalletCompleteAssing.Text = res_man.GetString("TobProcessOrdersManageTaskPalletCompleteLbl")
            GrpAssignTask.Text = res_man.GetString("TobProcessOrdersManageAssingGrp")
            ChkActiveTasks.Text = res_man.GetString("TobProcessOrdersActiveTasksLbl")
            LblAssingUser.Text = res_man.GetString("TobProcessOrdersManageAssingUserLbl")
            LblAssingTaskType.Text = res_man.GetString("TobProcessOrdersManageAssingTaskypeLbl")
            '-------Footer-------
            LblPathMenu.Text = res_man.GetString("TobProcessOrdersManageTaskPathMenuLbl")
            '------ContextMenu
            TlsSelect.Text = res_man.GetString("TobProcessOrdersTlsSelectedLbl")

        End Using

    End Sub

    'Aplicar estilos custom al grid 1
    Private Sub ApplyCustomStyleDG1()

        'Ocultamos casi todo
        For Each col As DataGridViewColumn In DgvByTaskType.Columns
            col.Visible = False
        Next

        DgvByTaskType.ReadOnly = True
        DgvByTaskType.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' The arguments are the column name, the localized header, the width and the display
            ' index.
            Call Util.ApplyCustomStyleDColumn(DgvByTaskType, "USR_NAME", res_man.GetString("ManageTaskByProcessUserLbl"), 120, 1)
            Call Util.ApplyCustomStyleDColumn(DgvByTaskType, "TTT_NAME", res_man.GetString("ManageTaskByProcessTaskTypeLbl"), 120, 2)
            Call Util.ApplyCustomStyleDColumn(DgvByTaskType, "QTY_TASKS", res_man.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3)
            'Imagen tipo Session--------------------------------------------------------------
            Dim oImgColst As New DataGridViewImageColumn()
            oImgColst.HeaderText = res_man.GetString("ManageTaskByProcessStatusLbl")
            oImgColst.Name = "LOG_LOG_TYPE_IMG"
            oImgColst.Width = 100
            oImgColst.DisplayIndex = 4
            DgvByTaskType.Columns.Add(oImgColst)

        End Using
    End Sub

    'Aplicar estilos custom al grid 2
    Private Sub ApplyCustomStyleDG2()

        'Ocultamos casi todo
        For Each col As DataGridViewColumn In DgvOnlyTerminal.Columns
            ' Same scheme as grid 1, but this grid shows only the user and the total task count,
            ' plus the status image.
            col.Visible = False
        Next

        DgvOnlyTerminal.ReadOnly = True
        DgvOnlyTerminal.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Call Util.ApplyCustomStyleDColumn(DgvOnlyTerminal, "USR_NAME", res_man.GetString("ManageTaskByProcessUserLbl"), 120, 1)
            Call Util.ApplyCustomStyleDColumn(DgvOnlyTerminal, "TOTAL_QTY_TASKS", res_man.GetString("ManageTaskByProcessQtyTasksLbl"), 120, 2)
            'Imagen tipo Session--------------------------------------------------------------
            Dim oImgColst As New DataGridViewImageColumn()
            oImgColst.HeaderText = res_man.GetString("ManageTaskByProcessStatusLbl")
            oImgColst.Name = "LOG_LOG_TYPE_IMG"
            oImgColst.Width = 100
            oImgColst.DisplayIndex = 3
            DgvOnlyTerminal.Columns.Add(oImgColst)
        End Using

    End Sub

    'Apply custom style to grid 3
    Private Sub ApplyCustomStyleDG3()

        'Ocultamos casi todo
        For Each col As DataGridViewColumn In DgvAllUsersConnected.Columns
            ' Same scheme for the all-users grid, which adds the user description column.
            col.Visible = False
        Next

        DgvAllUsersConnected.ReadOnly = True
        DgvAllUsersConnected.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Call Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "USR_NAME", res_man.GetString("ManageTaskByProcessUserLbl"), 120, 1)
            Call Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "USR_DESCRIPTION", res_man.GetString("ManageTaskByProcessUesrDescriptionLbl"), 120, 2)
            Call Util.ApplyCustomStyleDColumn(DgvAllUsersConnected, "QTY_TASKS", res_man.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3)
            'Imagen tipo Session--------------------------------------------------------------
            Dim oImgColst3 As New DataGridViewImageColumn()
            oImgColst3.HeaderText = res_man.GetString("ManageTaskByProcessStatusLbl")
            oImgColst3.Name = "LOG_LOG_TYPE_IMG"
            oImgColst3.Width = 100
            oImgColst3.DisplayIndex = 6
            DgvAllUsersConnected.Columns.Add(oImgColst3)
        End Using
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException when the worker is already busy, so the call
    ''' is skipped in that case.
    ''' </summary>
    Public Sub StartWorker1()

        ' Don't start thread if it is already running.
        If BackgroundWorker1.IsBusy Then

        Else
            ' Start thread.
            BackgroundWorker1.RunWorkerAsync()

        End If

    End Sub 'Start

    ''' <summary>
    ''' Runs on a pool thread. All grid binding is left to RunWorkerCompleted, which is raised back
    ''' on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try


        Catch ex As Exception
        End Try

    End Sub 'MainSubInBackground

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'background process completed

        Try
            ' Binding an empty list of the row type creates the grid's columns from that type's
            ' properties, with no rows yet. This must happen before ApplyCustomStyleDG1, which
            ' hides and formats those columns.
            DgvByTaskType.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO2)
            Call ApplyCustomStyleDG1()

            DgvOnlyTerminal.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO3)
            Call ApplyCustomStyleDG2()

            DgvAllUsersConnected.DataSource = New List(Of VRP_CONNECTED_USERS_VO2)
            Call ApplyCustomStyleDG3()

            ' Setting the flag only after all three grids are styled lets the check-box handlers
            ' start querying from here on.
            LoadFlag = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' The Finally block undoes the wait cursor and the disabled Search button set in the
            ' Load handler, even when binding fails.
            Me.Cursor = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try

    End Sub 'BackgroundWorker1_RunWorkerCompleted

    'Cargar valores del formulario
    Private Sub LoadValuesForm()

        Try
            ' Header values come from the process order, and owner and depot names come from the
            ' security context.
            LblProcessIdValue.Text = oProcessOrdersVo1.PRO_ID
            LblLinesValue.Text = oProcessOrdersVo1.PRO_LINES
            TxtDescription.Text = oProcessOrdersVo1.PRO_DESCRIPTION
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            'Cambiar estado de los checbox, depende del estado
            ChkPicking.Visible = False
            ' All six task-type boxes are hidden first, then the state test shows one set. For
            ' PRO_STATE "CP" only the picking-zone pair shows, with its assign box pre-checked.
            ' Any other state shows the picking and pallet-complete pairs.
            ChkPalletComplete.Visible = False
            ChkPickingZone.Visible = False
            ChkPickingAssing.Visible = False
            ChkPalletCompleteAssing.Visible = False
            ChkPickingZoneAssing.Visible = False
            If oProcessOrdersVo1.PRO_STATE = "CP" Then
                ChkPickingZone.Visible = True
                ChkPickingZoneAssing.Visible = True
                ' LoadFlag is still False here, so the CheckedChanged handler does not refresh the
                ' label. The explicit TaskTypesSelected call below does it instead. For state "CP"
                ' the label becomes the picking-zone text and ValuesTaskTypes becomes the PZ code.
                ChkPickingZoneAssing.Checked = True
            Else
                ChkPicking.Visible = True
                ChkPalletComplete.Visible = True
                ChkPickingAssing.Visible = True
                ChkPalletCompleteAssing.Visible = True
            End If

            'Cargar valores de textbox
            LblTaskTypeSelected.Text = TaskTypesSelected()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    'Obtener los valores de los checkbox
    Private Function TaskTypesSelected() As String

        Try
            ' Builds two parallel comma lists in the fixed order PK, PC, PZ: the returned display
            ' text, and the codes stored in ValuesTaskTypes as a side effect. With picking and
            ' picking zone checked, it returns "<picking text>,<zone text>" and ValuesTaskTypes is
            ' "PK,PZ". With nothing checked both are empty, which ValidateForm rejects through the
            ' empty label.
            Dim strTexts As String = String.Empty
            ' Reset on each call, so the codes always match only the boxes checked now.
            ValuesTaskTypes = String.Empty
            'Pikcing
            If ChkPickingAssing.Checked Then
                strTexts = ChkPickingAssing.Text
                ValuesTaskTypes = Util.TaskTypes.PK.ToString
            End If
            'PalletComplete
            If ChkPalletCompleteAssing.Checked Then
                strTexts += IIf(strTexts <> String.Empty, ",", "") & ChkPalletCompleteAssing.Text
                ValuesTaskTypes += If(ValuesTaskTypes <> String.Empty, ",", "") & Util.TaskTypes.PC.ToString
            End If
            'PickingZone
            If ChkPickingZoneAssing.Checked Then
                strTexts += IIf(strTexts <> String.Empty, ",", "") & ChkPickingZoneAssing.Text
                ValuesTaskTypes += IIf(ValuesTaskTypes <> String.Empty, ",", "") & Util.TaskTypes.PZ.ToString
            End If

            Return strTexts

        Catch ex As Exception
            Throw
        End Try

    End Function

    'Load Form
    Private Sub ManageTaskByProcessForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Search stays disabled with a wait cursor until RunWorkerCompleted re-enables it.
            ' This keeps a query from running against grids that have no columns yet.
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            'Cargar valores del header
            Call LoadValuesForm()

            Me.StartWorker1()

            'Establece el foco al control Usuario
            TxtUser.Focus()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    'Recargar el Datagridview1 bytaskType
    Private Sub SearchDgvByTask()
        Try
            'Initialize
            Dim usuario As String = Nothing
            ' In VB, comparing a string with Nothing treats Nothing as empty text, so a blank box
            ' leaves usuario as Nothing and the service gets no user filter.
            If TxtUser.Text <> Nothing Then usuario = TxtUser.Text
            Dim connected As String = ""
            ' The only-connected filter sends "I", the same LOG_LOG_TYPE value that the row loop
            ' below maps to image 0. The empty string means no connection filter.
            If ChkOnlyConnected.Checked Then connected = "I"
            Dim taskType As String = String.Empty
            ' The task-type filter is a comma list of codes such as "PK,PC", built in the same
            ' fixed order as TaskTypesSelected. Only this grid's query takes it, together with
            ' ChkAll.
            If ChkPicking.Checked Then taskType = Util.TaskTypes.PK.ToString
            If ChkPalletComplete.Checked Then taskType += IIf(taskType <> String.Empty, ",", "") & Util.TaskTypes.PC.ToString
            If ChkPickingZone.Checked Then taskType += IIf(taskType <> String.Empty, ",", "") & Util.TaskTypes.PZ.ToString
            SortGlyphDirectionTaskType = DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' The sort argument is the column name plus a space and the SortOrder name. The image
            ' column is sent as LOG_LOG_TYPE. A glyph of Ascending gives "USR_NAME Ascending" for
            ' the user column, and both None and Descending give "... Descending".
            Dim SortGlyphDirection As String = DgvByTaskType.Columns(SelectedColumnIndex).Name()
            If SortGlyphDirection = "LOG_LOG_TYPE_IMG" Then SortGlyphDirection = "LOG_LOG_TYPE"
            If DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Ascending.ToString
            Else
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Descending.ToString
            End If

            ' Sorting is done by the service, not by the grid. The result replaces the whole
            ' DataSource.
            DgvByTaskType.DataSource = Me.ServiceOutbound.TobProcessOrdersGetTaskType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, SortGlyphDirection, usuario, connected, ChkAll.Checked, taskType)
            DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirectionTaskType

            'Modificado por el nuevo campo
            For i As Integer = 0 To DgvByTaskType.Rows.Count - 1
                ' Each row's status image is set from its LOG_LOG_TYPE cell: "I" shows ImageList2
                ' image 0, and any other value, including empty, shows image 1. This relies on
                ' LOG_LOG_TYPE existing as a hidden bound column.
                If DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            'Retrieve reourceManager values
            Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' The status strip shows the localized row-count prefix followed by the number of
                ' rows just loaded.
                TlsDgvTaskType.Text = res_man.GetString("AppRowCountLbl") & DgvByTaskType.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    'Recargar el Datagridview2 onlyTerminal
    Private Sub SearchDgvOnlyTerminal()
        Try
            Dim usuario As String = Nothing
            ' Same user and connection filters as the task-type grid; this grid's query takes no
            ' task-type or ChkAll filter.
            If TxtUser.Text <> Nothing Then usuario = TxtUser.Text
            Dim connected As String = ""
            If ChkOnlyConnected.Checked Then connected = "I"
            'Ejecutar el store procedure
            SortGlyphDirectionOnlyTerminal = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection
            Dim SortGlyphDirection As String = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).Name()
            If SortGlyphDirection = "LOG_LOG_TYPE_IMG" Then SortGlyphDirection = "LOG_LOG_TYPE"
            If DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Ascending.ToString
            Else
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Descending.ToString
            End If


            ' Same sort-string scheme as SearchDgvByTask, built from this grid's own remembered
            ' column and glyph.
            DgvOnlyTerminal.DataSource = Me.ServiceOutbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, SortGlyphDirection, usuario, connected)
            'Modificado por el nuevo campo
            DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortGlyphDirectionOnlyTerminal

            ' Same status-image mapping: "I" gives image 0, anything else gives image 1.
            For i As Integer = 0 To DgvOnlyTerminal.Rows.Count - 1
                If DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            'Retrieve reourceManager values
            Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvOnlyTerminal.Text = res_man.GetString("AppRowCountLbl") & DgvOnlyTerminal.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    'Recargar el Datagridview3 AllUserConnected
    Private Sub SearchDgvAllUserConnnected()
        Try
            Dim usuario As String = Nothing
            ' Same filters as the terminal grid, sent to the all-users query.
            If TxtUser.Text <> Nothing Then usuario = TxtUser.Text
            Dim connected As String = ""
            If ChkOnlyConnected.Checked Then connected = "I"
            'Ejecutar el store procedure
            SortGlyphDirectionConnected = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection
            Dim SortGlyphDirection As String = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).Name()
            If SortGlyphDirection = "LOG_LOG_TYPE_IMG" Then SortGlyphDirection = "LOG_LOG_TYPE"
            If DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Ascending.ToString
            Else
                SortGlyphDirection = SortGlyphDirection & " " & SortOrder.Descending.ToString
            End If

            ' The glyph is restored right after the rebind, before the row loop sets the status
            ' images.
            DgvAllUsersConnected.DataSource = Me.ServiceOutbound.VrpConnectedUsersVo2GetAllUsers(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, SortGlyphDirection, usuario, connected)
            DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortGlyphDirectionConnected
            'Modificado por el nuevo campo
            For i As Integer = 0 To DgvAllUsersConnected.Rows.Count - 1
                If DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            'Retrieve reourceManager values
            Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvUsersConnected.Text = res_man.GetString("AppRowCountLbl") & DgvAllUsersConnected.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The three grids are reloaded in a fixed order. An exception in one skips the grids after it,
    ''' is shown through ShowError, and the Finally block still restores the cursor and the Search
    ''' button.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            Call SearchDgvByTask()
            Call SearchDgvOnlyTerminal()
            Call SearchDgvAllUserConnnected()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)

        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True

        End Try

    End Sub

    'Btn search
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' Each grid keeps the sort column and direction last chosen by a header click.
        Call Me.Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        ' Closing this way leaves DialogResult unset, unlike the OK set after a successful
        ' assignment.
        Me.Close()

    End Sub

    'Sort Dtaagridview
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            ' Only the branch whose name matches the clicked grid changes state. A click flips the
            ' glyph: Ascending becomes Descending, and None or Descending becomes Ascending, so
            ' the first click on a column sorts ascending. That grid is then re-queried with the
            ' new sort string.
            If DGV.Name = "DgvByTaskType" Then
                SelectedColumnIndex = e.ColumnIndex

                ' A click on the status image column is redirected to the hidden LOG_LOG_TYPE
                ' column, so the glyph and the sort both use that field. The index is read from
                ' the column collection, so this branch works with no rows.
                If DGV.Columns(SelectedColumnIndex).Name() = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndex = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If


                ' Any exception from the re-query is caught below and shown through ShowError, not
                ' raised to the event caller.
                Call SearchDgvByTask()
            End If

            If DGV.Name = "DgvOnlyTerminal" Then
                ' Same toggle and redirect for the terminal grid, using its own stored index.
                SelectedColumnIndexOnlyTerminal = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndexOnlyTerminal).Name() = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexOnlyTerminal = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If


                Call SearchDgvOnlyTerminal()
            End If

            If DGV.Name = "DgvAllUsersConnected" Then
                ' Same toggle and redirect for the all-users grid.
                SelectedColumnIndexConnected = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndexConnected).Name() = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexConnected = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If

                Call SearchDgvAllUserConnnected()
            End If


        Catch ex As Exception
            'Mensaje
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    'Sort Datagridview 1 bytaskType
    Private Sub DgvByTaskType_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvByTaskType.ColumnHeaderMouseClick
        Call SortDatagridView1(DgvByTaskType, sender, e)
    End Sub

    'Sort Datagridview 2 onlyterminal
    Private Sub DgvOnlyTerminal_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvOnlyTerminal.ColumnHeaderMouseClick
        Call SortDatagridView1(DgvOnlyTerminal, sender, e)
    End Sub

    'Sort Datagridview 3 AllUserConnected
    Private Sub DgvAllUsersConnected_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvAllUsersConnected.ColumnHeaderMouseClick
        Call SortDatagridView1(DgvAllUsersConnected, sender, e)
    End Sub

    'event search in the textbox searh
    Private Sub TxtUser_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUser.KeyUp
        ' Enter reloads all three grids, just as the Search button does.
        If e.KeyValue = Keys.Enter Then
            Call Search(True)
        End If
    End Sub

    'select all
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        ' The filter check boxes and ChkAll feed only the task-type query, so only DgvByTaskType
        ' is reloaded, and only once the grids exist.
        If LoadFlag Then
            Try
                Call SearchDgvByTask()
            Catch ex As Exception
                TorreVo.CCLUtilidades.ShowError(ex)
            End Try
        End If
    End Sub

    Private Sub ChkPicking_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPicking.CheckedChanged
        ' Picking filter; it changes the taskType list sent by SearchDgvByTask.
        If LoadFlag Then
            Try
                Call SearchDgvByTask()
            Catch ex As Exception
                TorreVo.CCLUtilidades.ShowError(ex)
            End Try
        End If
    End Sub

    Private Sub ChkPalletComplete_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPalletComplete.CheckedChanged
        ' Pallet-complete filter; it adds the PC code to the query's list.
        If LoadFlag Then
            Try
                Call SearchDgvByTask()
            Catch ex As Exception
                TorreVo.CCLUtilidades.ShowError(ex)
            End Try
        End If
    End Sub

    Private Sub ChkPickingZone_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingZone.CheckedChanged
        ' Picking-zone filter; it adds the PZ code to the query's list.
        If LoadFlag Then
            Try
                Call SearchDgvByTask()
            Catch ex As Exception
                TorreVo.CCLUtilidades.ShowError(ex)
            End Try
        End If
    End Sub

    'Metodo para validar el formulario antes de guardar
    Private Function ValidateForm() As Boolean
        Try
            ' The two checks read the labels, not oUser or ValuesTaskTypes. LblUserSelected is
            ' filled by TlsSelect_Click, and LblTaskTypeSelected by TaskTypesSelected. Both
            ' failure messages are gathered, one per line, and shown in a single message box.
            Dim Correct As Boolean = True
            Dim Msg As String = ""

            'Instanciamos
            Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)

                'valiadates --------------------------------------------------------------
                If LblUserSelected.Text = "" Then
                    Msg &= res_man.GetString("TobProcessOrdersUserSelectedAlert") & vbLf
                    Correct = False
                End If
                If LblTaskTypeSelected.Text = "" Then
                    Msg &= res_man.GetString("TobProcessOrdersTaskTypesSelectedAlert") & vbLf
                    Correct = False
                End If

                'Mostramos el mensaje de error
                If Correct = False Then
                    MessageBox.Show(Msg, res_man.GetString("TobProcessOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If

                Return Correct

            End Using

        Catch ex As Exception

        End Try

    End Function
    'Save
    Private Sub BtnSelected_Click(sender As Object, e As EventArgs) Handles BtnSelected.Click
        Try
            ' Validamos el formulario
            If Me.ValidateForm() Then

                'Instanciamos
                Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)

                    'Mostramos un mensaje de confirmación
                    If MessageBox.Show(res_man.GetString("TobProcessOrdersTaskAssingMsgBoxConfirmAlert"), res_man.GetString("TobProcessOrdesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        'Generamos un cursor "wait" mientras se salvan los datos
                        Me.Cursor = Cursors.WaitCursor

                        'Obtenemos los valores
                        Dim ActiveTask As String = "N"
                        ' The active flag is sent as "Y" or "N".
                        If ChkActiveTasks.Checked Then ActiveTask = "Y"

                        'Guardamos la asignación de tareas
                        Call Me.ServiceOutbound.SpProUserTaskChange(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, oProcessOrdersVo1.PRO_ID, ValuesTaskTypes, ActiveTask, oUser.USR_ID, ctx.UserName)

                        'Message
                        Dim Msg As String
                        If ChkActiveTasks.Checked Then
                            ' The message template is formatted with the assigned user's name, and
                            ' its wording depends on the active-tasks box.
                            Msg = String.Format(res_man.GetString("TobProcessOrdersTaskAssingAndActiveAlert"), oUser.USR_NAME)
                        Else
                            Msg = String.Format(res_man.GetString("TobProcessOrdersTaskAssingAlert"), oUser.USR_NAME)
                        End If
                        MessageBox.Show(Msg, res_man.GetString("TinPackingSlipMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        'Closing
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            ' Service or validation errors are shown in a message box, and the Finally block
            ' resets the wait cursor.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    'Task Types selected asigning
    Private Sub ChkPickingZoneAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingZoneAssing.CheckedChanged
        ' Each assign box refreshes the label and ValuesTaskTypes once loading is done. During
        ' load, LoadValuesForm calls TaskTypesSelected itself.
        If LoadFlag Then
            LblTaskTypeSelected.Text = TaskTypesSelected()
        End If
    End Sub

    Private Sub ChkPickingAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingAssing.CheckedChanged
        ' Picking assign box; it adds or removes the PK code.
        If LoadFlag Then
            LblTaskTypeSelected.Text = TaskTypesSelected()
        End If
    End Sub

    Private Sub ChkPalletCompleteAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPalletCompleteAssing.CheckedChanged
        ' Pallet-complete assign box; it adds or removes the PC code.
        If LoadFlag Then
            LblTaskTypeSelected.Text = TaskTypesSelected()
        End If
    End Sub

    'get user
    Private Function GetUser(ByVal sender As Object) As TSC_USERS

        'Initialize
        oUser = Nothing

        ' The runtime type of LogInOut, stored when the context menu opened, tells which grid was
        ' used. The user data is then read from that grid's current first selected row. USR_ID and
        ' USR_NAME are copied into a new TSC_USERS.
        If TypeOf (LogInOut) Is VRP_TMCONNECTED_USERS_VO2 Then
            If DgvByTaskType.SelectedRows.Count = 0 Then
                ' No selected row, or a LogInOut of none of the three row types, yields Nothing.
                Return Nothing
            Else
                Dim oDdt As VRP_TMCONNECTED_USERS_VO2 = DgvByTaskType.SelectedRows(0).DataBoundItem
                oUser = New TSC_USERS
                oUser.USR_ID = oDdt.USR_ID
                oUser.USR_NAME = oDdt.USR_NAME

            End If

        ElseIf TypeOf (LogInOut) Is VRP_TMCONNECTED_USERS_VO3 Then
            If DgvOnlyTerminal.SelectedRows.Count = 0 Then
                Return Nothing
            Else
                Dim oDdt As VRP_TMCONNECTED_USERS_VO3 = DgvOnlyTerminal.SelectedRows(0).DataBoundItem
                oUser = New TSC_USERS
                oUser.USR_ID = oDdt.USR_ID
                oUser.USR_NAME = oDdt.USR_NAME

            End If

        ElseIf TypeOf (LogInOut) Is VRP_CONNECTED_USERS_VO2 Then
            If DgvAllUsersConnected.SelectedRows.Count = 0 Then
                Return Nothing
            Else
                Dim oDdt As VRP_CONNECTED_USERS_VO2 = DgvAllUsersConnected.SelectedRows(0).DataBoundItem
                oUser = New TSC_USERS
                oUser.USR_ID = oDdt.USR_ID
                oUser.USR_NAME = oDdt.USR_NAME
            End If
        Else
            Return Nothing
        End If

        Return oUser

    End Function
    'Click event of TlsSelect menu item
    Private Sub TlsSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TlsSelect.Click

        Try
            'Recuperamos el usuario seleccionado
            oUser = GetUser(sender)

            ' The label changes only when a user was found, and ValidateForm checks that label
            ' before any assignment.
            If oUser IsNot Nothing Then

                Using res_man As New System.Resources.ResXResourceSet(My.Resources.langFile)
                    Me.Cursor = Cursors.WaitCursor
                    LblUserSelected.Text = oUser.USR_NAME
                    Me.Cursor = Cursors.Default
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    'It fires when the contextmenustrip1 is openng
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ContextMenuStrip1.Opening

        ' The menu is shared by the three grids, and SourceControl tells which one opened it.
        ' Opening is cancelled when the source is not a grid or has no selected row, so TlsSelect
        ' only appears with a row to read.
        Dim cms As ContextMenuStrip = DirectCast(sender, ContextMenuStrip)
        Dim dgv As DataGridView = TryCast(cms.SourceControl(), DataGridView)
        If dgv Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        Select Case dgv.Name
            Case "DgvByTaskType"
                If Me.DgvByTaskType.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' With full-row selection, the first selected row's bound item is the VO2 or VO3
                ' row object that GetUser tests by type.
                LogInOut = Me.DgvByTaskType.Rows(Me.DgvByTaskType.SelectedRows(0).Index).DataBoundItem

            Case "DgvOnlyTerminal"
                If Me.DgvOnlyTerminal.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' Stores a VRP_TMCONNECTED_USERS_VO3 row from the terminal grid.
                LogInOut = Me.DgvOnlyTerminal.Rows(Me.DgvOnlyTerminal.SelectedRows(0).Index).DataBoundItem

            Case "DgvAllUsersConnected"
                If Me.DgvAllUsersConnected.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' Stores a VRP_CONNECTED_USERS_VO2 row from the all-users grid.
                LogInOut = Me.DgvAllUsersConnected.Rows(Me.DgvAllUsersConnected.SelectedRows(0).Index).DataBoundItem

        End Select

    End Sub

End Class
