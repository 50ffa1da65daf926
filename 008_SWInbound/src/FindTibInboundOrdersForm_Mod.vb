' A modal search dialog that filters inbound orders by id, document text, provider, state and
' service date, shows the matches in a paged grid, and returns the rows the user selected. On load
' it defines the grid columns and starts a background worker that fetches the states and inbound
' types. The search button stays disabled until that worker completes and fills the state combo.
' Each search calls the service twice with the same filters: once for the current page and once
' for the total count. Callers use the overloaded ShowDialog, which blocks until the form closes
' and then copies each selected grid row into a new list.
Imports FensaLia
Imports SWInbound.Util
Imports System.ComponentModel
Public Class FindTibInboundOrdersForm_Mod
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Supplies the owner and depot ids passed to every service call.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Rebuilt from scratch on each ShowDialog call.
    ''' </summary>
    Private l As List(Of VIB_INBOUND_ORDERS_VO1)
    ''' <summary>
    ''' Provider chosen through the provider dialog; while Nothing, the search sends 0 as the
    ''' provider id.
    ''' </summary>
    Private oProvider As VMT_PROVIDERS_VO1

    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        ' Must run after InitializeComponent, because it writes to the labels and buttons created
        ' there.
        SetResources()
    End Sub

    Private Sub QueryTibInboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Columns are defined before any data can arrive, and searching stays disabled until the
        ' worker's completion handler re-enables it.
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            LoadColumnas()
            StartWorker1()
            TxtDocument.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        ' ResourceSet.GetString returns Nothing for a missing key, so an absent entry leaves that
        ' caption empty rather than failing.
        Using sw As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = sw.GetString("TibInboundOrdersFrmLbl")
            LblTitle.Text = sw.GetString("TibInboundOrdersTitleQueryLbl")
            BtnSearch.Text = sw.GetString("AppSearchBtn")
            BtnSelect.Text = sw.GetString("AppSelectBtn")
            BtnCancel.Text = sw.GetString("AppCancelBtn")
            LblId.Text = sw.GetString("TibInboundOrdersIdLbl")
            LblDocument.Text = sw.GetString("TibInboundOrdersOrderLbl")
            LblProvider.Text = sw.GetString("TibInboundOrdersProviderLbl")
            LblState.Text = sw.GetString("TibInboundOrdersStateLbl")
            LblServiceDate.Text = sw.GetString("TibInboundOrdersServiceDateLbl")
            LblPathMenu.Text = sw.GetString("TibInboundOrdersFindPathMenuLbl")
        End Using
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private InbounTypes As List(Of TMT_INBOUND_TYPES_VL)
    Private States As List(Of TIB_INBOUNDORDERS_ST)
    ''' <summary>
    ''' Set by SortDatagridView1 to the index of the clicked header column.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second call while busy is
        ' ignored.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and only fills fields, never controls. If a call fails, the exception
    ''' is swallowed and the field keeps its previous value, which is Nothing on the first run.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            States = ServiceInbound.TibInboundOrdersGetStates
            InbounTypes = ServiceInbound.TmtInboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. If States is Nothing or empty, the failure is only written to
    ''' Debug, and Finally still restores the cursor and enables searching.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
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
    ''' Initialize is passed to CCLPaginacionRegistroInicial: the button, Enter key and header sort
    ''' pass True, while the grid's own data request passes False.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            Dim oId As Int64 = 0
            Dim oProviderId As Int64 = 0

            ' An id too large for Int64, such as 20 digits, throws OverflowException, which the
            ' Catch below shows in a message box.
            If TxtId.Text.Trim <> "" Then oId = Int64.Parse(TxtId.Text)
            If oProvider IsNot Nothing Then oProviderId = Int64.Parse(oProvider.PRV_ID)

            ' The list call and the count call must receive identical filters, or the grid's page
            ' count will not match its rows. A blank service date goes through CTypeDateString
            ' before being sent.
            CCLDatagridControl1.DataSource(Of VIB_INBOUND_ORDERS_VO1)(
                       ServiceInbound.TibInboundOrdersGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, oProviderId,
                                                              CmbStates.SelectedValue, CTypeDateString(TxtServiceDate.Text), oId,
                                                              Nothing, Nothing, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                              CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                              CCLDatagridControl1.CCLOrdenamiento), ServiceInbound.TibInboundOrdersCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, oProviderId, CmbStates.SelectedValue, CTypeDateString(TxtServiceDate.Text), oId))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs even after an error, so the button and cursor always return to their idle
            ' state.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnProviders_Click(sender As Object, e As EventArgs) Handles BtnProviders.Click
        Try
            Dim frm As New FindTmtProvidersForm(ctx)
            ' Calls the provider form's own ShowDialog overload, which returns a provider object
            ' rather than a DialogResult.
            oProvider = frm.ShowDialog
            If oProvider IsNot Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                LblProviderValue.Text = oProvider.PRV_NAME
                ShowCharBtns(Util.GetValueMode.MultipleSenseWithData)
            Else
                oProvider = Nothing
                ShowCharBtns(Util.GetValueMode.MultipleSenseWithoutData)
            End If

        Catch ex As Exception
            MessageBox.Show(" " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnProvidersSupr_Click(sender As Object, e As EventArgs) Handles BtnProvidersSupr.Click
        oProvider = Nothing
        LblProviderValue.Text = ""
        ShowCharBtns(Util.GetValueMode.MultipleSenseWithoutData)
    End Sub

    ''' <summary>
    ''' Shows exactly one button: the picker when no provider is set, the clear button when one is.
    ''' Any other value leaves both hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Int64)
        Try
            BtnProviders.Visible = False
            BtnProvidersSupr.Visible = False
            Select Case ActionShow
                Case Util.GetValueMode.MultipleSenseWithoutData
                    BtnProviders.Visible = True
                Case Util.GetValueMode.MultipleSenseWithData
                    BtnProvidersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtId.KeyPress
        Try
            ' Setting Handled to True suppresses the key, so the text box accepts only what
            ' TxtOnlyNumber lets through.
            e.Handled = TxtOnlyNumber(e.KeyChar)
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Try
            ' Setting DialogResult on a modal form closes it, which returns control to the
            ' ShowDialog overload below.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(GetInnerExceptionMessage(ex))
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Closing leaves the result as Cancel, but the overload still builds a list from any
        ' selected rows. Callers must check DialogResult to tell a cancel from a selection.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The base ShowDialog blocks until the form closes. Cells are read by column name, so each
    ''' name must match one added in LoadColumnas. With no rows selected, the result is an empty
    ''' list, not Nothing.
    ''' </summary>
    Public Overloads Function ShowDialog() As List(Of VIB_INBOUND_ORDERS_VO1)
        MyBase.ShowDialog()
        l = New List(Of VIB_INBOUND_ORDERS_VO1)
        Dim row As DataGridViewRow
        Dim o As VIB_INBOUND_ORDERS_VO1 = Nothing
        For Each row In CCLDatagridControl1.CCLDataGridView.SelectedRows()
            o = New VIB_INBOUND_ORDERS_VO1
            o.IBO_ID = row.Cells("IBO_ID").Value
            o.IBO_ORDER = row.Cells("IBO_ORDER").Value
            o.IBO_CREATED_ON = row.Cells("IBO_CREATED_ON").Value
            o.PRV_NAME = row.Cells("PRV_NAME").Value
            o.IBO_ORDER_DATE = row.Cells("IBO_ORDER_DATE").Value
            o.IBT_DESCRIPTION = row.Cells("IBT_DESCRIPTION").Value
            o.IOS_DESCRIPTION = row.Cells("IOS_DESCRIPTION").Value
            o.IBO_SERVICE_DATE = row.Cells("IBO_SERVICE_DATE").Value
            o.IBO_SERVICE_DATE = row.Cells("IBO_SERVICE_DATE").Value
            o.IBO_NOTE = row.Cells("IBO_NOTE").Value
            o.IBO_CREATED_BY = row.Cells("IBO_CREATED_BY").Value
            l.Add(o)
        Next
        Return l
    End Function

    Private Sub TxtId_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDocument.KeyUp, TxtId.KeyUp
        ' Enter in the document or id box searches only while the button is enabled, so a key
        ' press does nothing during the initial load or a running search.
        If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Anything other than Ascending becomes Ascending, so the first click on an unsorted
            ' column sorts up, and each later click flips the direction. The new order then
            ' reaches the query through CCLOrdenamiento.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection =
                IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                    SortOrder.Descending, SortOrder.Ascending)
            'ordenar la consulta con respecto al orden que el usuario estipuló
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    ''' <summary>
    ''' Column names here are the keys read back in ShowDialog. IBO_ID is the only column given
    ''' TipoOrden.Descendente.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            Using sw As New System.Resources.ResXResourceSet(My.Resources.langFile)
                CCLDatagridControl1.AgregarColumnas("IBO_ID", sw.GetString("TibInboundOrdersIdLbl"), True, GetType(Int64), TorreVo.Controls.TipoCampoDataGridView.Sistema, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 90)
                CCLDatagridControl1.AgregarColumnas("IBO_ORDER", sw.GetString("TibInboundOrdersOrderLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Sistema, True, True, True, TorreVo.Controls.TipoOrden.Sin_Orden, True, False, 150, TorreVo.Controls.TipoDeLetra.Negrita)
                CCLDatagridControl1.AgregarColumnas("PRV_NAME", sw.GetString("TibInboundOrdersProviderLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Sistema, True, True, True, TorreVo.Controls.TipoOrden.Sin_Orden, True, False, 220)
                CCLDatagridControl1.AgregarColumnas("IBO_ORDER_DATE", sw.GetString("TibInboundOrdersOrderDateLbl"), True, GetType(Date))
                CCLDatagridControl1.AgregarColumnas("IBO_SERVICE_DATE", sw.GetString("TibInboundOrdersServiceDateLbl"), True, GetType(Date))
                CCLDatagridControl1.AgregarColumnas("IBT_DESCRIPTION", sw.GetString("TibInboundOrdersInboundTypeLbl"), True, GetType(String), , , , , , , , 140)
                CCLDatagridControl1.AgregarColumnas("IOS_DESCRIPTION", sw.GetString("TibInboundOrdersStateLbl"), True, GetType(String), , , , , , , , 80)
                CCLDatagridControl1.AgregarColumnas("IBO_NOTE", sw.GetString("TibInboundOrdersNoteLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Sistema, True, True, True, TorreVo.Controls.TipoOrden.Sin_Orden, True, False, 140)
                CCLDatagridControl1.AgregarColumnas("IBO_CREATED_BY", sw.GetString("AudCreatedByLbl"), True, GetType(String))
                CCLDatagridControl1.AgregarColumnas("IBO_CREATED_ON", sw.GetString("AudCreatedOnLbl"), True, GetType(Date), , , , , , , , 140)
                CCLDatagridControl1.AgregarColumnas("IBO_MODIFIED_BY", sw.GetString("AudModifiedByLbl"), True, GetType(String))
                CCLDatagridControl1.AgregarColumnas("IBO_MODIFIED_ON", sw.GetString("AudModifiedOnLbl"), True, GetType(Date), , , , , , , , 140)
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
    End Sub


    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            ' Select is enabled only when the grid's own load leaves at least one row, so an empty
            ' result cannot be confirmed.
            If CCLDatagridControl1.CCLDataGridView.Rows.Count > 0 Then BtnSelect.Enabled = True Else BtnSelect.Enabled = False
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Raised by the grid when it needs data, such as a page change. Passing False keeps
            ' the current paging position.
            Search(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class
