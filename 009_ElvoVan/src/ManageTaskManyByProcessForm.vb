''' <summary>
''' Lets the user pick one user and assign tasks for the process ids passed to the constructor
''' through ServiceOutbound.SpProUserManyTaskChange. On load, the form fills the header fields from
''' the security context and fixes the task type to PZ. It then starts a background worker whose
''' completion binds each of the three grids to an empty typed list, styles them and sets LoadFlag;
''' checkbox handlers query only after that. Search reloads the three grids with a shared user
''' filter and connected flag, and each grid keeps its own sort column index and glyph direction
''' fields across reloads. Opening the context menu on a grid stores the selected row's bound item
''' in LogInOut, the select menu item turns it into oUser through GetUser, and BtnSelected sends
''' oUser's id with ProcessIds, ValuesTaskTypes and an active-tasks flag.
''' </summary>
Public Class ManageTaskManyByProcessForm

#Region "Declarations"
    ''' <summary>
    ''' Security context supplying the owner and depot ids and names for every query, and the user
    ''' name sent with the assignment; it arrives ByRef but is only stored.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Created with the form; every grid query and the final assignment call go through this one
    ''' instance.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Task type list sent by BtnSelected_Click; it is empty after the constructor and
    ''' LoadValuesForm sets it to the PZ member name.
    ''' </summary>
    Private ValuesTaskTypes As String
    ''' <summary>
    ''' Stays False until RunWorkerCompleted has bound and styled all three grids; checkbox handlers
    ''' test it so they don't query before the grids have their columns.
    ''' </summary>
    Private LoadFlag As Boolean
    ''' <summary>
    ''' User chosen through the context menu; GetUser writes it, and BtnSelected_Click reads its
    ''' USR_ID for the service call and its USR_NAME for the message.
    ''' </summary>
    Private oUser As TSC_USERS
    ''' <summary>
    ''' Process id string from the caller, shown in TxtProcessIds and sent unchanged to
    ''' SpProUserManyTaskChange.
    ''' </summary>
    Private ProcessIds As String
#End Region

#Region "Functions"

    ''' <summary>
    ''' Only stores state and loads captions; grids and header values are filled later by the Load
    ''' handler and the worker's completion, so the service is not called here.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ProcessIds As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ctx = _ctx

        Me.ProcessIds = ProcessIds


        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
        ' The Load handler replaces this value with PZ, and RunWorkerCompleted sets LoadFlag to
        ' True once the grids are ready.
        ValuesTaskTypes = String.Empty
        LoadFlag = False
    End Sub

    Private Sub SetResources()

        ' Each caption is read by key from the langFile resource set, which is opened for this
        ' method and disposed at End Using.
        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = Lang.GetString("TobProcessOrdersManageTaskFrm")
            LblTitle.Text = Lang.GetString("TobProcessOrdersManageTaskQueryLbl")
            BtnClose.Text = Lang.GetString("AppCloseBtn")
            BtnSearch.Text = Lang.GetString("AppSearchBtn")
            BtnSelected.Text = Lang.GetString("TobProcessOrdersAssingBtn")

            GrpProcess.Text = Lang.GetString("TobProcessOrdersManageTaskProcessGrp")
            LblOwner.Text = Lang.GetString("TobProcessOrdersManageTaskOwnerLbl")
            LblDepot.Text = Lang.GetString("TobProcessOrdersManageTaskDepotLbl")
            LblProcessIds.Text = Lang.GetString("TobProcessOrdersManageTaskProcessIdsLbl")

            GrpUsers.Text = Lang.GetString("TobProcessOrdersManageTaskUsersGrp")
            LblUser.Text = Lang.GetString("TobProcessOrdersManageTaskUserLbl")
            ChkOnlyConnected.Text = Lang.GetString("TobProcessOrdersManageTaskOnlyConnectedLbl")
            ChkAll.Text = Lang.GetString("TobProcessOrdersManageTaskAllLbl")
            ChkPickingZone.Text = Lang.GetString("TobProcessOrdersManageTaskPickingZoneLbl")

            TabTaskType.Text = Lang.GetString("TobProcessOrdersManageTaskTabTaskTypeLbl")
            TabTerminal.Text = Lang.GetString("TobProcessOrdersManageTaskTabTaskTerminalLbl")
            TabUsers.Text = Lang.GetString("TobProcessOrdersManageTaskTabTaskUsersLbl")

            GrpAssignTask.Text = Lang.GetString("TobProcessOrdersManageAssingGrp")
            ChkActiveTasks.Text = Lang.GetString("TobProcessOrdersActiveTasksLbl")
            LblAssingUser.Text = Lang.GetString("TobProcessOrdersManageAssingUserLbl")
            LblAssingTaskType.Text = Lang.GetString("TobProcessOrdersManageAssingTaskypeLbl")

            LblPathMenu.Text = Lang.GetString("TobProcessOrdersManageTaskPathMenuLbl")
            TlsSelect.Text = Lang.GetString("TobProcessOrdersTlsSelectedLbl")

        End Using

    End Sub

    ''' <summary>
    ''' Binding generates one column per property of the bound type, so every column is first
    ''' hidden. Only user, task type and task count are then shown through
    ''' Util.ApplyCustomStyleDColumn, and a status image column is appended. aux is passed at its
    ''' default Color value.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        ' First turn off all the displayed columns.
        For Each column As DataGridViewColumn In DgvByTaskType.Columns
            column.Visible = False
        Next

        ' Set column visibilty, the DataGridView SortMode to Programmatic and the Header text.
        DgvByTaskType.ReadOnly = True
        DgvByTaskType.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            Dim aux As Color
            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "USR_NAME", Lang.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, aux)
            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "TTT_NAME", Lang.GetString("ManageTaskByProcessTaskTypeLbl"), 120, 2, True, aux)
            Util.ApplyCustomStyleDColumn(Me.DgvByTaskType, "QTY_TASKS", Lang.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, aux)


            ' Status image column
            Dim ColumnImageStatus As New DataGridViewImageColumn
            ColumnImageStatus.HeaderText = Lang.GetString("ManageTaskByProcessStatusLbl")
            ' This name is matched by the search and sort methods, which replace it with
            ' LOG_LOG_TYPE because the image column holds no data of its own.
            ColumnImageStatus.Name = "LOG_LOG_TYPE_IMG"
            ColumnImageStatus.Width = 100
            ColumnImageStatus.DisplayIndex = 4
            ' The column is added after the hiding loop, so it stays visible; SearchDgvByTask
            ' fills its cells from each row's LOG_LOG_TYPE.
            DgvByTaskType.Columns.Add(ColumnImageStatus)
        End Using
    End Sub

    ''' <summary>
    ''' Same pattern as ApplyCustomStyleDG1 for the terminal grid: only user name and
    ''' TOTAL_QTY_TASKS are shown, plus the status image column at display index 3.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()

        ' First turn off all the displayed columns.
        For Each column As DataGridViewColumn In DgvOnlyTerminal.Columns
            column.Visible = False
        Next

        ' Set column visibilty, the DataGridView SortMode to Programmatic and the Header text.
        DgvOnlyTerminal.ReadOnly = True
        DgvOnlyTerminal.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            Dim aux As Color
            Util.ApplyCustomStyleDColumn(Me.DgvOnlyTerminal, "USR_NAME", Lang.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, aux)
            Util.ApplyCustomStyleDColumn(Me.DgvOnlyTerminal, "TOTAL_QTY_TASKS", Lang.GetString("ManageTaskByProcessQtyTasksLbl"), 120, 2, True, aux)

            ' Status image column
            Dim ColumnImageStatus As New DataGridViewImageColumn
            ColumnImageStatus.HeaderText = Lang.GetString("ManageTaskByProcessStatusLbl")
            ColumnImageStatus.Name = "LOG_LOG_TYPE_IMG"
            ColumnImageStatus.Width = 100
            ColumnImageStatus.DisplayIndex = 3
            DgvOnlyTerminal.Columns.Add(ColumnImageStatus)
        End Using
    End Sub

    ''' <summary>
    ''' Same pattern for the all-users grid: user name, description and task count are shown, plus
    ''' the status image column at display index 6.
    ''' </summary>
    Private Sub ApplyCustomStyleDG3()

        ' First turn off all the displayed columns.
        For Each column As DataGridViewColumn In DgvAllUsersConnected.Columns
            column.Visible = False
        Next

        ' Set column visibilty, the DataGridView SortMode to Programmatic and the Header text.
        DgvAllUsersConnected.ReadOnly = True
        DgvAllUsersConnected.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
            Dim aux As Color
            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "USR_NAME", Lang.GetString("ManageTaskByProcessUserLbl"), 120, 1, True, aux)
            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "USR_DESCRIPTION", Lang.GetString("ManageTaskByProcessUesrDescriptionLbl"), 120, 2, True, aux)
            Util.ApplyCustomStyleDColumn(Me.DgvAllUsersConnected, "QTY_TASKS", Lang.GetString("ManageTaskByProcessQtyTasksLbl"), 80, 3, True, aux)

            ' Status image column
            Dim ColumnImageStatus As New DataGridViewImageColumn
            ColumnImageStatus.HeaderText = Lang.GetString("ManageTaskByProcessStatusLbl")
            ColumnImageStatus.Name = "LOG_LOG_TYPE_IMG"
            ColumnImageStatus.Width = 100
            ColumnImageStatus.DisplayIndex = 6
            DgvAllUsersConnected.Columns.Add(ColumnImageStatus)
        End Using
    End Sub

#Region "Background Worker"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a call made
    ''' during a run is simply ignored.
    ''' </summary>
    Public Sub StartWorker1()

        ' Start work, unless the worker is already busy.
        If (BackgroundWorker1.IsBusy = True) Then

        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' The work step performs nothing, so completion follows at once and all setup happens in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object,
           ByVal e As System.ComponentModel.DoWorkEventArgs) _
           Handles BackgroundWorker1.DoWork

        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this event on the thread that started it, here the UI thread, so
    ''' grids can be touched directly. The order matters: each DataSource must be set before its
    ''' style method, because the style methods look up columns that binding creates from the item
    ''' type's properties.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object,
           ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
           Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' An empty list gives the grid its columns but no rows; rows appear only after Search
            ' runs.
            DgvByTaskType.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO2)()
            ApplyCustomStyleDG1()

            DgvOnlyTerminal.DataSource = New List(Of VRP_TMCONNECTED_USERS_VO3)()
            ApplyCustomStyleDG2()

            DgvAllUsersConnected.DataSource = New List(Of VRP_CONNECTED_USERS_VO2)()
            ApplyCustomStyleDG3()

            ' Reached only if all three bindings and stylings succeed; after an exception LoadFlag
            ' stays False and checkbox changes never query, while the search button still works.
            LoadFlag = True

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Undoes the wait cursor and disabled button set by the Load handler, whether or not
            ' setup succeeded.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Fills the read-only header from ProcessIds and ctx and fixes the task type to PZ, both in
    ''' the label that ValidateForm checks and in ValuesTaskTypes.
    ''' </summary>
    Private Sub LoadValuesForm()
        Try
            TxtProcessIds.Text = ProcessIds
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                LblTaskTypeSelected.Text = Lang.GetString("TmtTaskTypesPZLbl")
                ' ToString on the enum member gives its name, which is the value later sent by
                ' BtnSelected_Click.
                ValuesTaskTypes = Util.TaskTypes.PZ.ToString
            End Using

            ' Hidden so the user cannot toggle the picking zone filter; the task type label
            ' already shows PZ.
            ChkPickingZone.Visible = False

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' LoadValuesForm runs before the worker starts, so the header is filled even before the grids
    ''' are ready; the cursor and button are restored in RunWorkerCompleted.
    ''' </summary>
    Private Sub ManageTaskByProcessForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            LoadValuesForm()
            StartWorker1()
            TxtUser.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds the user, connected and task type filters plus a sort string "ColumnName Direction"
    ''' from the grid's current sort column, then rebinds the grid to the service result. Example:
    ''' SelectedColumnIndex on QTY_TASKS with glyph Ascending gives "QTY_TASKS Ascending". Before
    ''' any header click, index 0 with glyph None gives that column's name plus " Descending".
    ''' </summary>
    Private Sub SearchDgvByTask()
        Try
            Dim Name As String
            Dim TaskTypes As String
            Dim Flag As String
            Dim userName As String

            userName = Nothing
            ' In VB, comparing a string with Nothing treats Nothing as empty, so an empty text box
            ' leaves userName as Nothing rather than "".
            If TxtUser.Text <> Nothing Then userName = TxtUser.Text

            Flag = ""
            ' "I" is the same code that the image loop below maps to the first status image; an
            ' unchecked box sends an empty string.
            If ChkOnlyConnected.Checked Then Flag = "I"

            ' Task Type that are chosen by User
            TaskTypes = String.Empty
            ' With a single candidate type, TaskTypes ends up either empty or the PZ name; the
            ' comma branch only matters if more types are appended before it.
            If ChkPickingZone.Checked Then TaskTypes += IIf(TaskTypes <> String.Empty, ",", "") & Util.TaskTypes.PZ.ToString

            ' Column1 Sort
            SortGlyphDirectionTaskType = DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Name = DgvByTaskType.Columns(SelectedColumnIndex).Name
            ' The image column has no data, so the sort is requested on the LOG_LOG_TYPE column
            ' its images come from.
            If Name = "LOG_LOG_TYPE_IMG" Then Name = "LOG_LOG_TYPE"
            If DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Name += " " & SortOrder.Ascending.ToString
            Else
                Name += " " & SortOrder.Descending.ToString
            End If

            ' ChkAll feeds only this query; the other two grids ignore it.
            DgvByTaskType.DataSource = ServiceOutbound.TobProcessOrdersGetTaskType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Name, userName, Flag, ChkAll.Checked, TaskTypes)
            DgvByTaskType.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirectionTaskType

            ' Requires a LOG_LOG_TYPE column from the bound type, which is hidden by the style
            ' method but still readable: "I" gets ImageList2 image 0 and any other value gets
            ' image 1.
            For i As Integer = 0 To DgvByTaskType.Rows.Count - 1
                If DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvByTaskType.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The row count is appended to a localized prefix in the grid's status strip.
                TlsDgvTaskType.Text = Lang.GetString("AppRowCountLbl") & DgvByTaskType.RowCount
            End Using
        Catch ex As Exception
            ' A bare Throw keeps the stack trace and leaves the error for Search or
            ' SortDatagridView1 to show.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as SearchDgvByTask for the terminal grid, without the task type and ChkAll
    ''' filters, using its own sort index and glyph fields.
    ''' </summary>
    Private Sub SearchDgvOnlyTerminal()
        Try
            Dim userName As String
            Dim Flag As String
            Dim Name As String

            userName = Nothing
            If TxtUser.Text <> Nothing Then userName = TxtUser.Text
            Flag = ""

            If ChkOnlyConnected.Checked Then Flag = "I"

            ' Column1 Sort
            SortGlyphDirectionOnlyTerminal = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection
            Name = DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).Name
            If Name = "LOG_LOG_TYPE_IMG" Then Name = "LOG_LOG_TYPE"
            If DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Name += " " & SortOrder.Ascending.ToString
            Else
                Name += " " & SortOrder.Descending.ToString
            End If
            ' The same name, user and flag values are sent as for the task type grid, so all grids
            ' follow one filter.
            DgvOnlyTerminal.DataSource = ServiceOutbound.VrpTmConnectedUsersVo3GetOnlyTerminalDt(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Name, userName, Flag)
            DgvOnlyTerminal.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortGlyphDirectionOnlyTerminal

            For i As Integer = 0 To DgvOnlyTerminal.Rows.Count - 1
                If DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvOnlyTerminal.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvOnlyTerminal.Text = Lang.GetString("AppRowCountLbl") & DgvOnlyTerminal.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps again for the all-users grid, with its own sort index and glyph fields and its
    ''' own service call.
    ''' </summary>
    Private Sub SearchDgvAllUserConnnected()
        Try
            Dim userName As String
            Dim Flag As String
            Dim Name As String

            userName = Nothing
            If TxtUser.Text <> Nothing Then userName = TxtUser.Text
            Flag = ""

            If ChkOnlyConnected.Checked Then Flag = "I"

            ' Column1 Sort
            SortGlyphDirectionConnected = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection
            Name = DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).Name
            If Name = "LOG_LOG_TYPE_IMG" Then Name = "LOG_LOG_TYPE"
            If DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                Name += " " & SortOrder.Ascending.ToString
            Else
                Name += " " & SortOrder.Descending.ToString
            End If

            DgvAllUsersConnected.DataSource = ServiceOutbound.VrpConnectedUsersVo2GetAllUsers(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Name, userName, Flag)
            DgvAllUsersConnected.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortGlyphDirectionConnected

            For i As Integer = 0 To DgvAllUsersConnected.Rows.Count - 1
                If DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE").Value = "I" Then
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(0)
                Else
                    DgvAllUsersConnected.Rows(i).Cells("LOG_LOG_TYPE_IMG").Value = ImageList2.Images(1)
                End If
            Next

            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                TlsDgvUsersConnected.Text = Lang.GetString("AppRowCountLbl") & DgvAllUsersConnected.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the three grids in order. If one throws, the later ones are not refreshed and the
    ''' error is shown once. Finally restores the cursor and button in every case.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            SearchDgvByTask()
            SearchDgvOnlyTerminal()
            SearchDgvAllUserConnnected()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Per-grid sort state: the column index used to build the sort string, starting at 0, and the
    ''' glyph saved around a rebind. SortDatagridView1 writes the index and the search methods read
    ''' both.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirectionTaskType As SortOrder = SortOrder.None

    Private SelectedColumnIndexOnlyTerminal As Integer = 0
    Private SortGlyphDirectionOnlyTerminal As SortOrder = SortOrder.None

    Private SelectedColumnIndexConnected As Integer = 0
    Private SortGlyphDirectionConnected As SortOrder = SortOrder.None

    ''' <summary>
    ''' Dispatches on the grid's Name. It toggles the clicked column's glyph, where Ascending
    ''' becomes Descending and anything else becomes Ascending, then reruns only that grid's search,
    ''' which reads the glyph back. Example: the first click on USR_NAME turns None into Ascending
    ''' and queries "USR_NAME Ascending"; a second click queries "USR_NAME Descending".
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)

        Try

            ' These literals must match the designer names of the three grids, or clicks are
            ' ignored.
            If DGV.Name = "DgvByTaskType" Then
                SelectedColumnIndex = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndex).Name = "LOG_LOG_TYPE_IMG" Then
                    ' The sort is moved from the image column to the LOG_LOG_TYPE column. Its
                    ' index is read from the grid's columns, so this branch also works when the
                    ' grid has no rows.
                    SelectedColumnIndex = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvByTask()
            End If
            ' Separate Ifs rather than ElseIf; a grid matches only one name, so only one branch
            ' runs.
            If DGV.Name = "DgvOnlyTerminal" Then
                SelectedColumnIndexOnlyTerminal = e.ColumnIndex

                If DGV.Columns(SelectedColumnIndexOnlyTerminal).Name = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexOnlyTerminal = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexOnlyTerminal).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvOnlyTerminal()
            End If

            If DGV.Name = "DgvAllUsersConnected" Then
                SelectedColumnIndexConnected = e.ColumnIndex
                If DGV.Columns(SelectedColumnIndexConnected).Name = "LOG_LOG_TYPE_IMG" Then
                    SelectedColumnIndexConnected = DGV.Columns("LOG_LOG_TYPE").Index
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                Else
                    DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndexConnected).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                End If
                SearchDgvAllUserConnnected()
            End If

        Catch ex As Exception
            ' The search methods rethrow, so a failed query from a header click is reported here.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Events Controls"

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub DgvByTaskType_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvByTaskType.ColumnHeaderMouseClick
        SortDatagridView1(Me.DgvByTaskType, sender, e)
    End Sub

    Private Sub DgvOnlyTerminal_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvOnlyTerminal.ColumnHeaderMouseClick
        SortDatagridView1(Me.DgvOnlyTerminal, sender, e)
    End Sub

    Private Sub DgvAllUsersConnected_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DgvAllUsersConnected.ColumnHeaderMouseClick
        SortDatagridView1(Me.DgvAllUsersConnected, sender, e)
    End Sub

    ''' <summary>
    ''' Enter in the user box reruns all three grids with the typed name as filter.
    ''' </summary>
    Private Sub TxtUser_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUser.KeyUp
        If e.KeyValue = Keys.Enter Then
            Search(True)
        End If
    End Sub

    ''' <summary>
    ''' Only the task type grid reloads because ChkAll feeds only that query; errors are shown here
    ''' since SearchDgvByTask rethrows.
    ''' </summary>
    Private Sub ChkAll_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAll.CheckedChanged
        If LoadFlag Then
            Try
                SearchDgvByTask()
            Catch ex As Exception
                TorreVo.CCLUtilidades.ShowError(ex)
            End Try
        End If
    End Sub

    Private Sub ChkPicking_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag Then SearchDgvByTask()
    End Sub

    Private Sub ChkPalletComplete_CheckedChanged(sender As Object, e As EventArgs)
        If LoadFlag Then SearchDgvByTask()
    End Sub

    ''' <summary>
    ''' Reloads the task type grid only, as this box feeds its TaskTypes filter; skipped until
    ''' LoadFlag is set.
    ''' </summary>
    Private Sub ChkPickingZone_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPickingZone.CheckedChanged
        If LoadFlag Then SearchDgvByTask()
    End Sub


    ''' <summary>
    ''' Collects one localized line per missing selection, shows them together in one message box
    ''' and returns False; LblUserSelected is written only by TlsSelect_Click.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Try
            Dim res As Boolean = True
            Dim Message As String = ""
            Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                If LblUserSelected.Text = "" Then
                    Message += Lang.GetString("TobProcessOrdersUserSelectedAlert") & vbLf
                    res = False
                End If

                If LblTaskTypeSelected.Text = "" Then
                    Message += Lang.GetString("TobProcessOrdersTaskTypesSelectedAlert") & vbLf
                    res = False
                End If

                If Not res Then MessageBox.Show(Message, Lang.GetString("TobProcessOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using

            Return res
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' After validation and a Yes confirmation, sends the assignment, reports it with the user's
    ''' name, and closes with DialogResult OK. Any exception is shown in a message box and the form
    ''' stays open.
    ''' </summary>
    Private Sub BtnSelected_Click(sender As Object, e As EventArgs) Handles BtnSelected.Click

        Try

            If ValidateForm() Then

                Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)

                    If MessageBox.Show(Lang.GetString("TobProcessOrdersTaskAssingMsgBoxConfirmAlert"), Lang.GetString("TobProcessOrdesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor

                        Dim ActiveTasks As String = "N"
                        ' The service receives "Y" when active tasks are requested and "N"
                        ' otherwise.
                        If ChkActiveTasks.Checked Then ActiveTasks = "Y"


                        ' oUser comes from the last TlsSelect_Click and ctx.UserName identifies
                        ' who made the change.
                        ServiceOutbound.SpProUserManyTaskChange(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ProcessIds, ValuesTaskTypes, ActiveTasks, oUser.USR_ID, ctx.UserName)

                        Dim Msg As String
                        If ChkActiveTasks.Checked Then
                            Msg = String.Format(Lang.GetString("TobProcessOrdersTaskAssingAndActiveAlert"), oUser.USR_NAME)
                        Else
                            Msg = String.Format(Lang.GetString("TobProcessOrdersTaskAssingAlert"), oUser.USR_NAME)
                        End If

                        MessageBox.Show(Msg, Lang.GetString("TinPackingSlipMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        ' Set before Close so a caller using ShowDialog gets OK only on this path.
                        Me.DialogResult = DialogResult.OK


                        Me.Close()
                    End If
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            ' Resets the cursor whether the user confirmed, cancelled or hit an error.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Header DGV Event Control"

    ''' <summary>
    ''' Bound item of the selected row captured when the context menu opens; its runtime type tells
    ''' GetUser which grid the menu was opened on.
    ''' </summary>
    Private LogInOut As Object = Nothing

    ''' <summary>
    ''' Picks the grid by the runtime type of LogInOut, then reads that grid's currently selected
    ''' row rather than LogInOut itself, and copies USR_ID and USR_NAME into a new TSC_USERS stored
    ''' in oUser. It returns Nothing when that grid has no selected row or LogInOut is none of the
    ''' three types, for example before the menu has ever opened.
    ''' </summary>
    Private Function GetUser(ByVal sender As Object) As TSC_USERS

        oUser = Nothing

        If TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO2 Then
            If DgvByTaskType.SelectedRows.Count = 0 Then Return Nothing
            Dim LogUser As VRP_TMCONNECTED_USERS_VO2 = DgvByTaskType.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = LogUser.USR_ID
            oUser.USR_NAME = LogUser.USR_NAME

        ElseIf TypeOf LogInOut Is VRP_TMCONNECTED_USERS_VO3 Then
            If DgvOnlyTerminal.SelectedRows.Count = 0 Then Return Nothing
            Dim LogUser As VRP_TMCONNECTED_USERS_VO3 = DgvOnlyTerminal.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = LogUser.USR_ID
            oUser.USR_NAME = LogUser.USR_NAME
        ElseIf TypeOf LogInOut Is VRP_CONNECTED_USERS_VO2 Then
            If DgvAllUsersConnected.SelectedRows.Count = 0 Then Return Nothing
            Dim LogUser As VRP_CONNECTED_USERS_VO2 = DgvAllUsersConnected.SelectedRows(0).DataBoundItem
            oUser = New TSC_USERS
            oUser.USR_ID = LogUser.USR_ID
            oUser.USR_NAME = LogUser.USR_NAME
        Else
            Return Nothing
        End If

        Return oUser
    End Function


    ''' <summary>
    ''' Shows the chosen user's name in LblUserSelected, which ValidateForm checks; the label is
    ''' only written when GetUser finds a user.
    ''' </summary>
    Private Sub TlsSelect_Click(sender As Object, e As EventArgs) Handles TlsSelect.Click
        Try

            oUser = GetUser(sender)

            If oUser IsNot Nothing Then
                Using Lang As New Resources.ResXResourceSet(My.Resources.langFile)
                    Cursor = Cursors.WaitCursor
                    LblUserSelected.Text = oUser.USR_NAME
                    Cursor = Cursors.Default


                End Using
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub



    ''' <summary>
    ''' Cancels the menu when it did not open over a grid or when the grid has no selected row, so
    ''' GetUser is only reachable with a row selected. Otherwise it stores the selected row's bound
    ''' item in LogInOut; a grid with another name leaves LogInOut unchanged.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim Context As ContextMenuStrip = sender
        Dim DGV As DataGridView = TryCast(Context.SourceControl, DataGridView)
        If DGV Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        Select Case DGV.Name
            Case "DgvByTaskType"
                If DgvByTaskType.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' The row is looked up through the selected row's index, which yields the same
                ' bound item that GetUser later reads from SelectedRows(0).
                LogInOut = DgvByTaskType.Rows(DgvByTaskType.SelectedRows(0).Index).DataBoundItem
            Case "DgvOnlyTerminal"
                If DgvOnlyTerminal.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                LogInOut = DgvOnlyTerminal.Rows(DgvOnlyTerminal.SelectedRows(0).Index).DataBoundItem
            Case "DgvAllUsersConnected"
                If DgvAllUsersConnected.SelectedRows.Count = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                LogInOut = DgvAllUsersConnected.Rows(DgvAllUsersConnected.SelectedRows(0).Index).DataBoundItem
        End Select

    End Sub

#End Region


End Class
