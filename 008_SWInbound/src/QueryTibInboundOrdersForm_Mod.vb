' Provides a maximized query screen that lists inbound orders for the owner and depot in the
' security context, and runs actions on the selected rows. The Load handler first defines the
' grid's columns and custom buttons. It then starts a background worker that fetches the state and
' inbound-type lists, and Search stays disabled until the worker's completion handler binds them
' to the combo boxes. Search turns the filter fields into one count call and one page call to the
' inbound service, and hands both results to the grid control. Grid control events feed add, edit,
' delete, copy, printing, state changes, interface flags and label printing. Each of these
' refreshes through Search.
Imports TorreVo
Imports System.ComponentModel

Public Class QueryTibInboundOrdersForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Supplies the owner ID, depot ID, plant ID and user name used by every service call on this
    ''' form. It is also passed on to the dialogs this form opens.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' A single service instance is created with the form and shared by the background worker and
    ''' by every UI handler.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Provider chosen in the provider dialog. Nothing means no provider filter, so Search sends 0
    ''' as the provider ID.
    ''' </summary>
    Private oProvider As VMT_PROVIDERS_VO1
    ''' <summary>
    ''' Resource name looked up in the user's resource list to decide whether label printing is
    ''' allowed.
    ''' </summary>
    Private InboundOrdersPrintLabels As String = "InboundOrdersPrintLabels"
    ''' <summary>
    ''' Set in LoadBotonesPersonalizados. It decides whether the "ImprimirEtiquetasOrden" button is
    ''' added, and it is passed to the create and edit form. It stays False if that method has not
    ''' run.
    ''' </summary>
    Private boolInboundOrdersPrintLabels As Boolean = False
    Private Resources As List(Of String)

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes to the
    ''' designer-created labels and buttons.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub
    Private Sub LoadValuesForm()
    End Sub

    ''' <summary>
    ''' Order matters here: the grid columns and buttons are defined before any data arrives. Search
    ''' is disabled here and is enabled again only in the worker's completion handler. This keeps
    ''' the user from searching before the state and type combos are bound.
    ''' </summary>
    Private Sub QueryTibInboundOrdersForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            LoadColumnas()
            LoadBotonesPersonalizados()
            LoadValuesForm()
            StartWorker1()
            TxtDocument.Focus()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub SetResources()
        ' Captions come from the embedded langFile resx resource. The Using block disposes the
        ' resource set once the labels are filled.
        Using langFile As System.Resources.ResXResourceSet = New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = langFile.GetString("TibInboundOrdersFrmLbl")
            LblTitle.Text = langFile.GetString("TibInboundOrdersTitleQueryLbl")
            BtnSearch.Text = langFile.GetString("AppSearchBtn")
            LblId.Text = langFile.GetString("TibInboundOrdersIdLbl")
            LblDocument.Text = langFile.GetString("TibInboundOrdersOrderLbl")
            LblProvider.Text = langFile.GetString("TibInboundOrdersProviderLbl")
            LblState.Text = langFile.GetString("TibInboundOrdersStateLbl")
            LblServiceDate.Text = langFile.GetString("TibInboundOrdersServiceDateLbl")
            LblNote.Text = langFile.GetString("TibInboundOrdersNoteLbl")
            LblInboundType.Text = langFile.GetString("TibInboundOrdersInboundTypeLbl")
            TlsUnfilled.Text = langFile.GetString("TibInboundOrdersUnfilledLbl")
            TlsEnabled.Text = langFile.GetString("TibInboundOrdersEnabledLbl")
            LblPathMenu.Text = langFile.GetString("TibInboundOrdersPathMenuLbl")
        End Using

        ' These two captions are fixed text rather than langFile lookups.
        lblPurchaseOrder.Text = "Orden de Compra No:"
        lblInvoice.Text = "Facturación No:"

    End Sub
    ''' <summary>
    ''' Declared WithEvents so the DoWork and RunWorkerCompleted handlers below attach through their
    ''' Handles clauses.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' The three lists below are written on the worker thread and read on the UI thread only after
    ''' RunWorkerCompleted fires.
    ''' </summary>
    Private InbounTypes As List(Of TMT_INBOUND_TYPES_VL)
    Private States As List(Of TIB_INBOUNDORDERS_ST)
    Private ListRange As List(Of TMT_GET_RESULTS_VL)

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is still busy, so a second
    ''' call during a load is ignored instead.
    ''' </summary>
    Public Sub StartWorker1()
        'se ejecuta en un thread diferente al principal
        If BackgroundWorker1.IsBusy Then Return
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread and touches no controls. The calls run in order: if the states
    ''' call throws, the types and results lists are not fetched. A failure is only written to debug
    ''' output, and the fields keep their earlier values, which are Nothing on first load.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            States = ServiceInbound.TibInboundOrdersGetStates
            InbounTypes = ServiceInbound.TmtInboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            ListRange = ServiceInbound.TmtGetResults()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Raised on the thread that started the worker, here the UI thread, so it may set control
    ''' properties. If a list is Nothing, ToArray throws. If a list is empty, setting SelectedIndex
    ''' to 0 throws ArgumentOutOfRangeException. Either way the remaining combo is left unbound and
    ''' the Finally still re-enables searching.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'se ejecuta cuando el worker se completa, pero se ejecuta en el Thread Principal
        Try
            CmbInboundType.DataSource = InbounTypes.ToArray
            CmbInboundType.DisplayMember = "IBT_DESCRIPTION"
            CmbInboundType.ValueMember = "IBT_ID"
            ' Selecting index 0 makes the first inbound type the default filter value.
            CmbInboundType.SelectedIndex = 0

            CmbStates.DataSource = States.ToArray
            CmbStates.DisplayMember = "TIB_DESCRIPTION"
            CmbStates.ValueMember = "TIB_CODE"
            CmbStates.SelectedIndex = 0
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Initialize True starts from the first page, as on a new search or after an add, edit or
    ''' copy. False keeps the current page, as on a refresh or paging request. The count is fetched
    ''' first and passed with the page so the grid can size its pager.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            Try
                ' Zero marks an unset filter. provider_id and inboundtype_id also start at 0 by VB
                ' default.
                Dim inbound_order_id As Long = 0
                Dim provider_id, inboundtype_id As Long
                Dim note As String
                Cursor = Cursors.WaitCursor
                BtnSearch.Enabled = False

                ' Long.Parse throws FormatException or OverflowException on text like "12a" or a
                ' value beyond the Long range. The inner Catch turns that into a message box.
                If TxtId.Text.Trim <> "" Then
                    inbound_order_id = Long.Parse(TxtId.Text)
                End If

                If oProvider IsNot Nothing Then
                    provider_id = oProvider.PRV_ID
                End If

                If CmbInboundType.SelectedValue IsNot Nothing Then
                    ' SelectedValue is an Object holding IBT_ID, converted implicitly to Long.
                    inboundtype_id = CmbInboundType.SelectedValue
                End If

                note = Nothing
                ' VB compares a String with Nothing as if it were "". So an empty note box fails
                ' this test, and note stays Nothing instead of becoming "".
                If TxtNote.Text <> Nothing Then
                    note = TxtNote.Text
                End If

                ' CurrentIndex is reset here, but the page start sent to the service comes from
                ' CCLPaginacionRegistroInicial.
                If Initialize Then CurrentIndex = 0
                ' The count call and the list call take the same filters in a different order. In
                ' the list call, purchase order and invoice come before the paging arguments, and
                ' inbound type and note come last. Any new filter must be added to both calls in
                ' the right position.
                EstimatedRowCount = ServiceInbound.TibInboundOrdersCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, provider_id, CmbStates.SelectedValue, Util.CTypeDateString(TxtServiceDate.Text), inbound_order_id, inboundtype_id, note, txtPurchaseOrder.Text, txtInvoice.Text)
                CCLDatagridControl1.DataSource(ServiceInbound.TibInboundOrdersGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, provider_id, CmbStates.SelectedValue, Util.CTypeDateString(TxtServiceDate.Text), inbound_order_id, txtPurchaseOrder.Text, txtInvoice.Text, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento(), inboundtype_id, note), EstimatedRowCount)

            Catch ex As Exception
                ' Errors from parsing or from either service call stop here. The outer Finally
                ' then restores the button and cursor in every case.
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End Try
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A button click always starts from the first page.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try

            Search(True)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog's ShowDialog returns the chosen provider object. The filter is kept only when
    ''' that object is non-null and the dialog ended with OK. Otherwise the filter is cleared, so
    ''' cancelling also removes any earlier choice.
    ''' </summary>
    Private Sub BtnProviders_Click(sender As Object, e As EventArgs) Handles BtnProviders.Click
        Try

            Dim oFrmFindMiProviders As New FindTmtProvidersForm(ctx)
            oProvider = oFrmFindMiProviders.ShowDialog

            If oProvider IsNot Nothing AndAlso oFrmFindMiProviders.DialogResult = Windows.Forms.DialogResult.OK Then
                LblProviderValue.Text = oProvider.PRV_NAME
                ' Swaps the pick button for the clear button while a provider is selected.
                ShowCharBtns(2)
            Else
                oProvider = Nothing
                ShowCharBtns(1)
            End If

        Catch ex As Exception
            MessageBox.Show(" " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the provider filter and its caption, then shows the pick button again. The grid
    ''' refreshes only on the next search.
    ''' </summary>
    Private Sub BtnProvidersSupr_Click(sender As Object, e As EventArgs) Handles BtnProvidersSupr.Click
        oProvider = Nothing
        LblProviderValue.Text = ""
        ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' Hides both provider buttons, then shows one: 1 shows the pick button and 2 shows the clear
    ''' button. Any other value leaves both hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            BtnProviders.Visible = False
            BtnProvidersSupr.Visible = False
            Select Case ActionShow
                Case 1
                    BtnProviders.Visible = True
                Case 2
                    BtnProvidersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Setting Handled to True suppresses the key. Util.TxtOnlyNumber's result therefore decides
    ''' which characters can be typed into the ID box.
    ''' </summary>
    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtId.KeyPress
        Try
            e.Handled = Util.TxtOnlyNumber(e.KeyChar)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four filter boxes. Enter searches from the first page, but only while
    ''' BtnSearch is enabled, so it does nothing during the initial load or while a search is
    ''' running.
    ''' </summary>
    Private Sub TxtId_KeyUp(sender As Object, e As KeyEventArgs) Handles _
        TxtId.KeyUp, _
        TxtNote.KeyUp, _
        TxtDocument.KeyUp, _
        TxtServiceDate.KeyUp
        If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the sort glyph of the clicked column: Ascending becomes Descending, and Descending
    ''' or None becomes Ascending. It then re-runs the search from the first page.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            Me.SelectedColumnIndex = e.ColumnIndex
            DGV.Columns(Me.SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(Me.SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, Windows.Forms.SortOrder.Descending, Windows.Forms.SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


#Region "Paginador"


    ''' <summary>
    ''' Index of the column last clicked for sorting. It is set in SortDatagridView1.
    ''' </summary>
    Private SelectedColumnIndex As Int32 = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' Page size used by BtnNextRange_Click to step CurrentIndex.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no search has run yet. After a search it holds the service's count for the current
    ''' filters.
    ''' </summary>
    Private EstimatedRowCount As Long = -1


    ''' <summary>
    ''' Re-queries the current page, but skips the call when the last count was 0. Before the first
    ''' search the count is -1, so the refresh still runs.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs)
        If EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Advances only while the next page starts inside the result set. With 120 rows, CurrentIndex
    ''' goes 0, 50, 100, then stays at 100 because 150 is not below 120. The search is repeated even
    ''' when the index does not move.
    ''' </summary>
    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs)
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        End If
        Search(False)
    End Sub


#End Region


    ''' <summary>
    ''' Builds a comma-separated list of the selected orders' IBO_ID values in SelectedRows order,
    ''' such as "15,22,31". It returns an empty string when nothing is selected. Each row's
    ''' DataBoundItem is read as VIB_INBOUND_ORDERS_VO1.
    ''' </summary>
    Private Function GetOrderIds() As String
        Dim str As String = String.Empty
        Dim dr As VIB_INBOUND_ORDERS_VO1
        For Each row As DataGridViewRow In CCLDatagridControl1.CCLDataGridView.SelectedRows
            dr = row.DataBoundItem
            If str <> String.Empty Then str += ","
            str &= dr.IBO_ID
        Next
        Return str
    End Function

#Region "Implementación de la Interfase"

    ''' <summary>
    ''' Opens the create form with the label-print permission. The list reloads from the first page
    ''' only when the form closes with OK.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim CFTibInboundOrdersForm_Mod As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.CREAR, boolInboundOrdersPrintLabels, Nothing)
            If CFTibInboundOrdersForm_Mod.ShowDialog = Windows.Forms.DialogResult.OK Then
                Search(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the add path, but in edit mode and with the selected DataRow passed in.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim CFTibInboundOrdersForm_Mod As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, boolInboundOrdersPrintLabels, Row)
            If CFTibInboundOrdersForm_Mod.ShowDialog = Windows.Forms.DialogResult.OK Then
                Search(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the dropdown buttons added in LoadBotonesPersonalizados. Nothing happens without a
    ''' current row.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell, DatosSeleccionados As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            If Row Is Nothing Then Exit Sub
            Select Case NombreBoton
                Case "ImprimirOrden"
                    Dim InboundOrder As New VIB_INBOUND_ORDERS_VO1
                    ' Copies the row's columns into a value object, then opens the print form as a
                    ' non-modal MDI child of this form's parent.
                    SetInboundOrder(InboundOrder, Row)
                    Dim frmPrintIBO As New PrintInboundOrderForm(ctx, InboundOrder)
                    frmPrintIBO.MdiParent = ParentForm
                    frmPrintIBO.Show()

                Case "ImprimirEtiquetasOrden"
                    ' Button2 is the default, so pressing Enter on the prompt declines the print.
                    If CCLUtilidades.Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2) Then

                        ' The service returns the label text for the whole order. The label text
                        ' is fetched before the printer lookup below.
                        Dim sLabels As String = ServiceInbound.sp_label_inboundorder(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row("IBO_ID"), 0, 0, ctx.UserName)

                        ' The printer comes from the user's setup for the depot's plant. Without
                        ' one, the user is warned and nothing is written or sent.
                        Dim oPrinter As TMT_PRINTERS = ServiceInbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
                        If oPrinter Is Nothing Then
                            MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        ' Now.Ticks gives each print its own file name in the current working
                        ' directory.
                        Dim sPath As String = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory(), "tmpdplfile" & Now.Ticks & ".dat")
                        Debug.WriteLine(sPath)

                        Using objWriter As System.IO.StreamWriter = System.IO.File.CreateText(sPath)
                            objWriter.Write(sLabels)
                            objWriter.Close()
                        End Using
                        ' Hands the printer name and the temp file path to RawPrinterHelper.
                        RawPrinterHelper.SendFileToPrinter(oPrinter.PRT_NAME, sPath)

                        CCLUtilidades.ShowAlert("Impresion generada con exito")
                    End If

            End Select

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies twenty named columns from the grid row into the order object for the print form. A
    ''' column missing from the row makes the indexer throw ArgumentException, which is passed up to
    ''' the caller's Catch.
    ''' </summary>
    Private Sub SetInboundOrder(ByRef o As VIB_INBOUND_ORDERS_VO1, Row As DataRow)
        Try
            o.IBO_ID = Row("IBO_ID")
            o.IBO_OWNER_ID = Row("IBO_OWNER_ID")
            o.IBO_DEPOT_ID = Row("IBO_DEPOT_ID")
            o.IBO_ORDER = Row("IBO_ORDER")
            o.IBO_ORDER2 = Row("IBO_ORDER2")
            o.IBO_PURCHASE_ORDER = Row("IBO_PURCHASE_ORDER")
            o.IBO_INVOICE = Row("IBO_INVOICE")
            o.IBO_ORDER_DATE = Row("IBO_ORDER_DATE")
            o.IBO_PROVIDER_ID = Row("IBO_PROVIDER_ID")
            o.PRV_NAME = Row("PRV_NAME")
            o.IBO_INBOUNDTYPE_ID = Row("IBO_INBOUNDTYPE_ID")
            o.IBT_DESCRIPTION = Row("IBT_DESCRIPTION")
            o.IBO_SERVICE_DATE = Row("IBO_SERVICE_DATE")
            o.IBO_NOTE = Row("IBO_NOTE")
            o.IBO_STATE = Row("IBO_STATE")
            o.IOS_DESCRIPTION = Row("IOS_DESCRIPTION")
            o.IBO_CREATED_BY = Row("IBO_CREATED_BY")
            o.IBO_CREATED_ON = Row("IBO_CREATED_ON")
            o.IBO_MODIFIED_BY = Row("IBO_MODIFIED_BY")
            o.IBO_MODIFIED_ON = Row("IBO_MODIFIED_ON")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Handles the context-menu items added in LoadBotonesPersonalizados, using their keys as the
    ''' Select Case labels. The Finally restores the cursor on every path, including early exits and
    ''' errors.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell, DatosSeleccionados As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems

        Try

            Select Case NombreBoton

                ' The branch depends on how many rows DatosSeleccionados holds. One row sends its
                ' own IBO_ID. More than one sends GetOrderIds' comma list, and the prompt then
                ' counts the grid's SelectedRows.
                Case "Enabled"
                    Dim msg = ""
                    ' Declares a two-element array (indices 0 and 1). It is replaced by the
                    ' service's returned array.
                    Dim result(1) As String
                    Using langFile = New System.Resources.ResXResourceSet(My.Resources.langFile)
                        If DatosSeleccionados.Rows.Count = 1 Then
                            If MessageBox.Show(String.Format(langFile.GetString("TibInboundOrdersMsgBoxConfirmEnabledAlert"), Row("IBO_ID")), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                Cursor = Cursors.WaitCursor
                                result = ServiceInbound.SpEnabledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row("IBO_ID"), ctx.UserName)
                                ' result(0) is placed into the localized confirmation text.
                                msg = String.Format(langFile.GetString("TibInboundOrdersConfirmEnabledChangeAlert"), result(0)) & vbLf
                                MessageBox.Show(msg, langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                Search(False)
                                Cursor = Cursors.Default
                            End If
                        Else
                            If MessageBox.Show(String.Format(langFile.GetString("TibInboundOrdersMsgBoxConfirmEnabledOrdersAlert"), CCLDatagridControl1.CCLDataGridView.SelectedRows.Count), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                Cursor = Cursors.WaitCursor
                                result = ServiceInbound.SpEnabledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrderIds(), ctx.UserName)
                                msg = String.Format(langFile.GetString("TibInboundOrdersConfirmEnabledChangeAlert"), result(0)) & vbLf
                                ' Only the multi-row path reports result(1), appended after the
                                ' omit text when it is not empty.
                                If result(1) <> "" Then msg += langFile.GetString("TibInboundOrdersEnabledOmitAlert") & vbLf & result(1)
                                MessageBox.Show(msg, langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                Search(False)
                                Cursor = Cursors.Default
                            End If
                        End If
                    End Using

                ' Same flow as "Enabled", using SpUnfilledOrders and the Unfilled message keys. In
                ' the multi-row path a blank line separates the count from the omitted list.
                Case "Unfilled"
                    Dim msg = ""
                    Dim result(1) As String
                    Using langFile = New System.Resources.ResXResourceSet(My.Resources.langFile)
                        If DatosSeleccionados.Rows.Count = 1 Then
                            If MessageBox.Show(String.Format(langFile.GetString("TibInboundOrdersMsgBoxConfirmUnfilledAlert"), Row("IBO_ID")), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                Cursor = Cursors.WaitCursor
                                result = ServiceInbound.SpUnfilledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row("IBO_ID"), ctx.UserName)
                                msg = String.Format(langFile.GetString("TibInboundOrdersConfirmInfilledAlert"), result(0)) & vbLf
                                MessageBox.Show(msg, langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                Search(False)
                                Cursor = Cursors.Default
                            End If
                        Else
                            If MessageBox.Show(String.Format(langFile.GetString("TibInboundOrdersMsgBoxConfirmUnfilledOrdersAlert"), CCLDatagridControl1.CCLDataGridView.SelectedRows.Count), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                Cursor = Cursors.WaitCursor
                                result = ServiceInbound.SpUnfilledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrderIds(), ctx.UserName)
                                msg = String.Format(langFile.GetString("TibInboundOrdersUnfilledChangeAlert"), result(0)) & vbLf & vbLf
                                If result(1) <> "" Then msg += langFile.GetString("TibInboundOrdersUnfilledOmitAlert") & vbLf & result(1)
                                MessageBox.Show(msg, langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                Search(False)
                                Cursor = Cursors.Default
                            End If
                        End If
                    End Using

                ' Copiar shows its own confirmation, and any error it raises ends in this
                ' handler's Catch.
                Case "Copiar"
                    Copiar(Row)
                ' Flips the interface flag of each selected row: "Y" becomes "N", and any other
                ' value becomes "Y". The current Row object carries each update. Its IBO_INTERFACE
                ' and IBO_ID are overwritten with the selected row's values before each service
                ' call, so afterwards it holds the last row's values.
                Case "EnviarInterfaz"
                    Using mr = New System.Resources.ResXResourceSet(My.Resources.langFile)
                        If DatosSeleccionados.Rows.Count > 0 Then
                            Dim row_interface = "N"
                            Dim order_id = String.Empty
                            For r As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                                Dim rc As DataRow = DatosSeleccionados.Rows(r)
                                If rc("IBO_INTERFACE") IsNot Nothing Then
                                    row_interface = IIf(rc("IBO_INTERFACE") = "Y", "N", "Y")
                                End If
                                Row("IBO_INTERFACE") = row_interface
                                Row("IBO_ID") = rc("IBO_ID")
                                ServiceInbound.TibInboundOrdersUpdInterface(Row, ctx.UserName)
                            Next
                            ' Reloads the current page so the flipped flags show up.
                            Search(False)
                        End If
                    End Using
                ' Fills a label template with each selected row's values and prints it several
                ' times per row, based on IBO_QTY_CS. If the template file is missing, the action
                ' ends silently.
                Case "PrintLabelsCtl"
                    If DatosSeleccionados.Rows.Count > 0 Then

                        ' The template path is relative to the current working directory, not to
                        ' the executable's folder.
                        Dim sPath As String = System.IO.Directory.GetCurrentDirectory & "\Resources\label_ctl.prn"
                        Dim sLabel As String
                        If System.IO.File.Exists(sPath) Then
                            Dim objReader As New System.IO.StreamReader(sPath)
                            sLabel = objReader.ReadToEnd()
                            objReader.Close()
                        Else
                            Exit Sub
                        End If

                        Dim oPrinter As TMT_PRINTERS = ServiceInbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
                        If oPrinter Is Nothing Then
                            MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        For r As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                            Dim rc As DataRow = DatosSeleccionados.Rows(r)
                            ' Each row starts from a fresh copy of the template, so one row's
                            ' values never carry over to the next.
                            Dim sLabelAux = sLabel.ToString()

                            For Each element As DataGridViewColumn In CCLDatagridControl1.CCLDataGridView.Columns.Cast(Of DataGridViewColumn).OrderByDescending(Function(c) c.Name.Length)
                                If rc(element.Name) IsNot DBNull.Value Then
                                    ' Placeholders are matched as plain text, so a name that
                                    ' begins another name also matches inside it. Longer names
                                    ' go first, so ":IBO_QTY_CS" is filled before ":IBO_QTY"
                                    ' could turn it into the quantity followed by "_CS". Null
                                    ' columns leave their placeholder in the text.
                                    sLabelAux = sLabelAux.Replace(":" & element.Name, rc(element.Name))
                                End If
                            Next

                            ' Rows with a null IBO_QTY_CS are skipped entirely and print no
                            ' labels.
                            If rc("IBO_QTY_CS") IsNot DBNull.Value Then
                                Dim label_count As Decimal = rc("IBO_QTY_CS")

                                ' The loop below runs from 0 through label_count inclusive, so the
                                ' prompt offers label_count + 1 labels. For example, 3 gives
                                ' labels 0, 1, 2 and 3.
                                If (CCLUtilidades.Confirmacion("Confirma la impresion de " & (label_count + 1) & " Etiquetas?", MessageBoxDefaultButton.Button2)) Then
                                    Dim sTxt As String
                                    Dim slc_date As String
                                    Dim slc_time As String

                                    ' Convert.ToInt32 rounds a fractional count half to even. So
                                    ' 2.5 becomes 2, and the loop prints labels 0 through 2.
                                    For i As Integer = 0 To System.Convert.ToInt32(label_count)
                                        sTxt = sLabelAux.ToString()
                                        slc_date = CType(rc("IBO_MODIFIED_ON"), Date).ToString("dd/MM/yyyy").Trim()
                                        ' "hh" is a 12-hour hour with no AM/PM marker, so 14:05 is
                                        ' written as "02:05".
                                        slc_time = CType(rc("IBO_MODIFIED_ON"), Date).ToString("hh:mm").Trim()

                                        ' :LABEL_CURRENT and :LABEL_COUNT are not grid columns, so
                                        ' only these replacements fill them. :LABEL_CURRENT is
                                        ' zero-based.
                                        sTxt = sTxt.Replace(":LABEL_CURRENT", i)
                                        sTxt = sTxt.Replace(":LABEL_COUNT", label_count)
                                        sTxt = sTxt.Replace(":IBO_MODIFIED_BY", rc("IBO_MODIFIED_BY").ToString().Trim())
                                        sTxt = sTxt.Replace(":IBO_MODIFIED_ON", slc_date)
                                        sTxt = sTxt.Replace(":IBO_MODIFIED_HH", slc_time)

                                        ' Each label gets its own Ticks-named temp file, sent to
                                        ' the printer as soon as it is written.
                                        Dim sPathTemp = System.IO.Directory.GetCurrentDirectory() & System.IO.Path.DirectorySeparatorChar & "tmpdplfile" & Now.Ticks & ".dat"
                                        Using objWriter As System.IO.StreamWriter = System.IO.File.CreateText(sPathTemp)
                                            objWriter.Write(sTxt)
                                            objWriter.Close()
                                        End Using

                                        RawPrinterHelper.SendFileToPrinter(oPrinter.PRT_NAME, sPathTemp)
                                    Next
                                End If

                            End If

                        Next

                    End If
            End Select
        Catch ex As Exception
            ' Every menu action's errors end here as a warning box titled from the shared resource
            ' text.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Raised by the grid control when it needs data again. Search(False) keeps the current page
    ''' instead of resetting it.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            Search(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before any create or edit form opens, because it sets the label-print flag those
    ''' forms receive. The user's resource list decides whether the label button exists. The keys
    ''' registered here must match the Case labels in the two click handlers.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Resources = ServiceInbound.TscResourcesByUserList(ctx.UserName.ToString())
        boolInboundOrdersPrintLabels = Resources.Contains(InboundOrdersPrintLabels)

        CCLDatagridControl1.AgregarBotonDesplegable("Imprimir", "Imprimir", My.Resources.TlsPrint_Image)
        CCLDatagridControl1.AgregarBotonDesplegable("Imprimir", "ImprimirOrden", "Imprimir Orden", Nothing)
        If boolInboundOrdersPrintLabels Then
            CCLDatagridControl1.AgregarBotonDesplegable("Imprimir", "ImprimirEtiquetasOrden", "Imprimir Etiquetas", Nothing)
        End If

        Using langFile As System.Resources.ResXResourceSet = New System.Resources.ResXResourceSet(My.Resources.langFile)
            CCLDatagridControl1.AgregarItemMenu("Enabled", langFile.GetString("TibInboundOrdersEnabledLbl"), My.Resources.Resources.exporttodatabase, False)
            CCLDatagridControl1.AgregarItemMenu("Unfilled", langFile.GetString("TibInboundOrdersUnfilledLbl"), My.Resources.Resources.exporttofile, False)
            CCLDatagridControl1.AgregarItemMenu("Copiar", langFile.GetString("AppCopyTls"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("EnviarInterfaz", langFile.GetString("TobInboundOrdersSendLbl"), Nothing, False)
            CCLDatagridControl1.AgregarItemMenu("PrintLabelsCtl", langFile.GetString("TobInboundOrdersPrintLabelsCtlLbl"), Nothing, False)
        End Using
    End Sub

    ''' <summary>
    ''' Column names must match the fields returned by TibInboundOrdersGetList. SetInboundOrder and
    ''' the label placeholders also rely on these names, so renaming a column here breaks those
    ''' lookups.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas

        Try

            Using langFile = New System.Resources.ResXResourceSet(My.Resources.langFile)

                CCLDatagridControl1.AgregarColumnas("IBO_ID", langFile.GetString("TibInboundOrdersIdLbl"), True, GetType(System.Int64), 1, True, True, True, 2, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_OWNER_ID", "IBO_OWNER_ID", True, GetType(System.Int64), 1, True, False, True, -1, True, False, 0, 80, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_DEPOT_ID", "IBO_DEPOT_ID", True, GetType(System.Int64), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_ORDER2", "IBO_ORDER2", True, GetType(System.String), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_PURCHASE_ORDER", "IBO_PURCHASE_ORDER", True, GetType(System.String), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_INVOICE", "IBO_INVOICE", True, GetType(System.String), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_PROVIDER_ID", "IBO_PROVIDER_ID", True, GetType(System.Int64), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_INBOUNDTYPE_ID", "IBO_INBOUNDTYPE_ID", True, GetType(System.Int64), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_STATE", "IBO_STATE", True, GetType(System.String), 1, True, False, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_ORDER", langFile.GetString("TibInboundOrdersOrderLbl"), True, GetType(System.String), 1, True, True, True, 3, False, False, 150, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("PRV_NAME", langFile.GetString("TibInboundOrdersProviderLbl"), True, GetType(System.String), 1, True, True, True, 3, False, False, 150, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_ORDER_DATE", langFile.GetString("TibInboundOrdersOrderDateLbl"), True, GetType(Date), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_SERVICE_DATE", langFile.GetString("TibInboundOrdersServiceDateLbl"), True, GetType(Date), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBT_DESCRIPTION", langFile.GetString("TibInboundOrdersInboundTypeLbl"), True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IOS_DESCRIPTION", langFile.GetString("TibInboundOrdersStateLbl"), True, GetType(String), 1, True, True, True, 3, False, False, 60, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_NOTE", langFile.GetString("TibInboundOrdersNoteLbl"), True, GetType(String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_LINES", langFile.GetString("AppLinesLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, False, 80, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_QTY", langFile.GetString("AppQtyLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_QTY_CS", langFile.GetString("AppQtyCsLbl"), True, GetType(System.Decimal), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_QTY_RECEIVED", langFile.GetString("AppQtyReceivedLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_QTY_RECEIVED_CS", langFile.GetString("AppQtyReceivedCsLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, False, 110, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_ROOT_ID", langFile.GetString("AppDocumentoBaseLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, True, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_INTERFACE", langFile.GetString("AppInterfaceShippingLbl"), True, GetType(System.String), 1, True, True, True, 3, False, True, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_INTERFACE_DATE", langFile.GetString("AppInterfaceDateLblf"), True, GetType(System.DateTime), 1, True, True, True, 3, False, True, 100, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_CREATED_BY", langFile.GetString("AudCreatedByLbl"), True, GetType(System.String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_CREATED_ON", langFile.GetString("AudCreatedOnLbl"), True, GetType(System.DateTime), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_MODIFIED_BY", langFile.GetString("AudModifiedByLbl"), True, GetType(System.String), 1, True, True, True, 3, False, False, 120, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_MODIFIED_ON", langFile.GetString("AudModifiedOnLbl"), True, GetType(System.DateTime), 1, True, True, True, 3, False, False, 150, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("IBO_VERSION", langFile.GetString("AudVersionLbl"), True, GetType(System.Int64), 1, True, True, True, 3, False, False, 50, 1, 0, False, False, "A", "I", "", False, 2, "", False, False, Nothing)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl. This form loads data through Search instead.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLEditarClick(sender As Object, e As EventArgs) Handles CCLDatagridControl1.CCLEditarClick
    End Sub


    ''' <summary>
    ''' The wait cursor is set before the prompt appears. TibInboundOrdersCopy returns the new
    ''' order's ID, or -1 on failure. Success reloads from the first page so the copy can appear.
    ''' </summary>
    Private Sub Copiar(ByVal Row As DataRow)
        Try
            Cursor = Cursors.WaitCursor

            Using langFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(String.Format(langFile.GetString("TibInboundOrdersCopyAlert"), Row("IBO_ID")), langFile.GetString("TTobOutbounndOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Dim id As Long = ServiceInbound.TibInboundOrdersCopy(Row("IBO_ID"), ctx.UserName)
                    If id <> -1 Then
                        MessageBox.Show(String.Format(langFile.GetString("TibInboundMsgBoxCopiedAlert"), id), langFile.GetString("TmtTruckersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Search(True)
                    Else
                        MessageBox.Show(langFile.GetString("TibInboundMsgBoxCopiedFailAlert"), langFile.GetString("TmtTruckersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using

        Catch ex As Exception
            Throw ex
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Only the current Row's IBO_ID is deleted, even when several rows are selected. Nothing
    ''' happens when no row is selected or the user answers No.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Cursor = Cursors.WaitCursor
            Using langFile = New System.Resources.ResXResourceSet(My.Resources.langFile)
                If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count > 0 Then
                    If MessageBox.Show(langFile.GetString("TibInboundOrdersMsgBoxConfirmDeletedAlert"), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ServiceInbound.TibInboundOrdersDeleted(Row("IBO_ID"), ctx.UserName)
                        MessageBox.Show(langFile.GetString("TibInboundOrdersResultDeletedAlert"), langFile.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Search(True)
                    End If
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the menu when no row is selected. The interface item is hidden and then shown again
    ''' whenever at least one row is selected. Its check mark reflects the current row's
    ''' IBO_INTERFACE only when exactly one row is selected.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbriendoMenu(sender As Object, e As System.ComponentModel.CancelEventArgs, Row As DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        Try
            If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 0 Then
                e.Cancel = True
                Exit Sub
            End If
            CCLDatagridControl1.CCLMenu.Items("EnviarInterfaz").Visible = False
            If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 1 Then
                CType(CCLDatagridControl1.CCLMenu.Items("EnviarInterfaz"), ToolStripMenuItem).Checked = CCLDatagridControl1.FilaActual("IBO_INTERFACE") = "Y"
            Else

            End If

            If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count >= 1 Then
                CCLDatagridControl1.CCLMenu.Items("EnviarInterfaz").Visible = True
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub


#End Region

End Class
