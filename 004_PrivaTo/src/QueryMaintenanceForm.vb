Imports System.Resources
Imports FensaLia

''' <summary>
''' The query screen the maintenance tables share: a title, filters, the TorreVo grid paged through
''' the service (a list and its count for the same filters), and the grid's add, edit and delete
''' that open the table's create/edit dialog or soft-delete the row after confirmation.
''' </summary>
Public MustInherit Class QueryMaintenanceForm(Of T)
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Subclasses read Depot and UserName from it for their queries and deletes.
    ''' </summary>
    Protected ctx As SecurityContext
    Protected Service As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' External add and edit make the grid raise CCLAbrirFormularioDeAdicion/Edicion, handled
    ''' below, instead of editing in place.
    ''' </summary>
    Protected WithEvents CCLDatagridControl1 As New TorreVo.CCLDatagridControl With {.Dock = DockStyle.Fill, .CCLTipoDeEdicion = TorreVo.CCLDatagridControl.TipoEdicion.FormularioExterno, .CCLTipoDeAdicion = TorreVo.CCLDatagridControl.TipoAdicion.FormularioExterno}
    ''' <summary>
    ''' Put into Filters only at Load, so it comes after the filters subclass constructors add.
    ''' </summary>
    Protected WithEvents BtnSearch As New Button With {.Width = 90, .Height = 26}
    Private ReadOnly LblTitle As New Label With {.Dock = DockStyle.Top, .Height = 30, .Font = New Drawing.Font("Microsoft Sans Serif", 11, Drawing.FontStyle.Bold)}
    Private ReadOnly Filters As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(6)}
    Private ReadOnly LblPathMenu As New Label With {.Dock = DockStyle.Bottom, .Height = 20}
    ''' <summary>
    ''' Column read from the grid row to get the id passed to Remove.
    ''' </summary>
    Private ReadOnly KeyColumn As String
    ''' <summary>
    ''' The prefix used to build the table's "cannot delete" message key.
    ''' </summary>
    Private ReadOnly MessageKey As String

    ''' <summary>
    ''' Prefix names the language keys (Prefix &amp; "NameFrm", "TitleQueryLbl", "PathMenuLbl",
    ''' "MsgBoxDeletedAlert"); KeyColumn is the row's id column.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Prefix As String, KeyColumn As String)
        ctx = _ctx
        Me.KeyColumn = KeyColumn
        MessageKey = Prefix
        ' Opens maximized; ClientSize is the size it restores to.
        WindowState = FormWindowState.Maximized
        ClientSize = New Drawing.Size(1000, 560)
        ' The Fill grid is added first. The title, filter strip and path label added after it take
        ' their edges first, and the grid gets the space left.
        Controls.Add(CCLDatagridControl1)
        Controls.Add(Filters)
        Controls.Add(LblTitle)
        Controls.Add(LblPathMenu)
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Text = rm.GetString(Prefix & "NameFrm")
            LblTitle.Text = rm.GetString(Prefix & "TitleQueryLbl")
            LblPathMenu.Text = rm.GetString(Prefix & "PathMenuLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Adds a label and text box to the filter strip. Enter in the box reloads from the first call
    ''' state (LoadDatos(True)). Call it from a constructor so it lands before BtnSearch.
    ''' </summary>
    Protected Function AddText(LabelKey As String) As TextBox
        Filters.Controls.Add(New Label With {.Text = Util.GetResxMessage(LabelKey), .AutoSize = True, .Margin = New Padding(6, 8, 3, 0)})
        Dim t As New TextBox With {.Width = 150}
        AddHandler t.KeyUp, AddressOf Filter_KeyUp
        Filters.Controls.Add(t)
        Return t
    End Function

    Protected Function AddCombo(LabelKey As String, Items As IEnumerable, Display As String, Value As String) As ComboBox
        Filters.Controls.Add(New Label With {.Text = Util.GetResxMessage(LabelKey), .AutoSize = True, .Margin = New Padding(6, 8, 3, 0)})
        ' DropDownList allows only listed items, so SelectedValue is always a ValueMember value or
        ' Nothing.
        Dim c As New ComboBox With {.Width = 150, .DropDownStyle = ComboBoxStyle.DropDownList}
        c.DisplayMember = Display
        c.ValueMember = Value
        c.DataSource = Items
        AddHandler c.KeyUp, AddressOf Filter_KeyUp
        Filters.Controls.Add(c)
        Return c
    End Function

    ''' <summary>
    ''' The state filter: the empty entry (all states), active and inactive.
    ''' </summary>
    Protected Function AddState(LabelKey As String) As ComboBox
        Return AddCombo(LabelKey, Service.TlyStateTypes(), "DESCRIPTION", "CODE")
    End Function

    Protected Sub AddColumn(Name As String, HeaderKey As String, DataType As Type, Optional Visible As Boolean = True, Optional Width As Integer = 120)
        ' A Nothing HeaderKey uses the column name as its header, as done for hidden columns.
        CCLDatagridControl1.AgregarColumnas(Name, If(HeaderKey Is Nothing, Name, Util.GetResxMessage(HeaderKey)), True, DataType, TorreVo.Controls.TipoCampoDataGridView.TextBox, True, Visible, True, TorreVo.Controls.TipoOrden.PorDefecto, True, False, Width)
    End Sub

    ''' <summary>One page of rows for the filters.</summary>
    Protected MustOverride Function Query(Skip As Long, Take As Long, Sort As String) As List(Of T)
    ''' <summary>How many rows the filters give in all.</summary>
    Protected MustOverride Function Count() As Long
    ''' <summary>Soft-deletes the row; False when the row is still in use and stays.</summary>
    Protected MustOverride Function Remove(Id As Long) As Boolean
    ''' <summary>The table's create (Row Nothing) or edit dialog.</summary>
    Protected MustOverride Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form

    ''' <summary>
    ''' Load order: search button, columns, combo details, custom buttons. Edit and delete stay
    ''' disabled until a LoadDatos finds rows.
    ''' </summary>
    Private Sub QueryMaintenanceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Filters.Controls.Add(BtnSearch)
        LoadColumnas()
        LoadDetalleColumnasTipoComboBox()
        LoadBotonesPersonalizados()
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    Public Overridable Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    Public MustOverride Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

    Public Overridable Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>
    ''' Query and Count read the same filter controls at the time of the call, so the shown page and
    ''' the total agree. The search button is disabled meanwhile and re-enabled in Finally, even
    ''' after an error.
    ''' </summary>
    Public Overridable Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            BtnSearch.Enabled = False
            ' Arguments are evaluated left to right, so the page is fetched before the count.
            CCLDatagridControl1.DataSource(Of T)(Query(CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), Count())
            ' Edit and delete are enabled only while the grid reports at least one row.
            CCLDatagridControl1.CCLBotonEditar.Enabled = CCLDatagridControl1.CantidadTotalFilasEstimadas > 0
            CCLDatagridControl1.CCLBotonEliminar.Enabled = CCLDatagridControl1.CantidadTotalFilasEstimadas > 0
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub Filter_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then LoadDatos(True)
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        LoadDatos(True)
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create passes no row. The grid is reloaded only when the dialog closes with OK.
            If EditForm(Util.ActionForm.CREAR, Nothing).ShowDialog() = DialogResult.OK Then LoadDatos(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            If EditForm(Util.ActionForm.EDITAR, Row).ShowDialog() = DialogResult.OK Then LoadDatos(True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Using rm As New ResXResourceSet(My.Resources.langFile)
                ' Any answer but Yes leaves the row untouched.
                If MessageBox.Show(rm.GetString("TlySectionsMsgBoxConfirmDeletedAlert"), rm.GetString("TlySectionsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
                ' The id is taken from KeyColumn. A False from Remove shows the table's own
                ' message, e.g. "TlyLanesMsgBoxDeletedAlert".
                If Remove(CLng(Row.Item(KeyColumn))) Then
                    MessageBox.Show(rm.GetString("TlySectionsMsgBoxSuccessDeletedAlert"), rm.GetString("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LoadDatos(False)
                Else
                    MessageBox.Show(rm.GetString(MessageKey & "MsgBoxDeletedAlert"), rm.GetString("TlySectionMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        Catch ex As Exception
            ' Delete errors show the inner exception's message, unlike the other handlers, which
            ' use ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The grid asks for data itself (paging, sorting); this reloads with False.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        LoadDatos(False)
    End Sub
End Class
