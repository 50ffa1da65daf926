' Extends the Windows Forms DataGridView into a data-entry grid over a BindingSource of
' DataRowViews. New rows get default values by control type, keys typed into numeric text columns
' are filtered, and Tab or Enter moves to the next visible cell after checking and saving a row
' that is still in the Added state. Every save runs through _GuardarFila, which is reached from
' row validation, from a mouse move to another row, from focus leaving the grid and from the key
' path; it raises BRIVIVIAGuardarFila and then accepts the row's changes. These paths share flags:
' Cargando starts True and silences most overrides until a caller sets it False, boolGuardandoFila
' stops a save from re-entering itself, and _boolCambiandoPosicionCelda keeps that guard raised
' while the grid moves the current cell. Columns are read through the default indexers, which
' return them cast to BRIVIVIADataGridViewColumn.
Imports System.ComponentModel


Public Class CCLDataGridView : Inherits DataGridView

    ''' <summary>
    ''' When True, _GuardarFila keeps the current row's error markers and GuardarFilaNueva returns
    ''' False instead of moving to the next cell.
    ''' </summary>
    Private _CeldaConErrorEnAdicionar As Boolean = False

    Public Property BRIVIVIACeldaConErrorEnAdicionar() As System.Boolean
        Get
            Return Me._CeldaConErrorEnAdicionar
        End Get
        Set(ByVal value As System.Boolean)
            Me._CeldaConErrorEnAdicionar = value
        End Set
    End Property


    ''' <summary>
    ''' Cell that AvanzarCelda makes current again, with MensajeError as its ErrorText, when
    ''' CeldaConError is True after a move.
    ''' </summary>
    Private _CeldaAnterior As DataGridViewCell = Nothing
    Public Property CeldaAnterior() As DataGridViewCell
        Get
            Return Me._CeldaAnterior
        End Get
        Set(ByVal value As DataGridViewCell)
            Me._CeldaAnterior = value
        End Set
    End Property

    Private _boolCeldaConError As Boolean = False
    Public Property CeldaConError() As Boolean
        Get
            Return Me._boolCeldaConError
        End Get
        Set(ByVal value As Boolean)
            Me._boolCeldaConError = value
        End Set
    End Property

    Private _MensajeError As String = String.Empty
    Public Property MensajeError() As String
        Get
            Return Me._MensajeError
        End Get
        Set(ByVal value As String)
            Me._MensajeError = value
        End Set
    End Property

    ''' <summary>
    ''' When True, GuardarFilaNueva gives focus back to the grid and keeps the cell the key was
    ''' pressed in as current, instead of advancing.
    ''' </summary>
    Private _boolCancelarCambiosFilaNUeva As Boolean = False
    Public Property CancelarCambiosConfrimadosFilaNueva() As Boolean
        Get
            Return Me._boolCancelarCambiosFilaNUeva
        End Get
        Set(ByVal value As Boolean)
            Me._boolCancelarCambiosFilaNUeva = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True, so combo filling on cell enter, new-row defaults, editing-control setup, row
    ''' validation, key handling and several base events stay off until the owner sets it to False
    ''' after loading data.
    ''' </summary>
    Private _boolCargando As Boolean = True
    Public Property Cargando() As Boolean
        Get
            Return Me._boolCargando
        End Get
        Set(ByVal value As Boolean)
            Me._boolCargando = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by AvanzarCelda while it moves the current cell. OnRowValidating then leaves
    ''' boolGuardandoFila set, so the row validation that the move triggers does not save the row a
    ''' second time.
    ''' </summary>
    Private _boolCambiandoPosicionCelda As Boolean = False
    Public Property CambiandoPosicionCelda() As Boolean
        Get
            Return Me._boolCambiandoPosicionCelda
        End Get
        Set(ByVal value As Boolean)
            Me._boolCambiandoPosicionCelda = value
        End Set
    End Property

    Private _boolAgregandoFilaNueva As Boolean = False
    Public Property AgregandoFilaNueva() As Boolean
        Get
            Return Me._boolAgregandoFilaNueva
        End Get
        Set(ByVal value As Boolean)
            Me._boolAgregandoFilaNueva = value
        End Set
    End Property

    Private _boolValidaDatosPorCelda As Boolean = False
    Public Property ValidaDatosPorCelda() As Boolean
        Get
            Return Me._boolValidaDatosPorCelda
        End Get
        Set(ByVal value As Boolean)
            Me._boolValidaDatosPorCelda = value
        End Set
    End Property

    Private _Contexto As Object = Nothing
    <Description("Contexto"),
    DefaultValue(GetType(String), ""),
    Category("Behaivor")>
    Public Property CCLContexto As Object
        Get
            Return Me._Contexto
        End Get
        Set(ByVal value As Object)
            Me._Contexto = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to EntityFramework and is passed unchanged as TipoAcceso to each raise of
    ''' BRIVIVIAGuardarFila.
    ''' </summary>
    Private _ModoDeAccesoADatos As CCLDatagridControl.TipoDeAccesoADatos = CCLDatagridControl.TipoDeAccesoADatos.EntityFramework

    <Category("Behaivor"),
    DefaultValue(GetType(String), ""),
    Description("Tipo de acceso a datos, por contexto o por procedimiento")>
    Public Property CCLModoDeAccesoADatos As CCLDatagridControl.TipoDeAccesoADatos
        Get
            Return Me._ModoDeAccesoADatos
        End Get
        Set(ByVal value As CCLDatagridControl.TipoDeAccesoADatos)
            Me._ModoDeAccesoADatos = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before rows are validated or saved: OnRowValidating, AvanzarCelda, GuardarFila
    ''' and GuardarFilaNueva cast its Current item to DataRowView, and _GuardarFila calls its
    ''' EndEdit.
    ''' </summary>
    Private _bsDatagridControl As BindingSource = Nothing
    ''' <summary>
    ''' GuardarFilaNueva reads BRIVIVIACeldaConErrorEnAdicionar and
    ''' CancelarCambiosConfrimadosFilaNueva right after this event is raised, so handlers that set
    ''' them decide where the cursor goes next.
    ''' </summary>
    Public Event BRIVIVIAGuardarFila(ByVal Row As Object, ByVal Celda As DataGridViewCell, ByVal TipoAcceso As CCLDatagridControl.TipoDeAccesoADatos)

    Public Property BindingSource() As BindingSource
        Get
            Return Me._bsDatagridControl
        End Get
        Set(ByVal value As BindingSource)
            Me._bsDatagridControl = value
        End Set
    End Property
    ''' <summary>
    ''' Background colour that Validar_DobleClick gives the current cell.
    ''' </summary>
    Private _ColorGrillaEdicion As Color = SystemColors.Control
    Public Property ColorGrillaEdicion() As Color
        Get
            Return Me._ColorGrillaEdicion
        End Get
        Set(ByVal value As Color)
            Me._ColorGrillaEdicion = value
        End Set
    End Property

    Private _ColorGrillaSoloLectura As Color = Color.White
    Public Property ColorGrillaSoloLectura() As Color
        Get
            Return Me._ColorGrillaSoloLectura
        End Get
        Set(ByVal value As Color)
            Me._ColorGrillaSoloLectura = value
        End Set
    End Property
    ''' <summary>
    ''' When True, Enter as well as Tab goes through AvanzarCelda; when False, only Tab does.
    ''' </summary>
    Private _AvanzaConEnter As Boolean = False
    Public Property AvanzaConEnter() As Boolean
        Get
            Return Me._AvanzaConEnter
        End Get
        Set(ByVal value As Boolean)
            Me._AvanzaConEnter = value
        End Set
    End Property
    Private _boolValidaDatosPorFila As Boolean = False
    Public Property ValidaDatosPorFila() As Boolean
        Get
            Return Me._boolValidaDatosPorFila
        End Get
        Set(ByVal value As Boolean)
            Me._boolValidaDatosPorFila = value
        End Set
    End Property
   
    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Private DataGridViewCellStyle1 As New DataGridViewCellStyle
    ''' <summary>
    ''' Column helper built around this grid. ColumnasBRIVIVIA exposes it, and its Count and
    ''' LastIndexVisible drive the required-field loop and the row wrap in AvanzarCelda.
    ''' </summary>
    Public _Columnas As New BRIVIVIADataGridViewColumnas(Me)
    ''' <summary>
    ''' Scratch slot shared by the Integer and String indexers; each lookup overwrites it.
    ''' </summary>
    Private dtgColumn As Object = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overloads ReadOnly Property ColumnasBRIVIVIA As BRIVIVIADataGridViewColumnas
        Get
            Return Me._Columnas
        End Get
    End Property

    Protected Overloads Overrides Function CreateColumnsInstance() As DataGridViewColumnCollection
        Return MyBase.CreateColumnsInstance
    End Function

    Protected Overrides Sub OnCellEnter(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            ' While loading, neither the filling below nor the base CellEnter event happens.
            If Not Cargando Then
                MyBase.OnCellEnter(e)
                ' An empty combo cell that is entered takes the valor of the combo's first item.
                ' That item is cast to DetalleColumnasRow, so every combo item must be of that row
                ' type.
                If Me(e.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                    If String.IsNullOrEmpty(Me(e.ColumnIndex, e.RowIndex).Value.ToString) Then
                        If CType(Me(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell).Items.Count > 0 Then
                            Me(e.ColumnIndex, e.RowIndex).Value = CType(CType(Me(e.ColumnIndex, e.RowIndex), DataGridViewComboBoxCell).Items(0), DatagridControlDataSet.DetalleColumnasRow).valor
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>Mono moves the selection to the clicked cell whatever the button. As on Windows, a right
    ''' click on a selected row keeps the selection, so the context menu acts on every selected row.</summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Dim Celda As HitTestInfo = HitTest(e.X, e.Y)
        ' HitTest gives RowIndex -1 for headers and empty space, so right clicks there still reach
        ' the base handler.
        If e.Button = MouseButtons.Right AndAlso Celda.RowIndex >= 0 AndAlso Rows(Celda.RowIndex).Selected Then Return
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>Mono adds a row bound to the data without OnRowsAdded: the grid calls this for the
    ''' row its Agregar adds, so the row gets the defaults below before it is committed.</summary>
    Friend Sub FilaAgregada(ByVal Fila As Integer)
        ' Reports one added row at index Fila, so the defaults loop in OnRowsAdded runs exactly
        ' once, for that row.
        OnRowsAdded(New DataGridViewRowsAddedEventArgs(Fila, 1))
    End Sub

    Protected Overrides Sub OnRowsAdded(ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs)
        Try
            ' Cargando also serves as a re-entrancy guard here. It is raised while defaults are
            ' written, so the resulting value changes skip OnCellValueChanged. If the grid was
            ' already loading on entry, no defaults are written.
            If Not _boolCargando Then
                _boolCargando = True
                ' Example: e.RowIndex 3 and e.RowCount 2 fill rows 3 and 4.
                For intFila As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
                    For Each Columna As DataGridViewColumn In Me.Columns
                        ' Defaults by control type: the first item's valor for a combo, 0 for a
                        ' numeric text column, an empty string or the current time for other text
                        ' columns, and False for a check box. Other control types are left as they
                        ' are.
                        Select Case CType(Me(Columna), BRIVIVIADataGridViewColumn).ColumnaTipoControl
                            Case Global.TorreVo.Controls.TipoCampoDataGridView.ComboBox

                                If CType(Me(Columna.Name, intFila), DataGridViewComboBoxCell).Items.Count > 0 Then
                                    Me(Columna.Name, intFila).Value = CType(CType(Me(Columna.Name, intFila), DataGridViewComboBoxCell).Items(0), DatagridControlDataSet.DetalleColumnasRow).valor
                                End If

                            Case Global.TorreVo.Controls.TipoCampoDataGridView.TextBox
                                ' Numeric text columns are set to 0 whatever the row already
                                ' holds, while other text columns are filled only when their value
                                ' is DBNull.
                                If ColumnIsNumeric(Columna.Index) Then
                                    Me(Columna.Name, intFila).Value = 0
                                Else
                                    If Me(Columna.Name, intFila).Value Is DBNull.Value Then
                                        If Me(Columna).ColummnaFechaDelSistema Then
                                            Me(Columna.Name, intFila).Value = System.DateTime.Now
                                        Else
                                            Me(Columna.Name, intFila).Value = ""
                                        End If
                                    End If
                                End If
                            Case Global.TorreVo.Controls.TipoCampoDataGridView.CheckBox
                                Me(Columna.Name, intFila).Value = False

                        End Select
                    Next
                Next
                _boolCargando = False
            End If

        Catch ex As Exception
            ' Cargando is cleared before rethrowing, so a failing default does not leave the grid
            ' stuck in loading mode.
            _boolCargando = False
            Throw ex
        End Try
        ' The base RowsAdded event is raised only when the grid was not loading on entry, and then
        ' only after the defaults are in place.
        If Not Cargando Then
            MyBase.OnRowsAdded(e)
        End If
    End Sub

    ''' <summary>
    ''' The order matters. The grid and the BindingSource both end their edits first, so the DataRow
    ''' holds the typed values when BRIVIVIAGuardarFila handlers read it.
    ''' </summary>
    Private Sub _GuardarFila(ByVal Row As System.Data.DataRow, ByVal Celda As DataGridViewCell, ByVal TipoAccesoDatos As CCLDatagridControl.TipoDeAccesoADatos)

        EndEdit()
        _bsDatagridControl.EndEdit()
        RaiseEvent BRIVIVIAGuardarFila(Row, Celda, TipoAccesoDatos)


        ' AcceptChanges turns the Added row into Unchanged, so a later validation of the same row
        ' finds no Added state and does not save it again.
        If Not Row.RowState = DataRowState.Detached Then Row.AcceptChanges()

        ' While BRIVIVIACeldaConErrorEnAdicionar is True, error markers on the current row are
        ' kept. Otherwise every cell of that row has its ErrorText cleared.
        If Not BRIVIVIACeldaConErrorEnAdicionar Then
            For columna As Integer = 0 To Me.Columns.Count - 1
                If Not CurrentCell Is Nothing Then
                    If Not Me(columna, CurrentCell.RowIndex) Is Nothing Then
                        Me(columna, CurrentCell.RowIndex).ErrorText = ""
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' One-argument default indexers return a column as BRIVIVIADataGridViewColumn, while
    ''' Me(column, row) still reaches the base cell indexer.
    ''' </summary>
    Default Public Overloads ReadOnly Property ColumnsBRIVIVIA(ByVal DataGridViewColumnBRIVIVIA As Object) As BRIVIVIADataGridViewColumn
        Get
            Return GetColumna(DataGridViewColumnBRIVIVIA)
        End Get
    End Property

    Default Public Overloads ReadOnly Property ColumnsBRIVIVIA(ByVal Index As Integer) As BRIVIVIADataGridViewColumn
        Get
            ' Index -1, as given by header events, yields Nothing instead of an out-of-range
            ' error.
            If Index <> -1 Then
                dtgColumn = Me.Columns(Index)
                Return GetColumna(dtgColumn)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Default Public Overloads ReadOnly Property ColumnsBRIVIVIA(ByVal NombreColumna As String) As BRIVIVIADataGridViewColumn
        Get
            ' An unknown name makes Columns return Nothing, and GetColumna then fails when it
            ' calls GetType on it.
            dtgColumn = Me.Columns(NombreColumna)
            Return GetColumna(dtgColumn)
        End Get
    End Property


    ''' <summary>
    ''' Matches the exact runtime type only, so a subclass of a listed column type, or a plain
    ''' DataGridViewColumn, returns Nothing.
    ''' </summary>
    Public Function GetColumna(ByVal DataGridViewColumnBRIVIVIA As Object) As BRIVIVIADataGridViewColumn
        Try
            Dim objDataGridViewColumnBRIVIVIA As BRIVIVIADataGridViewColumn = Nothing
            Select Case DataGridViewColumnBRIVIVIA.GetType
                Case GetType(BRIVIVIADataGridViewComboBoxColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewComboBoxColumn)
                Case GetType(BRIVIVIADataGridViewTextBoxColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewTextBoxColumn)
                Case GetType(BRIVIVIADataGridViewCheckBoxColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewCheckBoxColumn)
                Case GetType(BRIVIVIADataGridViewImageColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewImageColumn)
                Case GetType(BRIVIVIADataGridViewLinkColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewLinkColumn)
                Case GetType(BRIVIVIADataGridViewButtonColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewButtonColumn)
                Case GetType(BRIVIVIADataGridViewPercentageColumn)
                    objDataGridViewColumnBRIVIVIA = CType(DataGridViewColumnBRIVIVIA, BRIVIVIADataGridViewPercentageColumn)
            End Select
            Return objDataGridViewColumnBRIVIVIA
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts columns, not rows.
    ''' </summary>
    Public ReadOnly Property Count As Integer
        Get
            Return Me.ColumnCount
        End Get
    End Property

    ''' <summary>
    ''' Each private handler below re-raises its control event with the original sender, which is
    ''' the grid's editing control.
    ''' </summary>
    Public Event ComboBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub _ComboBox_Enter(sender As Object, e As System.EventArgs)
        RaiseEvent ComboBox_Enter(sender, e)
    End Sub

    Public Event ComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub _ComboBox_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        RaiseEvent ComboBox_SelectedIndexChanged(sender, e)
    End Sub


    Public Event ComboBox_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub _ComboBox_DropDown(sender As Object, e As System.EventArgs)
        RaiseEvent ComboBox_DropDown(sender, e)
    End Sub

    Public Event ComboBox_SelectedItemValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub _ComboBox_SelectedItemValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent ComboBox_SelectedItemValueChange(sender, e)
    End Sub


    Protected Overrides Sub OnEditingControlShowing(ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)

        Try
            If Not Cargando Then

                ' The grid reuses its editing controls, so each handler is removed before it is
                ' added; this keeps exactly one subscription per control.
                If Me(CurrentCell.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.ComboBox Then
                    Dim cbx As ComboBox = CType(e.Control, ComboBox)
                    RemoveHandler cbx.SelectedIndexChanged, AddressOf _ComboBox_SelectedIndexChanged
                    AddHandler cbx.SelectedIndexChanged, AddressOf _ComboBox_SelectedIndexChanged
                End If

                If Me(CurrentCell.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.TextBox Then
                    Dim Texto As TextBox = Nothing
                    Texto = CType(e.Control, TextBox)
                    ' Casing is reapplied each time the TextBox is shown, because the same editing
                    ' control serves columns with different settings.
                    Select Case Me(CurrentCell.ColumnIndex).ColumnaTipoDeLettra

                        Case Global.TorreVo.Controls.TipoDeLetra.Normal
                            Texto.CharacterCasing = CharacterCasing.Normal
                        Case Global.TorreVo.Controls.TipoDeLetra.Minusculas
                            Texto.CharacterCasing = CharacterCasing.Lower
                        Case Global.TorreVo.Controls.TipoDeLetra.Mayusculas
                            Texto.CharacterCasing = CharacterCasing.Upper
                    End Select

                    Dim txtNumero As TextBox = Nothing
                    txtNumero = CType(e.Control, TextBox)
                    ' Created here so that Validar_Keypress has an object to fill.
                    If _CeldaActual Is Nothing Then _CeldaActual = New CeldaBRIVIVIA
                    RemoveHandler txtNumero.KeyPress, AddressOf Validar_Keypress
                    AddHandler txtNumero.KeyPress, AddressOf Validar_Keypress

                End If
            End If
            ' While loading, the base EditingControlShowing event is not raised either.
            If Not Cargando Then MyBase.OnEditingControlShowing(e)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private _CeldaActual As CeldaBRIVIVIA = Nothing
    ''' <summary>
    ''' In the getter, an instance whose Columna and Fila are both -1 counts as no cell and is
    ''' cleared to Nothing.
    ''' </summary>
    Public Property CeldaActual() As CeldaBRIVIVIA ' Última celda modificada
        Get
            If Not _CeldaActual Is Nothing Then
                If _CeldaActual.Columna = -1 And _CeldaActual.Fila = -1 Then
                    _CeldaActual = Nothing
                Else
                    Return _CeldaActual
                End If
            Else
                _CeldaActual = Nothing
            End If
            Return _CeldaActual
        End Get
        Set(ByVal value As CeldaBRIVIVIA)
            _CeldaActual = value
        End Set
    End Property

    Private Sub Validar_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim cl As Char
        Dim caracter As String

        Try
            cl = e.KeyChar
            caracter = cl


            If Me(CurrentCell.ColumnIndex).ColumnaTipoControl = Global.TorreVo.Controls.TipoCampoDataGridView.TextBox Then
                If ColumnIsNumeric(CurrentCell.ColumnIndex) Then
                    ' Numeric columns accept digits, backspace (Chr 8), '.' and ','. Any other key
                    ' is changed to Chr(0), which the TextBox ignores. Example: in a Decimal
                    ' column 'a' is dropped, while '5' and ',' pass.
                    If Char.IsNumber(caracter) = False And caracter <> Chr(8) Then
                        If caracter <> "." And caracter <> "," Then
                            e.KeyChar = Chr(0)
                        End If
                    End If
                End If
            End If

            If _CeldaActual Is Nothing Then _CeldaActual = New CeldaBRIVIVIA

            ' KeyPress fires before the TextBox applies the key, so the recorded value is the
            ' current text with the pressed character appended.
            _CeldaActual.Columna = CurrentCell.ColumnIndex
            _CeldaActual.Fila = CurrentCell.RowIndex
            _CeldaActual.valor = CType(sender, DataGridViewTextBoxEditingControl).Text & caracter

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function ColumnIsNumeric(ByVal Index As Integer) As Boolean

        Dim boolIsNumeric As Boolean = False
        Try

            ' The column's ValueType decides. Nullable numeric types are not in the list, so they
            ' count as non-numeric.
            Select Case Me(Index).ValueType
                Case GetType(System.Decimal), GetType(System.Double), GetType(Short), GetType(Integer), GetType(Long), GetType(System.Single), GetType(UShort), GetType(UInteger), GetType(ULong), GetType(System.Int32), GetType(System.Int16), GetType(System.Int64)
                    boolIsNumeric = True
            End Select

            Return boolIsNumeric

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private boolEndEditCellValidating As Boolean = False
    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        Try
            If boolEndEditCellValidating = True Then Exit Sub
            MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Protected Overrides Sub OnCurrentCellChanged(ByVal e As System.EventArgs)
        If Not Cargando Then
            ' Repaints the whole grid on each change of current cell; while loading, neither the
            ' repaint nor the event happens.
            Me.Refresh()
            MyBase.OnCurrentCellChanged(e)
        End If
    End Sub

    Protected Overrides Sub OnCellValidated(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not Cargando Then MyBase.OnCellValidated(e)
    End Sub

    Protected Overrides Sub OnCellValueChanged(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not Cargando Then MyBase.OnCellValueChanged(e)
    End Sub

    ''' <summary>
    ''' Set to True when a new row fails its required-field check in OnRowValidating, and reset at
    ''' the start of each validation.
    ''' </summary>
    Public CancelarCambios As Boolean = False
    ''' <summary>
    ''' Re-entrancy guard: while a save runs, nested row validations triggered by EndEdit or by cell
    ''' moves skip the save.
    ''' </summary>
    Private boolGuardandoFila As Boolean = False


    Protected Overrides Sub OnRowValidating(ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        Try
            CancelarCambios = False
            If Not Cargando And Not boolGuardandoFila Then
                ' Only a row whose DataRow is still Added is checked and saved; edits to existing
                ' rows pass through.
                If CType(Me.BindingSource.Current(), DataRowView).Row.RowState = DataRowState.Added Then
                    If CurrentCell IsNot Nothing Then
                        boolGuardandoFila = True
                        If GuardarFila(CurrentCell.RowIndex) Then
                            'Por defecto guarda la información con acceptchanges
                            _GuardarFila(CType(Me.BindingSource.Current(), DataRowView).Row, Me.CurrentCell, _ModoDeAccesoADatos)
                        Else
                            CCLUtilidades.ShowAlert("Es necesario ingresar la información requerida")
                            CancelarCambios = True
                            e.Cancel = True
                        End If
                    Else
                        ' With no current cell, an Added row cannot be checked, so leaving it is
                        ' refused.
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Left set while AvanzarCelda moves the cell, so in that case the Finally of
            ' GuardarFilaNueva is what clears it.
            If Not _boolCambiandoPosicionCelda Then boolGuardandoFila = False
        End Try


        ' The base RowValidating event is raised even after a cancel, so subscribers see e.Cancel
        ' already True.
        If Not Cargando Then MyBase.OnRowValidating(e)
    End Sub

    ''' <summary>Windows validates the row the user leaves by a click on another row, so a new row is saved
    ''' before the move; Mono's grid raises no row validation.</summary>
    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' Only mouse moves to a different row are checked here; keyboard moves go through
        ' ProcessCmdKey. Returning False refuses the move. If the base call validates the row
        ' again after a successful save, the row is no longer Added, so nothing is saved twice.
        If throughMouseClick AndAlso CurrentCell IsNot Nothing AndAlso rowIndex <> CurrentCell.RowIndex Then
            Dim Fila As New DataGridViewCellCancelEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex)
            OnRowValidating(Fila)
            If Fila.Cancel Then Return False
        End If
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function

    ''' <summary>
    ''' Windows validates the current row when the focus leaves the grid (a click on a button of the form), so a
    ''' new row is saved before that button's click runs; Mono's grid only ends the cell's edit there.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If CurrentCell IsNot Nothing Then
            Dim Fila As New DataGridViewCellCancelEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex)
            OnRowValidating(Fila)
            ' A failed check cancels the focus change, so focus stays in the grid while the new
            ' row lacks required data.
            e.Cancel = Fila.Cancel
        End If
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Try
            ' While loading, every key returns False without reaching the base, and Delete always
            ' returns False here. keyData includes modifiers, so Shift+Tab and Ctrl+Enter never
            ' equal Keys.Tab or Keys.Return and go to the base handler.
            If Not _boolCargando Then
                If keyData <> Keys.Delete Then
                    If _AvanzaConEnter Then
                        If keyData = Keys.Return Or keyData = Keys.Tab Then

                            ' A True result marks the key as handled, so the grid's own Tab or
                            ' Enter move does not also run.
                            Return AvanzarCelda(msg, keyData)
                        Else
                            If keyData = Keys.Tab Then
                                Return True
                            Else
                                Return MyBase.ProcessCmdKey(msg, keyData)
                            End If
                        End If
                    Else
                        If keyData = Keys.Tab Then
                            Return AvanzarCelda(msg, keyData)
                        Else
                            Return MyBase.ProcessCmdKey(msg, keyData)
                        End If
                    End If


                End If
            End If

        Catch ex As Exception
            ' Any exception, including one rethrown from the save path, is swallowed and the key
            ' is reported as unhandled.
            Return False
        End Try
        Return False
    End Function

    Private Function AvanzarCelda(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            If Not CurrentRow Is Nothing Then
                ' A row whose first cell prints as empty (DBNull included) gets the standard key
                ' handling instead of save-and-advance.
                If Rows(CurrentRow.Index).Cells(0).Value.ToString = "" Then
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If


                ' Keys that arrive while the grid neither has focus nor is editing go to the base
                ' handler.
                If Me.Focused OrElse Me.IsCurrentCellInEditMode Then
                Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If

                Dim _celdaAnterior As DataGridViewCell = Me.CurrentCell
                Dim _colIndexAnterior As Integer = _celdaAnterior.ColumnIndex
                Dim _rowIndexAnterior As Integer = _celdaAnterior.RowIndex
                Dim _newCell As DataGridViewCell = Me.CurrentCell
                ' The guard is cleared first, because a key press starts a fresh save attempt.
                boolGuardandoFila = False
                If CType(Me.BindingSource.Current(), DataRowView).Row.RowState = DataRowState.Added Then
                    Me.EndEdit()
                    ' A failed check still advances. The missing cell keeps the ErrorText set by
                    ' GuardarFila, the key counts as handled, and the row stays Added until a
                    ' later save succeeds.
                    If GuardarFila(_rowIndexAnterior) Then
                        Return GuardarFilaNueva(_celdaAnterior, _colIndexAnterior, _rowIndexAnterior)
                    Else
                        Me.AvanzarCelda(_celdaAnterior, _colIndexAnterior, _rowIndexAnterior)
                        Return True
                    End If
                Else
                    Me.AvanzarCelda(_celdaAnterior, _colIndexAnterior, _rowIndexAnterior)
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Checks only when the BindingSource's current row is Added; any other state returns True. It
    ''' stops at the first visible column that forbids nulls and whose value prints as empty, marks
    ''' that cell and returns False. Example: OnRowsAdded puts 0 in numeric columns, so those pass,
    ''' while a text column left at "" fails.
    ''' </summary>
    Public Function GuardarFila(ByVal rowIndex As Integer) As Boolean
        Try
            If CType(Me.BindingSource.Current(), DataRowView).Row.RowState = DataRowState.Added Then
                Me.EndEdit()
                For columna As Integer = 0 To ColumnasBRIVIVIA.Count - 1
                    If Me(columna).ColumnaVisible Then
                        If Not Me(columna).ColumnaPermiteNulos Then
                            If String.IsNullOrEmpty(Me(columna, rowIndex).Value.ToString) Then
                                Me(columna, rowIndex).ErrorText = "Es necesario ingresar la información requerida"
                                Return False
                            End If
                        End If
                    End If
                Next

            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves the current row and then takes one of three paths. It advances from the given cell, or
    ''' returns False when BRIVIVIACeldaConErrorEnAdicionar is set, or puts the given cell back as
    ''' current when CancelarCambiosConfrimadosFilaNueva is set. The guard keeps the move's own row
    ''' validation from saving again.
    ''' </summary>
    Public Function GuardarFilaNueva(ByVal cell As System.Windows.Forms.DataGridViewCell,
                                  ByVal columnIndex As Integer, ByVal rowIndex As Integer) As Boolean
        Try
            boolGuardandoFila = True
            _GuardarFila(CType(Me.BindingSource.Current(), DataRowView).Row, Me.CurrentCell, _ModoDeAccesoADatos)
            If Not CancelarCambiosConfrimadosFilaNueva Then
                If BRIVIVIACeldaConErrorEnAdicionar Then Return False
                AvanzarCelda(cell, columnIndex, rowIndex)
            Else
                Me.Focus()
                Me.CurrentCell = Me(columnIndex, rowIndex)
            End If
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            boolGuardandoFila = False
        End Try
    End Function

    Private Sub AvanzarCelda(ByVal cell As System.Windows.Forms.DataGridViewCell,
                                  ByVal columnIndex As Integer, ByVal rowIndex As Integer)
        Try
            _boolCambiandoPosicionCelda = True
            ' Establece la celda después de que se teclee "Enter". 
            If columnIndex = ColumnasBRIVIVIA.LastIndexVisible Then
                If rowIndex = Me.Rows.Count - 1 Then
                    cell = Me.Rows(0).Cells(0)
                Else
                    cell = Me.Rows(rowIndex + 1).Cells(0)
                End If
            Else
                cell = Me.Rows(rowIndex).Cells(columnIndex + 1)
            End If

            ' The cell following the last visible cell in the row 
            ' should not be the current cell. Instead, the first visible 
            ' cell in the first column in the next row should be current. 

            Dim intproximaColumna As Integer = 0
            ' Exceptions from setting CurrentCell, such as a cancelled validation of the cell
            ' being left, are swallowed, so the move then simply does not happen.
            If cell.Visible Then
                Try
                    Me.CurrentCell = cell
                    ' When CeldaConError is True after the move, the cursor goes back to
                    ' CeldaAnterior and MensajeError is shown on it.
                    If CeldaConError Then
                        Me.CurrentCell = CeldaAnterior
                        Me.CurrentCell.ErrorText = MensajeError
                    End If
                Catch ex As Exception

                Finally

                End Try
            Else

                Dim boolColumnaInicial As Boolean = True

                ' Hidden cells are skipped by scanning columns upward. From the last visible
                ' column, the scan starts at column 0 of the next row (row 0 after the last row);
                ' otherwise it starts at columnIndex + 1 in the same row. Example: with column 2
                ' hidden and columnIndex 1, column 3 becomes current.
                intproximaColumna = columnIndex + 1
                While (True)

                    If columnIndex = ColumnasBRIVIVIA.LastIndexVisible Then
                        If rowIndex = Me.Rows.Count - 1 Then
                            If boolColumnaInicial Then
                                intproximaColumna = 0
                                boolColumnaInicial = False
                            End If
                            cell = Me.Rows(0).Cells(intproximaColumna)
                        Else
                            If boolColumnaInicial Then
                                intproximaColumna = 0
                                boolColumnaInicial = False
                            End If
                            cell = Me.Rows(rowIndex + 1).Cells(intproximaColumna)
                        End If
                    Else
                        cell = Me.Rows(rowIndex).Cells(intproximaColumna)
                    End If
                    If cell.Visible Then
                        Me.CurrentCell = cell
                        Exit While
                    Else
                        intproximaColumna = intproximaColumna + 1
                    End If
                End While
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Cleared in Finally so that a failed move does not leave OnRowValidating holding
            ' boolGuardandoFila on.
            _boolCambiandoPosicionCelda = False
        End Try
    End Sub

    ''' <summary>
    ''' Sets the background of the current cell's own style to ColorGrillaEdicion.
    ''' </summary>
    Private Sub Validar_DobleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.CurrentCell.Style.BackColor = Me._ColorGrillaEdicion
    End Sub


End Class
