''' <summary>
''' Edits the header of an EAN structure (EAN code, length and description) and manages that
''' structure's lines, which are shown in a read-only grid. The constructor records the mode and
''' source row, fills the labels, binds the EAN code list and loads the lines. The Load handler then
''' styles the grid and either builds a new working object or fills the inputs from the row. Saving
''' copies the inputs into the shared working object and inserts or updates it through the service.
''' A successful insert stores the new id and switches the form to edit mode. The line buttons open
''' a child dialog whose closing reloads the grid, and deleting a line reloads it too.
''' </summary>
Public Class CreateEditEanStructureForm
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService
    Dim cmbEanCode As Boolean
    ''' <summary>
    ''' The mode starts as the constructor's argument, but BtnSave changes it from CREATE to EDIT
    ''' after an insert, so every later check in Search and BtnSave sees edit mode.
    ''' </summary>
    Dim action As Util.ActionForm
    ''' <summary>
    ''' Working object shared by Save, Add and Search: its ESTR_ID chooses which lines Search loads
    ''' and becomes the parent id of new lines.
    ''' </summary>
    Dim o As New VMT_EAN_STRUCTURE_VO1
    Dim _Row As DataRow = Nothing

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        'Configuracion inicial de la page 
        Me.WindowState = FormWindowState.Maximized
        'Instancia del objeto Service el cual me provee todos los métodos de acceso a datos
        Me.service = New Service()
        'Creamos ya nuestro objeto contexto 
        Me.ctx = ctx
        'Asignacion de la variable action que determina que tipo de formulario crearemos EDICION, CREACION, CONSULTA
        Me.action = action
        'Obtenemos el row enviado a nuestro formulario 
        Me._Row = Row
        'Establecemos los recursos de idioma
        SetResources()

        ' In edit mode a row with ESTR_ID must be supplied. Copying the id before Search is what
        ' makes Search load this structure's lines.
        If action = Util.ActionForm.EDIT Then
            ' Mapear propieades.
            Me.o.ESTR_ID = Me._Row("ESTR_ID")
        End If

        ' Search runs here, before the Load event, so the grid already has its bound columns when
        ' ApplyCustomStyleDG1 hides and restyles them.
        Search(True)

    End Sub
    ''' <summary>
    ''' Used only in creation mode, so ESTR_ID stays unset until the insert returns it; the depot
    ''' and owner come from the session.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_EAN_STRUCTURE_VO1
        o.ESTR_DEPOT_ID = ctx.Depot.DPT_ID
        o.ESTR_OWNER_ID = ctx.Owner.OWN_ID
    End Sub
    Private Sub CreateEditEanStructureForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Aplicamos los estilos customizados definidos para el datagrid1 que va hacer nuestro contenedor principal de datos
            ApplyCustomStyleDG1()

            'Si nuestro formulario es de tipo CREACION, deshabilitamos los botones de adicionar, editar y eliminar 
            If action = Util.ActionForm.CREATE Then
                ' Lines need a saved header id, so these buttons stay off until BtnSave inserts
                ' the header and enables them again.
                Me.BtnAdd.Enabled = False
                Me.BtnDelete.Enabled = False
                Me.BtnEdit.Enabled = False

                'Creamos nuestro objeto de trabajo con su valores default y de contexto la sesión 
                CreateObject()
            Else
                'Si la operación es una edición cargamos en los objetos TexBox sus valores
                TxtDescription.Text = CStr(_Row("ESTR_DESCRIPTION"))
                TxtLongitud.Text = CStr(_Row("ESTR_EAN_LENGTH"))
                ' Selecting by value works because SetResources already bound the combo's data
                ' source and value member in the constructor.
                CmbCode.SelectedValue = _Row("ESTR_EAN_ID")
            End If
        Catch ex As Exception
            ' Load errors are only reported; the form stays open with whatever was filled so far.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()
        'Establecemos el nombre del formulario 
        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("TmtEanStructureTitleNameCreateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TmtEanStructureTitleNameCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtEanStructureTitleNameUpdateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TmtEanStructureTitleNameUpdateFrm")
        End If

        'Buttons
        Me.BtnAdd.Text = Util.GetResxMessage("AppAddBtn")
        Me.BtnDelete.Text = Util.GetResxMessage("AppDeleteBtn")
        Me.BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        Me.BtnEdit.Text = Util.GetResxMessage("AppOpenTls")

        'Labels
        Me.LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        Me.LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        Me.LblLogitud.Text = Util.GetResxMessage("AppLenghtLbl")
        ' Binding here and preselecting index 0 means creation starts with the first EAN code
        ' chosen; in edit mode Load then selects the row's ESTR_EAN_ID instead.
        Me.CmbCode.DataSource = service.TmtEansGetCmbList
        Me.CmbCode.DisplayMember = "EAN_DESCRIPTION"
        Me.CmbCode.ValueMember = "EAN_ID"
        Me.CmbCode.SelectedIndex = 0
        cmbEanCode = False
    End Sub
    Private Sub ApplyCustomStyleDG1()
        'Ocultamos las columnas del DataGrid que no queremos que se vean
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next
        'Establecemos al DataGrid como de solo lectura
        DataGridView1.ReadOnly = True
        'Desactivamos el redimensionamiento automatico
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        'Establecemos que al seleccionar una celda me marque toda la fila
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        'Establecemos nuestra columnas que queremos visualizar
        Util.ApplyCustomStyleDColumn(DataGridView1, "STRO_ALIAS", Util.GetResxMessage("AppObjecLbl"), 100, 0, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "STRL_EXPRESSION", Util.GetResxMessage("AppExpresionLbl"), 630, 1, True, Nothing, False, False)
    End Sub
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            ' A new structure has no id yet, so lines are requested with 0; once an insert
            ' switches the mode to EDIT, reloads use the id it returned.
            If action = Util.ActionForm.CREATE Then
                DataGridView1.DataSource = service.TmtEanStructureLinesGetList(0)
            Else
                DataGridView1.DataSource = service.TmtEanStructureLinesGetList(CLng(o.ESTR_ID))
            End If
        Catch ex As Exception
            ' On failure the assignment never happens, so the grid keeps its previous data.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Checks the code, then the length, then the description, and stops at the first empty one
    ''' with its own message. True comes only when all three are filled, and any exception is shown
    ''' and yields False.
    ''' </summary>
    Private Function ValidateFields()

        Try
            If CmbCode.SelectedValue = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureValidateCodeValue"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If TxtLongitud.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureValidateLengthValue"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If TxtDescription.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureValidateDescriptionValue"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return False
    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                ' The inputs are copied before the confirmation prompt; answering No leaves them
                ' in o but sends nothing to the service.
                o.ESTR_EAN_LENGTH = TxtLongitud.Text
                o.ESTR_DESCRIPTION = TxtDescription.Text
                o.ESTR_EAN_ID = CmbCode.SelectedValue
                ' Si es creacion
                Dim Result As Boolean
                If action = Util.ActionForm.CREATE Then
                    Result = MessageBox.Show(Util.GetResxMessage("TmtEanStructureCreateConfirm"), _
                     Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If Result Then
                        ' The id returned by the service is kept in o. BtnAdd uses it as the
                        ' parent of new lines, and Search uses it once the mode becomes EDIT.
                        o.ESTR_ID = service.TmtEanStructureInsert(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtEanStructureCreateMessage"), _
                        Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.BtnAdd.Enabled = True
                        Me.BtnDelete.Enabled = True
                        Me.BtnEdit.Enabled = True
                        ' Switching the mode here makes the next save an update of the same record
                        ' rather than a second insert.
                        action = Util.ActionForm.EDIT
                    End If
                Else
                    Result = MessageBox.Show(Util.GetResxMessage("TmtEanStructureUpdateConfirm"), _
                    Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If Result Then
                        service.TmtEanStructureUpdate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtEanStructureUpdateMessage"), _
                        Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        ' The new line is linked to this structure through STRL_STRUCTURE_ID before the dialog
        ' opens.
        Dim obj As New VMT_EAN_STRUCTURE_LINES_VO1
        obj.STRL_STRUCTURE_ID = o.ESTR_ID
        Dim frm As New CreateEanStructureLinesForm(ctx, Util.ActionForm.CREATE, obj)
        ' The handler is attached to each dialog instance, so the grid reloads when the dialog
        ' closes, whether or not anything was saved.
        AddHandler frm.FormClosing, AddressOf Form2_FormClosing
        frm.ShowDialog()
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        If DataGridView1.CurrentRow Is Nothing Then Return
        ' The CType needs the grid's bound items to be VMT_EAN_STRUCTURE_LINES_VO1 objects, as
        ' returned by TmtEanStructureLinesGetList.
        Dim frm As New CreateEanStructureLinesForm(ctx, Util.ActionForm.EDIT, CType(DataGridView1.CurrentRow.DataBoundItem, VMT_EAN_STRUCTURE_LINES_VO1))
        AddHandler frm.FormClosing, AddressOf Form2_FormClosing
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by both line dialogs; reloading the lines makes additions and edits made in the
    ''' dialog appear in the grid.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, e As FormClosingEventArgs)
        Search(False)
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If DataGridView1.CurrentRow Is Nothing Then Return
        Dim Result As Boolean = MessageBox.Show(Util.GetResxMessage("TmtEanStructureDeleteConfirm"), _
         Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes

        If Result Then
            ' The line id is read from column index 0 of the current row and converted with CInt.
            ' The grid is reloaded before the success message, so the deleted line is already gone
            ' when the message shows.
            service.TmtEanStructureLinesDelete(CInt(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value), ctx.UserName)
            Search(False)
            MessageBox.Show(Util.GetResxMessage("TmtEanStructureDeleteMessage"), _
            Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
End Class
