''' <summary>
''' Lets an operator move item lines from one LPN to another. The source code box fills the source
''' grid with that LPN's item rows. The destination code box loads the destination LPN object and
''' fills the destination grid with its rows. Each grid asks for data again through its
''' CCLConsultarDatos event, and when a grid finishes loading, InitSave enables save only if the
''' source grid has rows and a destination LPN is loaded. Saving runs ValidateForm, asks for
''' confirmation, then Save joins the selected source rows into one detail string and sends it to
''' the inventory service with the destination LPN id, after which both grids are queried again.
''' </summary>
Public Class TransfersLpnForm_Mod
    Implements TorreVo.CCLIDatagridControl

#Region "Attributes"

    'Inicio Generador de DataGridview
    Dim ctx As FensaLia.SecurityContext

    ''' <summary>
    ''' One service instance per form, created with the form and reused for the item queries, the
    ''' destination lookup and the transfer itself.
    ''' </summary>
    Private ServiceInventory As IServiceInventory = New ServiceInventory

    Private Range As Long = 100
    Private CurrentIndex As Long = 1
    Private EstimatedRowCount As Long = -1

    Private v As Hashtable
    Private vx As Hashtable

    Private v2 As Hashtable
    Private vx2 As Hashtable

    Private LpnSource As VIN_LPNS_VO6
    ''' <summary>
    ''' Set from the Tag of the selected tree node and read by the source-detail button as the
    ''' fallback when no source LPN object is held.
    ''' </summary>
    Private LpnItemSource As VIN_LPNITEMS_VO4

    ''' <summary>
    ''' Destination LPN found by code in QueryLpnsDestination. InitSave and ValidateForm both
    ''' require it to be non-Nothing, and Save sends its LPN_ID as the target of the transfer.
    ''' </summary>
    Private LpnDestination As VIN_LPNS_VO6

#End Region


    ''' <summary>
    ''' The context arrives ByRef but only the reference is kept in ctx; it must not be Nothing,
    ''' because every query dereferences ctx.Owner and ctx.Depot.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        ' Runs after InitializeComponent because it writes into the labels, group boxes and
        ' buttons that call creates.
        SetResources()
    End Sub

    Private Sub SetResources()
        ' Each caption is looked up by key in the resource set named by My.Resources.langFile; the
        ' Using block disposes the set once all captions are read.
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rs.GetString("VinLpnsVo1Frm")
            LblTitle.Text = rs.GetString("VinTransfersLpnsTitleQueryLbl")
            GrpLpnSource.Text = rs.GetString("VinTransfersLpnSourceGrp")
            LblCodeSource.Text = rs.GetString("VinLpnsVo1CodeLbl")
            BtnSearchSrc.Text = rs.GetString("AppSearchBtn")

            GrpLpnDestination.Text = rs.GetString("VinTransfersLpnDestinationGrp")
            LblCodeDestination.Text = rs.GetString("VinLpnsVo1CodeLbl")
            BtnSearchDst.Text = rs.GetString("AppSearchBtn")

            ' The save button caption is the fixed text >> rather than a resource string, so it is
            ' the same whichever language file is loaded.
            BtnSave.Text = ">>"

            LblPathMenu.Text = rs.GetString("VinTransfersPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Every query ends here, so the form repaints after a grid has been refilled or a query has
    ''' failed.
    ''' </summary>
    Private Sub InvalidateForm()
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Checks one code box before a search: group 1 is the source box, group 2 the destination box,
    ''' and any other value passes. The box text is read directly and trimmed, so spaces around a
    ''' code do not count toward its length. On failure it shows a single message box and returns
    ''' False.
    ''' </summary>
    Private Function ValidateSearch(ByVal GrpOption As Long, ByVal Code As String) As Boolean

        Dim mensaje As String = ""
        Dim esValido As Boolean = True

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

            Select Case GrpOption
                Case 1

                    If TxtCodeSource.Text.Trim() = "" Then
                        mensaje += rs.GetString("TmtTransfersLpnsCodeSourceAlert") & "" & vbLf
                        esValido = False
                        ' Exit Select stops at the first failed rule, so an empty code gets only
                        ' the empty-code alert and never the too-short one as well.
                        Exit Select
                    End If
                    ' Example: a box holding " AB " trims to AB, length 2, which is under 3, so
                    ' the short-code alert is shown and no search runs; ABC passes.
                    If TxtCodeSource.Text.Trim().Length < 3 Then
                        mensaje += rs.GetString("TmtTransfersLpnsCodeSource2Alert") & "" & vbLf
                        esValido = False
                        Exit Select
                    End If
                Case 2
                    If TxtCodeDestination.Text.Trim() = "" Then
                        mensaje += rs.GetString("TmtTransfersLpnsCodeDestinationAlert") & "" & vbLf
                        esValido = False
                        Exit Select
                    End If
                    If TxtCodeDestination.Text.Trim().Length < 3 Then
                        mensaje += rs.GetString("TmtTransfersLpnsCodeDestination2Alert") & "" & vbLf
                        esValido = False
                        Exit Select
                    End If
            End Select

            ' The box only appears when a rule failed, titled with the shared not-valid alert key.
            If Not esValido Then
                MessageBox.Show(mensaje, rs.GetString("TmtTransfersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using

        ' Callers run the query only when this is True, so an invalid code never reaches the
        ' service.
        Return esValido

    End Function

    Private Sub CleanTreeView1()

    End Sub

    ''' <summary>
    ''' Same path as pressing Enter in the source box: validate group 1, then query with Initialize
    ''' True.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearchSrc.Click
        If ValidateSearch(1, TxtCodeSource.Text) Then
            QueryLpnsSource(True)
        End If
    End Sub

    ''' <summary>
    ''' Enables save only when the source grid holds at least one row and a destination LPN has been
    ''' loaded; the row selection is not looked at here but later in ValidateForm. If either
    ''' condition fails the button is disabled.
    ''' </summary>
    Private Sub InitSave()

        If DatagridControlCCLLpnOrigen.CCLDataGridView.RowCount > 0 And LpnDestination IsNot Nothing Then
            BtnSave.Enabled = True
        Else
            BtnSave.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the item rows of the LPN typed in the source box into the source grid. Initialize is
    ''' passed to the grid's CCLPaginacionRegistroInicial to pick the starting record, together with
    ''' the grid's sort text and page size, so the service builds the query for that page. Errors
    ''' are shown and swallowed, so callers such as Save carry on afterwards.
    ''' </summary>
    Public Sub QueryLpnsSource(Initialize As Boolean)
        Try
            ' The search button and wait cursor are set before the service call and restored in
            ' Finally, so another click cannot start a second query while one runs, and the button
            ' comes back even when the call fails.
            Me.BtnSearchSrc.Enabled = False
            Cursor = Cursors.WaitCursor

            ' This local v hides the field of the same name. The service returns a keyed result:
            ' entry 1 goes through TmtInventoryGetQueryResultSet, and that result together with
            ' entry 2 is handed to the grid's DataSource.
            Dim v = Me.ServiceInventory.TmtInventoryGetLpnitemsQueryString(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 1, DatagridControlCCLLpnOrigen.CCLOrdenamiento(""), DatagridControlCCLLpnOrigen.CCLPaginacionRegistroInicial(Initialize), DatagridControlCCLLpnOrigen.CCLPaginacionCantidadRegistros, TxtCodeSource.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            DatagridControlCCLLpnOrigen.DataSource(Me.ServiceInventory.TmtInventoryGetQueryResultSet(v("1")), v("2"))

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            Me.BtnSearchSrc.Enabled = True
            InvalidateForm()
        End Try
    End Sub

    ''' <summary>
    ''' Before the tree context menu opens, its first item is relabelled collapse or expand from the
    ''' state of the node kept in the menu's Tag. The Tag must already hold a TreeNode, because
    ''' DirectCast throws on any other type.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs)
        'Cast the ContextMenuStrip just in case you need to access any of its properties.
        Dim cms As ContextMenuStrip = DirectCast(sender, ContextMenuStrip)

        'Reterive the SourceControl as a TreeNode
        Dim tn As TreeNode = DirectCast(cms.Tag, TreeNode)

        'Set the item text depending on if the node is expanded.
        If tn.IsExpanded Then
            cms.Items(0).Text = Util.GetResxMessage("VinLpnsVo1CollapseBtn")
        Else
            cms.Items(0).Text = Util.GetResxMessage("VinLpnsVo1ExpandBtn")
        End If
    End Sub

    ''' <summary>
    ''' The clicked menu item carries the node in its Tag. An expanded node collapses; a collapsed
    ''' one opens together with all its descendants, since ExpandAll is used rather than Expand.
    ''' </summary>
    Private Sub TNodeExpandOrCollapse_Click(sender As System.Object, e As System.EventArgs)
        Dim tsmi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim tn As TreeNode = DirectCast(tsmi.Tag, TreeNode)

        If tn.IsExpanded Then
            tn.Collapse()
        Else
            tn.ExpandAll()
        End If
    End Sub

    Private Function CreateListItem(ByVal Name As String, ByVal Text As String, ByVal Value As Object) As ListViewItem
        Dim lvi As New ListViewItem
        lvi.Name = "I" & Name
        lvi.Text = Text
        Dim lvs As New ListViewItem.ListViewSubItem
        lvs.Name = "V" & Name

        If Value Is Nothing Then
            lvs.Text = "(ninguno)"
        Else
            lvs.Text = Value
        End If

        lvi.SubItems.Add(lvs)

        CreateListItem = lvi

    End Function

    Private Sub BtnCollapse_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Columns are defined once when the form loads, before any search fills the grids. Any
    ''' exception here is caught and dropped, so a failure leaves the form open without columns and
    ''' without a message.
    ''' </summary>
    Private Sub TransfersLpnForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            InvalidateForm()
            LoadColumnas()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Destination counterpart of the source search button: validate group 2, then run
    ''' QueryLpnsDestination from the start.
    ''' </summary>
    Private Sub BtnSearchDestination_Click(sender As Object, e As EventArgs) Handles BtnSearchDst.Click
        If ValidateSearch(2, TxtCodeDestination.Text) Then
            QueryLpnsDestination(True)
        End If
    End Sub

    Private Sub CleanTreeView2()


    End Sub

    ''' <summary>
    ''' Does two things for the code in the destination box: looks up the destination LPN object
    ''' that InitSave, ValidateForm and Save depend on, and fills the destination grid with that
    ''' LPN's item rows through the same paged query as the source side.
    ''' </summary>
    Public Sub QueryLpnsDestination(Initialize As Boolean)
        Try

            Me.BtnSearchDst.Enabled = False
            Cursor = Cursors.WaitCursor

            ' Assigned before the grid query, so the destination is known even if the grid load
            ' fails afterwards. If the lookup itself throws, the assignment does not happen and
            ' the previously found destination stays in place.
            LpnDestination = Me.ServiceInventory.VinLpnsVo6GetByCode(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtCodeDestination.Text)

            ' Matches the source query except that it reads the destination box and the
            ' destination grid's sort and paging settings.
            Dim v = Me.ServiceInventory.TmtInventoryGetLpnitemsQueryString(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 1, CclDatagridControlDestino.CCLOrdenamiento(""), CclDatagridControlDestino.CCLPaginacionRegistroInicial(Initialize), CclDatagridControlDestino.CCLPaginacionCantidadRegistros, TxtCodeDestination.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            CclDatagridControlDestino.DataSource(Me.ServiceInventory.TmtInventoryGetQueryResultSet(v("1")), v("2"))

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
            Me.BtnSearchDst.Enabled = True
            InvalidateForm()
        End Try
    End Sub

    ''' <summary>
    ''' Node.Tag is converted implicitly to the item type; a Tag of another type throws
    ''' InvalidCastException, which the caller catches.
    ''' </summary>
    Private Sub ShowDetailTreeView1(Node As TreeNode)
        LpnItemSource = Node.Tag
    End Sub

    Private Sub TreeView1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs)

        Try
            Cursor = Cursors.WaitCursor

            ' Cleared first so that, if the conversion in ShowDetailTreeView1 fails, no item from
            ' an earlier selection is left behind.
            LpnItemSource = Nothing
            ShowDetailTreeView1(e.Node)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the key passed to the detail form: the source LPN's code when one is held, otherwise
    ''' IT followed by the selected item id, so item 42 gives IT42; with neither, an empty string is
    ''' passed.
    ''' </summary>
    Private Sub BtnDetailLpnSource_Click(sender As Object, e As EventArgs)

        Dim code As String = ""
        If LpnSource IsNot Nothing Then
            code = LpnSource.LPN_CODE
        ElseIf LpnItemSource IsNot Nothing Then
            code = "IT" & LpnItemSource.LPI_ID
        End If

        ' ShowDialog blocks until the detail form is closed.
        Dim frm As DetailTinLpnsForm = New DetailTinLpnsForm(ctx, code)
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Setting Handled to True drops the keystroke, so the helper's result decides whether each key
    ''' reaches the box; the current culture's currency decimal separator is passed so the local
    ''' decimal mark is the one it is given.
    ''' </summary>
    Private Sub TxtQuantity_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator())
    End Sub

    ''' <summary>
    ''' Collects every problem before saving rather than stopping at the first: the source grid
    ''' needs rows, a current row and at least one selected row, each with a non-null, non-zero
    ''' LPI_EACH_QTY; a destination LPN must be loaded; and both code boxes must be non-empty. All
    ''' messages go into one box separated by line feeds, and exceptions are rethrown for
    ''' BtnSave_Click to report.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim mensaje As String = ""
            Dim esValido As Boolean = True

            Dim error_msg As String = ""
            Dim value As Long = 0

            ' LPN ORIGEN
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

                ' With no rows the row checks cannot apply, so only the source alert is added for
                ' the source side.
                If DatagridControlCCLLpnOrigen.CCLDataGridView.RowCount = 0 Then
                    mensaje += rs.GetString("VinTransfersSourceAlert") & "" & vbLf
                    esValido = False
                Else
                    ' FilaActual is the grid's current row; the quantity checks below read this
                    ' row and every selected row.
                    If DatagridControlCCLLpnOrigen.FilaActual Is Nothing Then
                        ' Literal Spanish text rather than a resource key, so this message does
                        ' not follow the language file.
                        mensaje += "Es necesario seleccionar un Lpn de origen" & vbLf
                        esValido = False
                    Else
                        If DatagridControlCCLLpnOrigen.FilaActual.IsNull("LPI_EACH_QTY") Then
                            mensaje += rs.GetString("VinTransfersQuantityAlert") & vbLf
                            esValido = False
                        ElseIf DatagridControlCCLLpnOrigen.FilaActual.Item("LPI_EACH_QTY") = 0 Then
                            mensaje += rs.GetString("VinTransfersQuantityAlert") & vbLf
                            esValido = False
                        End If
                        ' The current row alone is not enough, because Save works only from the
                        ' selected rows; an empty selection is an error as well.
                        If DatagridControlCCLLpnOrigen.CCLDatosSeleccionados.Rows.Count = 0 Then
                            mensaje += "Es necesario seleccionar un Lpn de origen" & vbLf
                            esValido = False
                        End If
                        For Each selectedRow As DataRow In DatagridControlCCLLpnOrigen.CCLDatosSeleccionados.Rows
                            ' OrElse skips the comparison when the value is null, and Exit For
                            ' stops at the first bad row, so the quantity alert is added once
                            ' however many selected rows fail.
                            If selectedRow.IsNull("LPI_EACH_QTY") OrElse selectedRow("LPI_EACH_QTY") = 0 Then
                                mensaje += rs.GetString("VinTransfersQuantityAlert") & vbLf
                                esValido = False
                                Exit For
                            End If
                        Next
                    End If
                End If

                ' LPN DESTINO

                If LpnDestination Is Nothing Then
                    ' Tests the loaded destination object, not the destination text box, so a code
                    ' typed but never searched fails here.
                    mensaje += rs.GetString("VinTransfersLpnItemSourceAlert") & vbLf
                    esValido = False
                End If

                ' VALIDAR LPN SOURCE - LPN DESTINO

                If String.IsNullOrEmpty(TxtCodeSource.Text) Then
                    ' These two tests read the raw box text, so a box holding only spaces passes
                    ' here, unlike in ValidateSearch which trims first.
                    mensaje += "Es necesario ingresar un Lpn origen" & vbLf
                    esValido = False
                End If

                If String.IsNullOrEmpty(TxtCodeDestination.Text) Then
                    mensaje += "Es necesario ingresar un Lpn destino" & vbLf
                    esValido = False
                End If

                If Not esValido Then
                    MessageBox.Show(mensaje, rs.GetString("VinTransfersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If

            End Using

            Return esValido

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace for the handler that shows
            ' it.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds one detail string from the selected source rows, each pair being LPI_ID and quantity
    ''' joined by a semicolon and the pairs joined by commas, and sends it with the destination LPN
    ''' id and the user name to TransfersLpnsCreate. A failure of that call is not caught here and
    ''' reaches BtnSave_Click. Both grids are then queried again from the start.
    ''' </summary>
    Private Sub Save()

        Dim TransferDetail As String = String.Empty

        For Each selectedRow As DataRow In DatagridControlCCLLpnOrigen.CCLDatosSeleccionados.Rows
            ' A comma goes before every pair except the first, so the string has no leading or
            ' trailing separator.
            If Not TransferDetail = String.Empty Then
                TransferDetail += ","
            End If

            ' The quantity is formatted with the current culture and any comma is turned into a
            ' dot, keeping the comma free as the pair separator. Example: rows (15, 2,5) and (16,
            ' 10) under a comma-decimal culture give 15;2.5,16;10.
            TransferDetail += selectedRow("LPI_ID") & ";" & selectedRow("LPI_EACH_QTY").ToString.Replace(",", ".")
        Next

        ' LpnDestination must be set at this point; ValidateForm rejects the save before Save is
        ' reached when it is Nothing.
        Me.ServiceInventory.TransfersLpnsCreate(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TransferDetail, LpnDestination.LPN_ID, ctx.UserName)
        QueryLpnsSource(True)
        QueryLpnsDestination(True)
    End Sub

    ''' <summary>
    ''' Order matters: validate, ask for confirmation, save, refresh both grids, then tell the user
    ''' it is done. A No answer or a failed validation leaves everything unchanged, and any
    ''' exception from validation or the transfer ends in the warning box below.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try

            If ValidateForm() Then

                Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                    ' The same resource key supplies both the question text and the window title.
                    If MessageBox.Show(rs.GetString("VinTransfersConfirmAlert"), rs.GetString("VinTransfersConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Save()
                        ' Runs after Save's own refresh: the source grid is queried again with
                        ' Initialize False and the destination from the start, before the done
                        ' message is shown.
                        QueryLpnsSource(False)
                        QueryLpnsDestination(True)
                        MessageBox.Show(rs.GetString("VinTransfersDoItAlert"), rs.GetString("VinTransfersConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            ' The cursor is reset whatever happened, since the queries run from this handler
            ' change it.
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub BtnCollapseDestination_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnRefreshDestination_Click(sender As Object, e As EventArgs)

        ' Requeries from the start, which also looks up the destination LPN again from the text
        ' box.
        Call QueryLpnsDestination(True)

    End Sub

    ''' <summary>
    ''' KeyUp fires for every key, but only Enter triggers a search, taking the same
    ''' validate-then-query path as the source search button.
    ''' </summary>
    Private Sub TxtCodeSource_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCodeSource.KeyUp

        If e.KeyCode = Keys.Enter Then
            If ValidateSearch(1, TxtCodeSource.Text) Then
                QueryLpnsSource(True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter in the destination box runs the group 2 validation and the destination query, like its
    ''' search button.
    ''' </summary>
    Private Sub TxtCodeDestination_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCodeDestination.KeyUp

        If e.KeyCode = Keys.Enter Then
            If ValidateSearch(2, TxtCodeDestination.Text) Then
                QueryLpnsDestination(True)
            End If
        End If

    End Sub

#Region "CCLIDatagridControl Members"


    ''' <summary>
    ''' Raised when the source grid finishes its background load; save availability is recalculated
    ''' because the row count may have changed.
    ''' </summary>
    Private Sub DatagridControlCCLLpnOrigen_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DatagridControlCCLLpnOrigen.CCLBackgroundWorkerRunWorkerCompleted
        Try
            InitSave()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises CCLConsultarDatos when it needs its data again; Initialize is False here,
    ''' unlike the True passed on a new search.
    ''' </summary>
    Private Sub DatagridControlCCLLpnOrigen_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) _
    Handles DatagridControlCCLLpnOrigen.CCLConsultarDatos
        Try

            QueryLpnsSource(False)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same recalculation after the destination grid loads, since the destination lookup that
    ''' precedes it may have set or kept LpnDestination.
    ''' </summary>
    Private Sub CclDatagridControlDestino_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CclDatagridControlDestino.CCLBackgroundWorkerRunWorkerCompleted
        Try
            InitSave()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Destination grid's own data request, answered with Initialize False just like the source
    ''' grid.
    ''' </summary>
    Private Sub CclDatagridControlDestino_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) _
  Handles CclDatagridControlDestino.CCLConsultarDatos
        Try

            QueryLpnsDestination(False)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    ''' <summary>
    ''' Defines the columns of both grids with the same long argument list per column, differing
    ''' mainly in field name, caption and type. LPI_ID and LPN_ID differ from the rest in their
    ''' seventh argument, and the source LPI_EACH_QTY is the only source column whose third and
    ''' sixth arguments are False, while its destination twin uses True. Save reads LPI_ID and
    ''' LPI_EACH_QTY by these names, so renaming them breaks the transfer string.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_ID",
                                                        "LPN", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPN_ID",
                                                        "LPN", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPN_CODE",
                                                       "LPN", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                       True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                       Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                       False, False, "A", "I", "",
                                                       Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                       Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPN_LOCATION",
                                                          "Localizacion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                          True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                          Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                          False, False, "A", "I", "",
                                                          Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                          Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("MAI_SKU",
                                                        "SKU", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        ' Quantity to move: ValidateForm rejects selected rows where it is null or 0, and Save
        ' sends it for each selected row.
        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_EACH_QTY",
                                                        "Unidades", False, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        False, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        DatagridControlCCLLpnOrigen.AgregarColumnas("MAI_SKU2",
                                                        "SKU2", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("MAI_DESCRIPTION",
                                                        "Descripcion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_PACKING_QTY",
                                                        "Cajas", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_QTY_BOOKING",
                                                        "Reserva", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_QTY_AVAILABLE",
                                                        "Disponible", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("UOM_CODE",
                                                        "UDM", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("MAI_PACKAGING",
                                                        "Embalaje", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("QST_NAME",
                                                        "Estado", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_LOT",
                                                        "Lote", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        ' This date and the expiry date are declared as strings, while LPI_INBOUND_DATE further
        ' down is declared as DateTime.
        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_CREATED_DATE",
                                                        "Fecha de fabricacion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_EXPIRY_DATE",
                                                        "Fecha de vencimiento", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_WEIGHT",
                                                        "Peso", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_SERIAL",
                                                        "Serial", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        DatagridControlCCLLpnOrigen.AgregarColumnas("LPI_INBOUND_DATE",
                                                        "Fecha de entrada", True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        'CLDATAGRIDCONTROLDESTINO

        CclDatagridControlDestino.AgregarColumnas("LPI_ID",
                                                        "LPN", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPN_ID",
                                                        "LPN", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPN_CODE",
                                                       "LPN", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                       True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                       Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                       False, False, "A", "I", "",
                                                       Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                       Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPN_LOCATION",
                                                          "Localizacion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                          True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                          Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                          False, False, "A", "I", "",
                                                          Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                          Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("MAI_SKU",
                                                        "SKU", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_EACH_QTY",
                                                        "Unidades", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        CclDatagridControlDestino.AgregarColumnas("MAI_SKU2",
                                                        "SKU2", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("MAI_DESCRIPTION",
                                                        "Descripcion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_PACKING_QTY",
                                                        "Cajas", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_QTY_BOOKING",
                                                        "Reserva", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_QTY_AVAILABLE",
                                                        "Disponible", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("UOM_CODE",
                                                        "UDM", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("MAI_PACKAGING",
                                                        "Embalaje", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("QST_NAME",
                                                        "Estado", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_LOT",
                                                        "Lote", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        CclDatagridControlDestino.AgregarColumnas("LPI_CREATED_DATE",
                                                        "Fecha de fabricacion", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        CclDatagridControlDestino.AgregarColumnas("LPI_EXPIRY_DATE",
                                                        "Fecha de vencimiento", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_WEIGHT",
                                                        "Peso", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        CclDatagridControlDestino.AgregarColumnas("LPI_SERIAL",
                                                        "Serial", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)


        CclDatagridControlDestino.AgregarColumnas("LPI_INBOUND_DATE",
                                                        "Fecha de entrada", True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn,
                                                        True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                                        Nothing, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0,
                                                        False, False, "A", "I", "",
                                                        Nothing, TorreVo.Controls.CCLBoolean.CCLNulo, "",
                                                        Nothing, Nothing, Nothing)

        ' The item and quality state ids come with the rows too; nothing here reads them, so they are not shown.
        For Each Hidden In {"MAI_ID", "QST_ID"}
            ' Called with seven arguments instead of the full list, using the field name as its
            ' own caption.
            DatagridControlCCLLpnOrigen.AgregarColumnas(Hidden, Hidden, True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn, True, False)
            CclDatagridControlDestino.AgregarColumnas(Hidden, Hidden, True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.DataGridViewTextBoxColumn, True, False)
        Next
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

#End Region

    ''' <summary>
    ''' Emptying the source box clears the source grid's data and disables save; the destination box
    ''' is checked here as well, so its grid is cleared too when that box is empty. Only this box's
    ''' TextChanged is handled.
    ''' </summary>
    Private Sub TxtCodeSource_TextChanged(sender As Object, e As EventArgs) Handles TxtCodeSource.TextChanged
        If String.IsNullOrEmpty(TxtCodeSource.Text) Then
            DatagridControlCCLLpnOrigen.CCLDatos.Datos.Clear()
            BtnSave.Enabled = False
        End If
        If String.IsNullOrEmpty(TxtCodeDestination.Text) Then
            CclDatagridControlDestino.CCLDatos.Datos.Clear()
            BtnSave.Enabled = False
        End If
    End Sub
End Class
