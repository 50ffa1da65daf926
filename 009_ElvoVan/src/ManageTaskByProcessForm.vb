' Shows one process order with three grids of users and their task counts and status, and assigns
' the process's tasks to a user picked from a grid. The constructor keeps the security context and
' the process row and sets localized texts. Load fills the order labels and shows the task-type
' boxes that fit the process state, then starts a background worker whose completion binds empty
' typed lists, styles the grids and sets LoadFlag. Search and column-header clicks query the
' outbound service, and check-box handlers do so too once LoadFlag is set. Opening the context
' menu records the clicked grid's item in LogInOut, TlsSelect turns the selected row into oUser,
' and BtnSelected validates and sends the assignment.
Imports System.ComponentModel
Imports TorreVo

Public Class ManageTaskByProcessForm

#Region "Define Variables"
    ''' <summary>
    ''' Its Owner and Depot supply the owner and depot IDs for each of the four service calls in
    ''' this form and the two header labels; UserName is passed to the task change.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' One service instance serves the three grid queries and the task assignment.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Comma-separated task-type codes rebuilt by TaskTypesSelected on each call, in the fixed
    ''' order picking, pallet complete, picking zone; BtnSelected sends this text, not the label
    ''' text.
    ''' </summary>
    Private ValuesTaskTypes As String
    ''' <summary>
    ''' Stays False until the worker's completion has bound and styled the grids; every
    ''' CheckedChanged handler checks it, so box changes made during load, such as the Checked =
    ''' True in LoadValuesForm, start no query.
    ''' </summary>
    Private LoadFlag As Boolean
    ''' <summary>
    ''' Set by GetUser through TlsSelect; BtnSelected sends its USR_ID and shows its USR_NAME in the
    ''' confirmation message.
    ''' </summary>
    Private oUser As TSC_USERS
    ''' <summary>
    ''' The process row; PRO_ID, PRO_LINES, PRO_DESCRIPTION and PRO_STATE are read from it.
    ''' </summary>
    Private _Row As DataRow = Nothing
#End Region

#Region "Constructors"

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext,
                   ByVal Row As DataRow)

        InitializeComponent()
        ' InitializeComponent has to run first because SetResources writes to the controls it
        ' creates.
        ctx = _ctx
        _Row = Row
        SetResources()
        ValuesTaskTypes = String.Empty
        LoadFlag = False
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Each key in the resource set built from My.Resources.langFile sets one control's text. The
    ''' filter boxes and their Assing twins read the same three keys, so both groups show the same
    ''' task-type names, and TaskTypesSelected reuses those texts as the displayed selection.
    ''' </summary>
    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TobProcessOrdersManageTaskFrm")
            LblTitle.Text = rs.GetString("TobProcessOrdersManageTaskQueryLbl")
            BtnClose.Text = rs.GetString("AppCloseBtn")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            BtnSelected.Text = rs.GetString("TobProcessOrdersAssingBtn")
            GrpProcess.Text = rs.GetString("TobProcessOrdersManageTaskProcessGrp")
            LblOwner.Text = rs.GetString("TobProcessOrdersManageTaskOwnerLbl")
            LblDepot.Text = rs.GetString("TobProcessOrdersManageTaskDepotLbl")
            LblId.Text = rs.GetString("TobProcessOrdersManageTaskProcessIdLbl")
            LblDescription.Text = rs.GetString("TobProcessOrdersManageTaskDescriptionLbl")
            LblOrders.Text = rs.GetString("TobProcessOrdersManageTaskOrdersLbl")
            GrpUsers.Text = rs.GetString("TobProcessOrdersManageTaskUsersGrp")
            LblUser.Text = rs.GetString("TobProcessOrdersManageTaskUserLbl")
            ChkOnlyConnected.Text = rs.GetString("TobProcessOrdersManageTaskOnlyConnectedLbl")
            ChkAll.Text = rs.GetString("TobProcessOrdersManageTaskAllLbl")
            ChkPicking.Text = rs.GetString("TobProcessOrdersManageTaskPickingLbl")
            ChkPickingZone.Text = rs.GetString("TobProcessOrdersManageTaskPickingZoneLbl")
            ChkPalletComplete.Text = rs.GetString("TobProcessOrdersManageTaskPalletCompleteLbl")
            TabTaskType.Text = rs.GetString("TobProcessOrdersManageTaskTabTaskTypeLbl")
            TabTerminal.Text = rs.GetString("TobProcessOrdersManageTaskTabTaskTerminalLbl")
            TabUsers.Text = rs.GetString("TobProcessOrdersManageTaskTabTaskUsersLbl")
            ChkPickingAssing.Text = rs.GetString("TobProcessOrdersManageTaskPickingLbl")
            ChkPickingZoneAssing.Text = rs.GetString("TobProcessOrdersManageTaskPickingZoneLbl")
            ChkPalletCompleteAssing.Text = rs.GetString("TobProcessOrdersManageTaskPalletCompleteLbl")
            GrpAssignTask.Text = rs.GetString("TobProcessOrdersManageAssingGrp")
            ChkActiveTasks.Text = rs.GetString("TobProcessOrdersActiveTasksLbl")
            LblAssingUser.Text = rs.GetString("TobProcessOrdersManageAssingUserLbl")
            LblAssingTaskType.Text = rs.GetString("TobProcessOrdersManageAssingTaskypeLbl")
            LblPathMenu.Text = rs.GetString("TobProcessOrdersManageTaskPathMenuLbl")
            TlsSelect.Text = rs.GetString("TobProcessOrdersTlsSelectedLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Hides every column generated from the bound type, then lets Util.ApplyCustomStyleDColumn
    ''' show and label USR_NAME, TTT_NAME and QTY_TASKS with localized headers and numeric settings.
    ''' LOG_LOG_TYPE stays hidden, but the search reads its value and the header sort uses it.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1() 'DgvByTaskType
        For Each col As DataGridViewColumn In Me.DgvByTaskType.Columns
            col.Visible = False
        Next
        Me.DgvByTaskType.ReadOnly = True
        Me.DgvByTaskType.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rt As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "USR_NAME",
                                    rt.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)

            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "TTT_NAME",
                                        rt.GetString("ManageTaskByProcessTaskTypeLbl"), 120, 2, True, Nothing)

            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "QTY_TASKS",
                                        rt.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, Nothing)

            ' The image column is added after the hiding loop, so it stays visible; it is unbound,
            ' and SearchDgvByTask fills its cells with an icon after each query.
            Dim colImg = New DataGridViewImageColumn
            colImg.HeaderText = rt.GetString("ManageTaskByProcessStatusLbl")
            colImg.Name = "LOG_LOG_TYPE_IMG"
            colImg.Width = 100
            colImg.DisplayIndex = 4
            Me.DgvByTaskType.Columns.Add(colImg)
        End Using
    End Sub

    ''' <summary>
    ''' Same setup as ApplyCustomStyleDG1 for the terminal grid, with USR_NAME and TOTAL_QTY_TASKS
    ''' shown and the status icon column placed third.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2() 'DgvOnlyTerminal
        For Each col As DataGridViewColumn In Me.DgvOnlyTerminal.Columns
            col.Visible = False
        Next
        Me.DgvOnlyTerminal.ReadOnly = True
        Me.DgvOnlyTerminal.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rt As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(Me.DgvOnlyTerminal, "USR_NAME",
                                    rt.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)

            Util.ApplyCustomStyleDColumn(Me.DgvOnlyTerminal, "TOTAL_QTY_TASKS",
                                        rt.GetString("ManageTaskByProcessQtyTasksLbl"), 120, 2, True, Nothing)
            Dim colImg = New DataGridViewImageColumn
            colImg.HeaderText = rt.GetString("ManageTaskByProcessStatusLbl")
            colImg.Name = "LOG_LOG_TYPE_IMG"
            colImg.Width = 100
            colImg.DisplayIndex = 3
            Me.DgvOnlyTerminal.Columns.Add(colImg)
        End Using
    End Sub

    ''' <summary>
    ''' Same setup for the all-users grid, showing USR_NAME, USR_DESCRIPTION and QTY_TASKS, with the
    ''' status icon column at display index 6.
    ''' </summary>
    Private Sub ApplyCustomStyleDG3() 'DgvAllUsersConnected
        For Each col As DataGridViewColumn In Me.DgvAllUsersConnected.Columns
            col.Visible = False
        Next
        Me.DgvAllUsersConnected.ReadOnly = True
        Me.DgvAllUsersConnected.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rt As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "USR_NAME",
                                    rt.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, Nothing)

            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "USR_DESCRIPTION",
                                        rt.GetString("ManageTaskByProcessUesrDescriptionLbl"), 120, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "QTY_TASKS",
                                        rt.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, Nothing)

            Dim colImg = New DataGridViewImageColumn
            colImg.HeaderText = rt.GetString("ManageTaskByProcessStatusLbl")
            colImg.Name = "LOG_LOG_TYPE_IMG"
            colImg.Width = 100
            colImg.DisplayIndex = 6
            Me.DgvAllUsersConnected.Columns.Add(colImg)
        End Using
    End Sub

#Region "Background Worker1"

    ''' <summary>
    ''' Created on the UI thread with the form, so its RunWorkerCompleted handler runs on the UI
    ''' thread and may touch the grids.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is running, so a second
        ' start is skipped.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Binding empty lists of the three row types makes each grid generate its columns with no
    ''' rows, so the styling methods and the searches find columns such as USR_NAME and LOG_LOG_TYPE
    ''' before any data is loaded.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            DgvByTaskType.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO2)
            ApplyCustomStyleDG1()
            DgvOnlyTerminal.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO3)
            ApplyCustomStyleDG2()
            DgvAllUsersConnected.DataSource = New List(Of VRP_CONNECTED_USERS_VO2)
            ApplyCustomStyleDG3()
            ' Reached only if binding and styling succeeded; from then on the check boxes re-query
            ' or refresh the selection.
            LoadFlag = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Undoes the wait cursor and disabled search button set in Load, even when setup
            ' failed.
            Cursor = Cursors.Default

            BtnSearch.Enabled = True
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills the process labels from the row and context, then picks which task-type boxes are
    ''' shown from PRO_STATE.
    ''' </summary>
    Private Sub LoadValuesForm()
        Try
            LblProcessIdValue.Text = _Row("PRO_ID").ToString()
            LblLinesValue.Text = _Row("PRO_LINES").ToString()
            TxtDescription.Text = _Row("PRO_DESCRIPTION").ToString()
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            ' All six boxes are hidden first, so exactly one of the two groups below becomes
            ' visible.
            ChkPicking.Visible = False
            ChkPalletComplete.Visible = False
            ChkPickingZone.Visible = False

            ChkPickingAssing.Visible = False
            ChkPalletCompleteAssing.Visible = False
            ChkPickingZoneAssing.Visible = False

            ' Trim removes padding from the stored state before it is compared with the enum
            ' names. States PA and PZ show only the picking-zone boxes and pre-check the zone
            ' assignment box; any other state shows the picking and pallet-complete boxes, with
            ' none pre-checked.
            If _Row("PRO_STATE").ToString.Trim = Util.ProcessOrderStates.PA.ToString Or
               _Row("PRO_STATE").ToString.Trim = Util.ProcessOrderStates.PZ.ToString Then
                ChkPickingZone.Visible = True
                ChkPickingZoneAssing.Visible = True
                ChkPickingZoneAssing.Checked = True
            Else
                ChkPicking.Visible = True
                ChkPalletComplete.Visible = True
                ChkPickingAssing.Visible = True
                ChkPalletCompleteAssing.Visible = True
            End If

            ' Called directly because LoadFlag is still False, so the zone box's CheckedChanged
            ' above did not refresh this label or ValuesTaskTypes.
            LblTaskTypeSelected.Text = TaskTypesSelected()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the checked assignment boxes' texts joined by commas and stores their codes in
    ''' ValuesTaskTypes the same way. Example: with picking and pallet complete checked it returns
    ''' "picking text,pallet text" and stores PK's text, a comma, then PC's text. With nothing
    ''' checked both are empty, which ValidateForm reports.
    ''' </summary>
    Private Function TaskTypesSelected() As String
        Try
            Dim sTaskType As String = String.Empty
            ' Reset on each call, so unchecking a box drops its code.
            ValuesTaskTypes = String.Empty
            If ChkPickingAssing.Checked Then
                sTaskType = ChkPickingAssing.Text
                ValuesTaskTypes = Util.TaskTypes.PK.ToString
            End If
            If ChkPalletCompleteAssing.Checked Then
                sTaskType = sTaskType & IIf(sTaskType <> String.Empty, ",", "") & ChkPalletCompleteAssing.Text
                ValuesTaskTypes &= If(ValuesTaskTypes <> String.Empty, ",", "") & Util.TaskTypes.PC.ToString
            End If
            If ChkPickingZoneAssing.Checked Then
                sTaskType = sTaskType & IIf(sTaskType <> String.Empty, ",", "") & ChkPickingZoneAssing.Text
                ValuesTaskTypes = ValuesTaskTypes & IIf(ValuesTaskTypes <> String.Empty, ",", "") &
                    Util.TaskTypes.PZ.ToString
            End If
            Return sTaskType
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Search stays disabled with a wait cursor until the worker's completion handler restores
    ''' both.
    ''' </summary>
    Private Sub ManageTaskByProcessForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            LoadValuesForm()
            StartWorker1()
            TxtUser.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Column whose header glyph drives the server-side sort of DgvByTaskType; it starts at the
    ''' grid's first column and header clicks change it.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Saved before the rebind and written back after it, so the header keeps showing the direction
    ''' used for the query.
    ''' </summary>
    Private SortGlyphDirectionTaskType As SortOrder = SortOrder.None
    ''' <summary>
    ''' Builds the task-type grid's filters and sort text, replaces its data source with the service
    ''' result, then fills each row's status icon and the row-count label.
    ''' </summary>
    Private Sub SearchDgvByTask()
        Try
            Dim User As String = Nothing
            ' In VB an empty string compares equal to Nothing, so an empty user box leaves User as
            ' Nothing instead of passing an empty string.
            If Not (TxtUser.Text) = Nothing Then
                User = TxtUser.Text
            End If
            '**************Connected*********************************
            Dim sConnected As String = ""
            If ChkOnlyConnected.Checked Then
                ' With the box unchecked the service gets an empty string; "I" is also the
                ' LOG_LOG_TYPE value shown with the first icon below.
                sConnected = "I"
            End If
            '*************** Task Type *****************************
            Dim sTaskType As String = String.Empty
            ' Codes are joined in the fixed order picking, pallet complete, picking zone, e.g.
            ' only pallet and zone checked gives PC's text, a comma, then PZ's text.
            If ChkPicking.Checked Then
                sTaskType = Util.TaskTypes.PK.ToString
            End If
            If ChkPalletComplete.Checked Then
                sTaskType = sTaskType & IIf(sTaskType <> String.Empty, ",", "") & Util.TaskTypes.PC.ToString
            End If
            If ChkPickingZone.Checked Then
                sTaskType = sTaskType & IIf(sTaskType <> String.Empty, ",", "") & Util.TaskTypes.PZ.ToString
            End If
            '***************************************************
            SortGlyphDirectionTaskType = DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            Dim sCommand As String = DgvByTaskType.Columns(SelectedColumnIndex).Name
            ' The icon column has no data field, so its sort goes to the hidden LOG_LOG_TYPE
            ' column.
            If sCommand = "LOG_LOG_TYPE_IMG" Then sCommand = "LOG_LOG_TYPE"
            ' Only an Ascending glyph sorts ascending; None counts as descending. Example: the
            ' first search on column USR_NAME with no glyph sends "USR_NAME Descending", and after
            ' one header click it sends "USR_NAME Ascending".
            If DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sCommand &= " " & SortOrder.Ascending.ToString()
            Else
                sCommand &= " " & SortOrder.Descending.ToString()
            End If
            '*******************************************            
            DgvByTaskType.DataSource = ServiceOutbound.TobProcessOrdersGetTaskType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, sCommand,
                                                               User, sConnected, ChkAll.Checked, sTaskType)

            DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirectionTaskType
            For index = 0 To DgvByTaskType.Rows.Count - 1
                ' Rows whose LOG_LOG_TYPE is "I" get the first image of ImageList2; every other
                ' value, including an empty one, gets the second.
                If DgvByTaskType.Rows(index).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvByTaskType.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvByTaskType.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The resource text is followed directly by the number of rows returned.
                TlsDgvTaskType.Text = rs.GetString("AppRowCountLbl") & DgvByTaskType.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private SelectedColumnIndexOnlyTerminal As Integer = 0
    Private SortGlyphDirectionOnlyTerminal As SortOrder = SortOrder.None
    ''' <summary>
    ''' Same flow as SearchDgvByTask for the terminal grid, without task-type filter or ChkAll,
    ''' using its own sort index and saved glyph.
    ''' </summary>
    Private Sub SearchDgvOnlyTerminal()
        Try
            Dim User As String = Nothing
            If Not (TxtUser.Text) = Nothing Then
                User = TxtUser.Text
            End If
            '**************Connected*********************************
            Dim sConnected As String = ""
            If ChkOnlyConnected.Checked Then
                sConnected = "I"
            End If
            '***************************************************
            SortGlyphDirectionOnlyTerminal = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection

            Dim sCommand As String = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).Name
            ' The icon column maps to LOG_LOG_TYPE here as well, since only bound columns can be
            ' sorted on.
            If sCommand = "LOG_LOG_TYPE_IMG" Then sCommand = "LOG_LOG_TYPE"
            If DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sCommand &= " " & SortOrder.Ascending.ToString()
            Else
                sCommand &= " " & SortOrder.Descending.ToString()
            End If
            '*******************************************            
            DgvOnlyTerminal.DataSource = ServiceOutbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, sCommand,
                                                               User, sConnected)

            DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortGlyphDirectionOnlyTerminal
            For index = 0 To DgvOnlyTerminal.Rows.Count - 1
                If DgvOnlyTerminal.Rows(index).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvOnlyTerminal.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvOnlyTerminal.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvOnlyTerminal.Text = rs.GetString("AppRowCountLbl") & DgvOnlyTerminal.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private SelectedColumnIndexConnected As Integer = 0
    Private SortGlyphDirectionConnected As SortOrder = SortOrder.None
    ''' <summary>
    ''' Same flow for the all-users grid, again without task-type filter or ChkAll, with its own
    ''' sort index and saved glyph.
    ''' </summary>
    Private Sub SearchDgvAllUserConnnected()
        Try
            Dim User As String = Nothing
            If Not (TxtUser.Text) = Nothing Then
                User = TxtUser.Text
            End If
            '**************Connected*********************************
            Dim sConnected As String = ""
            If ChkOnlyConnected.Checked Then
                sConnected = "I"
            End If
            '***************************************************
            SortGlyphDirectionConnected = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection

            Dim sCommand As String = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).Name
            ' Maps the icon column to its hidden source column, as in the other two searches.
            If sCommand = "LOG_LOG_TYPE_IMG" Then sCommand = "LOG_LOG_TYPE"
            If DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sCommand &= " " & SortOrder.Ascending.ToString()
            Else
                sCommand &= " " & SortOrder.Descending.ToString()
            End If
            '*******************************************            
            DgvAllUsersConnected.DataSource = ServiceOutbound.VrpConnectedUsersVo2GetAllUsers(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, sCommand,
                                                               User, sConnected)

            DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortGlyphDirectionConnected
            For index = 0 To DgvAllUsersConnected.Rows.Count - 1
                If DgvAllUsersConnected.Rows(index).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvAllUsersConnected.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvAllUsersConnected.Rows(index).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvUsersConnected.Text = rs.GetString("AppRowCountLbl") & DgvAllUsersConnected.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the three grids in order under a wait cursor.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' The first failing query ends the search, so the grids after it keep their old rows;
            ' the error is shown once below.
            SearchDgvByTask()
            SearchDgvOnlyTerminal()
            SearchDgvAllUserConnnected()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Restores the cursor and button whether the queries succeed or fail.
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

#Region "Sort Datagridview1"

    ''' <summary>
    ''' A header click flips that grid's glyph: Ascending becomes Descending, and None or Descending
    ''' becomes Ascending. Then only that grid is searched again. A click on the status icon column
    ''' moves the sort state to the hidden LOG_LOG_TYPE column, whose index is read from the
    ''' grid's columns.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        ' DGV.Name picks the branch, so one routine serves all three grids, and each branch writes
        ' only that grid's index field.
        Try
            If DGV.Name = "DgvByTaskType" Then
                SelectedColumnIndex = e.ColumnIndex
                If DGV.Columns(SelectedColumnIndex).Name = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndex = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                ' The glyph is set before the search because the search reads it to choose
                ' Ascending or Descending.
                SearchDgvByTask()
            End If

            If DGV.Name = "DgvOnlyTerminal" Then
                SelectedColumnIndexOnlyTerminal = e.ColumnIndex
                If DGV.Columns(SelectedColumnIndexOnlyTerminal).Name = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexOnlyTerminal = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection =
                    IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection =
                        SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection =
                        IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection =
                            SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvOnlyTerminal()
            End If

            If DGV.Name = "DgvAllUsersConnected" Then
                SelectedColumnIndexConnected = e.ColumnIndex
                If DGV.Columns(SelectedColumnIndexConnected).Name = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexConnected = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection =
                    IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection =
                        SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection =
                        IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection =
                            SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvAllUserConnnected()
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each header handler passes its own grid; only that grid is queried again.
    ''' </summary>
    Private Sub DgvByTaskType_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvByTaskType.ColumnHeaderMouseClick
        SortDatagridView1(DgvByTaskType, sender, e)
    End Sub

    Private Sub DgvOnlyTerminal_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvOnlyTerminal.ColumnHeaderMouseClick
        SortDatagridView1(DgvOnlyTerminal, sender, e)
    End Sub

    Private Sub DgvAllUsersConnected_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvAllUsersConnected.ColumnHeaderMouseClick
        SortDatagridView1(DgvAllUsersConnected, sender, e)
    End Sub

#End Region

    Private Sub TxtUser_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUser.KeyUp
        ' Enter in the user box refreshes all three grids, as the search button does.
        If e.KeyValue = Keys.Enter Then Search(True)
    End Sub

    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        ' ChkAll is passed only to the task-type query, so only that grid is refreshed.
        If LoadFlag Then SearchDgvByTaskShowingError()
    End Sub

    ''' <summary>
    ''' SearchDgvByTask rethrows, so this wrapper shows the error to the user for calls made outside
    ''' Search.
    ''' </summary>
    Private Sub SearchDgvByTaskShowingError()
        Try
            SearchDgvByTask()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The task-type filter boxes feed only SearchDgvByTask, so changing one refreshes only that
    ''' grid after load.
    ''' </summary>
    Private Sub ChkPicking_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPicking.CheckedChanged
        If LoadFlag Then SearchDgvByTaskShowingError()
    End Sub

    Private Sub ChkPalletComplete_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPalletComplete.CheckedChanged
        If LoadFlag Then SearchDgvByTaskShowingError()
    End Sub

    Private Sub ChkPickingZone_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingZone.CheckedChanged
        If LoadFlag Then SearchDgvByTaskShowingError()
    End Sub

    ''' <summary>
    ''' The user label is set only by TlsSelect and the task label only by TaskTypesSelected. Each
    ''' empty label adds its alert and a line feed to one message. Example: with no user and no task
    ''' type the single box shows two lines, and the function returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim bSuccess As Boolean = True
            Dim sMessage As String = ""
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                If LblUserSelected.Text = "" Then
                    sMessage &= rs.GetString("TobProcessOrdersUserSelectedAlert") & Chr(10)
                    bSuccess = False
                End If
                If LblTaskTypeSelected.Text = "" Then
                    sMessage &= rs.GetString("TobProcessOrdersTaskTypesSelectedAlert") & Chr(10)
                    bSuccess = False
                End If
                If Not bSuccess Then
                    MessageBox.Show(sMessage, rs.GetString("TobProcessOrdersMsgBoxNotValidAlert"),
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Information,
                         MessageBoxDefaultButton.Button1)
                End If
            End Using
            Return bSuccess
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Runs only after validation and a Yes on the confirmation; any failure, including the service
    ''' call, is shown as a message box and the cursor is restored in Finally.
    ''' </summary>
    Private Sub BtnSelected_Click(sender As Object, e As EventArgs) Handles BtnSelected.Click
        Try
            If ValidateForm() Then
                Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                    If MessageBox.Show(rs.GetString("TobProcessOrdersTaskAssingMsgBoxConfirmAlert"), rs.GetString("TobProcessOrdesMsgBoxConfirmAlert"),
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Cursor = Cursors.WaitCursor
                        ' The service gets "Y" when ChkActiveTasks is checked and "N" otherwise.
                        Dim ActiveTask As String = "N"
                        If ChkActiveTasks.Checked Then ActiveTask = "Y"
                        ' Sends the codes in ValuesTaskTypes, not the displayed names, with PRO_ID
                        ' converted by CLng and the user from the last TlsSelect.
                        ServiceOutbound.SpProUserTaskChange(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CLng(_Row("PRO_ID")), ValuesTaskTypes, ActiveTask, oUser.USR_ID, ctx.UserName)
                        Dim sMsg As String
                        ' The message wording follows the same check box that chose "Y" or "N"
                        ' above.
                        If ChkActiveTasks.Checked Then
                            sMsg = String.Format(rs.GetString("TobProcessOrdersTaskAssingAndActiveAlert"), oUser.USR_NAME)
                        Else
                            sMsg = String.Format(rs.GetString("TobProcessOrdersTaskAssingAlert"), oUser.USR_NAME)
                        End If

                        MessageBox.Show(sMsg, rs.GetString("TinPackingSlipMsgBoxConfirmAlert"),
                         MessageBoxButtons.OK,
                         MessageBoxIcon.Information,
                         MessageBoxDefaultButton.Button1)
                        ' Returns OK to a caller that opened the form as a dialog, then closes it.
                        DialogResult = DialogResult.OK
                        Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"),
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Exclamation,
                           MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The assignment boxes only refresh the shown selection and ValuesTaskTypes; no query is run.
    ''' </summary>
    Private Sub ChkPickingZoneAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingZoneAssing.CheckedChanged
        If LoadFlag Then LblTaskTypeSelected.Text = TaskTypesSelected()
    End Sub

    Private Sub ChkPickingAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingAssing.CheckedChanged
        If LoadFlag Then LblTaskTypeSelected.Text = TaskTypesSelected()
    End Sub

    Private Sub ChkPalletCompleteAssing_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPalletCompleteAssing.CheckedChanged
        If LoadFlag Then LblTaskTypeSelected.Text = TaskTypesSelected()
    End Sub

    ''' <summary>
    ''' Bound item of the selected row, captured when the context menu opens; its runtime type tells
    ''' GetUser which grid the menu was opened on.
    ''' </summary>
    Private LogInOut As Object = Nothing

    ''' <summary>
    ''' Clears oUser first, then, by the type of LogInOut, reads the current selected row of the
    ''' matching grid and copies its USR_ID and USR_NAME into a new TSC_USERS. It returns Nothing
    ''' when that grid has no selection or LogInOut is Nothing or another type.
    ''' </summary>
    Private Function GetUser(ByVal sender As Object) As TSC_USERS
        oUser = Nothing
        If TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO2 Then
            If DgvByTaskType.SelectedRows.Count = 0 Then Return Nothing
            ' DirectCast throws InvalidCastException if the row's item is not this type; TlsSelect
            ' catches it and shows the message.
            Dim LogInOutObj = DirectCast(DgvByTaskType.SelectedRows(0).DataBoundItem, VRP_TMCONNECTED_USERS_VO2)
            oUser = New TSC_USERS()
            oUser.USR_ID = LogInOutObj.USR_ID
            oUser.USR_NAME = LogInOutObj.USR_NAME
        ElseIf TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO3 Then
            If DgvOnlyTerminal.SelectedRows.Count = 0 Then Return Nothing
            Dim LogInOutObj = DirectCast(DgvOnlyTerminal.SelectedRows(0).DataBoundItem, VRP_TMCONNECTED_USERS_VO3)
            oUser = New TSC_USERS()
            oUser.USR_ID = LogInOutObj.USR_ID
            oUser.USR_NAME = LogInOutObj.USR_NAME
        ElseIf TypeOf LogInOut Is VRP_CONNECTED_USERS_VO2 Then
            If DgvAllUsersConnected.SelectedRows.Count = 0 Then Return Nothing
            Dim LogInOutObj = DirectCast(DgvAllUsersConnected.SelectedRows(0).DataBoundItem, VRP_CONNECTED_USERS_VO2)
            oUser = New TSC_USERS()
            oUser.USR_ID = LogInOutObj.USR_ID
            oUser.USR_NAME = LogInOutObj.USR_NAME
        Else
            Return Nothing
        End If
        Return oUser
    End Function

    ''' <summary>
    ''' Shows the picked user's name in LblUserSelected, the label ValidateForm checks; when GetUser
    ''' returns Nothing the label keeps its previous text.
    ''' </summary>
    Private Sub TlsSelect_Click(sender As Object, e As EventArgs) Handles TlsSelect.Click
        Try
            oUser = GetUser(sender)
            If Not oUser Is Nothing Then
                Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                    Cursor = Cursors.WaitCursor
                    LblUserSelected.Text = oUser.USR_NAME
                    Cursor = Cursors.Default
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"),
                           MessageBoxButtons.OK,
                           MessageBoxIcon.Exclamation,
                           MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the menu closed unless it was opened on a grid with a selected row, so GetUser has a
    ''' row to read. A grid with some other name opens the menu with LogInOut unchanged.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim ctm As ContextMenuStrip = DirectCast(sender, ContextMenuStrip)
        Dim sourceControl As DataGridView = TryCast(ctm.SourceControl, DataGridView)
        If sourceControl Is Nothing Then
            e.Cancel = True
            Return
        End If
        Select Case sourceControl.Name
            Case "DgvByTaskType"
                If DgvByTaskType.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Return
                End If
                ' Rows(SelectedRows(0).Index) is the same row as SelectedRows(0).
                LogInOut = DgvByTaskType.Rows(DgvByTaskType.SelectedRows(0).Index).DataBoundItem
            Case "DgvOnlyTerminal"
                If DgvOnlyTerminal.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Return
                End If
                LogInOut = DgvOnlyTerminal.Rows(DgvOnlyTerminal.SelectedRows(0).Index).DataBoundItem
            Case "DgvAllUsersConnected"
                If DgvAllUsersConnected.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Return
                End If
                LogInOut = DgvAllUsersConnected.Rows(DgvAllUsersConnected.SelectedRows(0).Index).DataBoundItem
        End Select
    End Sub

#End Region

End Class
