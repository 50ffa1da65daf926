' The grid's column classes: each is the Windows Forms column of its kind with the Columna* settings
' the grid reads, and BRIVIVIADataGridViewColumn, the view of any of them that CCLDataGridView's
' indexer returns (it reads and writes the settings of the column it stands for).
Public Class BRIVIVIADataGridViewTextBoxColumn
    Inherits DataGridViewTextBoxColumn
    ''' <summary>
    ''' These are column settings the grid reads alongside the Windows Forms ones. A column keeps
    ''' the defaults here until the host sets them: not nullable, not read-only, ColumnaVisible
    ''' False, no totals.
    ''' </summary>
    Public Property ColumnaPermiteNulos As Boolean = False
    ''' <summary>
    ''' TextBox here. The combo, check box and percentage classes default to their own kind, while
    ''' the image and link classes also default to TextBox.
    ''' </summary>
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.TextBox
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    ''' <summary>
    ''' The doubled m is part of the name. BRIVIVIADataGridViewColumn reaches this property by that
    ''' exact name at run time.
    ''' </summary>
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    ''' <summary>
    ''' Any object the host attaches. Clone hands the same reference to the copy, so both columns
    ''' share one object.
    ''' </summary>
    Public Property ColumnaTag As Object = Nothing
    ''' <summary>
    ''' The base Clone creates a column of this same class but copies only the Windows Forms
    ''' settings. That is why the cast succeeds, and why each Columna* setting is copied by hand
    ''' after it. A setting added to the class but left out here reverts to its default in every
    ''' clone.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewTextBoxColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewTextBoxColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>
''' Combo column whose cells are BRIVIVIADataGridViewComboBoxCell, so display, editing and parsing
''' go through that cell's item lookups.
''' </summary>
Public Class BRIVIVIADataGridViewComboBoxColumn
    Inherits DataGridViewComboBoxColumn
    Public Sub New()
        ' Set in the constructor, so each cell the column creates starts from the custom cell and
        ' not from the stock combo cell.
        CellTemplate = New BRIVIVIADataGridViewComboBoxCell()
    End Sub
    ''' <summary>
    ''' Same settings and defaults as the text box column, except ColumnaTipoControl.
    ''' </summary>
    Public Property ColumnaPermiteNulos As Boolean = False
    ''' <summary>
    ''' ComboBox is the value EditarRegistroEstilo and EditarCeldaEstilo test before switching a
    ''' cell to the drop-down display style for editing.
    ''' </summary>
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.ComboBox
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    Public Property ColumnaTag As Object = Nothing
    ''' <summary>
    ''' Same hand copy as the text box column. A setting missed here is lost whenever the column is
    ''' cloned.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewComboBoxColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewComboBoxColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>Mono parses the text picked in a combo cell as the column's type (a name as a number fails, and the
''' pick is lost), paints the cell's value itself, and opens the list on its first item; as on Windows, the cell
''' takes the value of the item shown with that text, shows the text of the item with its value, and opens on it.</summary>
Public Class BRIVIVIADataGridViewComboBoxCell
    Inherits DataGridViewComboBoxCell
    ''' <summary>
    ''' Maps a stored value to the text shown. Each item's ValueMember is compared with the value as
    ''' text, so a Long 7 matches an item whose value is the string "7", and that item's
    ''' DisplayMember, say "Norte", is returned. A null value or no match falls back to the base
    ''' formatting. Every item must be a DataRow, or the loop's cast throws.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
        For Each Item As DataRow In Items
            If value IsNot Nothing AndAlso Item(ValueMember).ToString() = value.ToString() Then Return Item(DisplayMember).ToString()
        Next
        Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
    End Function
    Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' After the base call, the grid's editing control is the ComboBox set up for this cell.
        Dim Combo As ComboBox = CType(DataGridView.EditingControl, ComboBox)
        ' Selects the item whose text equals the shown text exactly. FindStringExact gives -1 when
        ' nothing matches, which leaves no item selected instead of the first one.
        Combo.SelectedIndex = Combo.FindStringExact(CStr(initialFormattedValue))
    End Sub
    ''' <summary>
    ''' Reverse of GetFormattedValue. The picked text "Norte" finds its item and returns that item's
    ''' ValueMember object as it is, for example 7, with no conversion through the column's type.
    ''' Text that matches no item goes to the base parse.
    ''' </summary>
    Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As ComponentModel.TypeConverter, valueTypeConverter As ComponentModel.TypeConverter) As Object
        ' The grid's combo items are rows of its DetalleColumnas tables.
        For Each Item As DataRow In Items
            If Item(DisplayMember).ToString() = CStr(formattedValue) Then Return Item(ValueMember)
        Next
        Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
    End Function
End Class

''' <summary>
''' Check box column whose cells read the grid's "True"/"False" text as Boolean values.
''' </summary>
Public Class BRIVIVIADataGridViewCheckBoxColumn
    Inherits DataGridViewCheckBoxColumn
    Public Sub New()
        ' Every new cell comes from the custom cell, so the text-to-Boolean reading applies to the
        ' whole column.
        CellTemplate = New BRIVIVIADataGridViewCheckBoxCell
    End Sub
    ''' <summary>
    ''' Same settings and defaults as the text box column, except ColumnaTipoControl, which is
    ''' CheckBox.
    ''' </summary>
    Public Property ColumnaPermiteNulos As Boolean = False
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.CheckBox
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    Public Property ColumnaTag As Object = Nothing
    ''' <summary>
    ''' Copies the settings by hand, as the other column classes do.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewCheckBoxColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewCheckBoxColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>
''' The grid keeps a check box's value as the text "True" or "False" (its columns take the type the
''' host gives, String for homologated values). Mono's cell draws and toggles only Boolean values, so
''' the cell hands it that text as the Boolean it stands for.
''' </summary>
Public Class BRIVIVIADataGridViewCheckBoxCell
    Inherits DataGridViewCheckBoxCell
    ''' <summary>
    ''' Returns the stored value, turning text that Boolean.TryParse accepts into the Boolean.
    ''' "True" gives True and "false" gives False, since TryParse ignores case. Other text, such as
    ''' "1", and non-string values such as DBNull come back unchanged.
    ''' </summary>
    Protected Overrides Function GetValue(rowIndex As Integer) As Object
        Dim Valor As Object = MyBase.GetValue(rowIndex)
        Dim Marcada As Boolean
        ' Valor is Object and is passed to TryParse with an implicit conversion to String. The
        ' TypeOf test ahead of it ensures that conversion always succeeds.
        If TypeOf Valor Is String AndAlso Boolean.TryParse(Valor, Marcada) Then Return Marcada
        Return Valor
    End Function
End Class

''' <summary>
''' Image column with the same settings. Its ColumnaTipoControl defaults to TextBox, because no
''' image kind is set here.
''' </summary>
Public Class BRIVIVIADataGridViewImageColumn
    Inherits DataGridViewImageColumn
    Public Property ColumnaPermiteNulos As Boolean = False
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.TextBox
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    Public Property ColumnaTag As Object = Nothing
    ''' <summary>
    ''' Copies the Columna* settings onto the base clone, as in the other column classes.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewImageColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewImageColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>
''' Link column with the same settings and the same defaults as the image column.
''' </summary>
Public Class BRIVIVIADataGridViewLinkColumn
    Inherits DataGridViewLinkColumn
    Public Property ColumnaPermiteNulos As Boolean = False
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.TextBox
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    Public Property ColumnaTag As Object = Nothing
    ''' <summary>
    ''' Same hand copy of the settings. Anything left out reverts to its default in the clone.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewLinkColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewLinkColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>
''' Text box column for percentages. ColumnaTipoControl defaults to Porcentaje, and its cells come
''' from DataGridViewPercentageCell.
''' </summary>
Public Class BRIVIVIADataGridViewPercentageColumn
    Inherits DataGridViewTextBoxColumn
    Public Property ColumnaPermiteNulos As Boolean = False
    Public Property ColumnaTipoControl As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.Porcentaje
    Public Property ColumnaSoloLectura As Boolean = False
    Public Property ColumnaVisible As Boolean = False
    Public Property ColumnaTipoDeLettra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Public Property ColumnaValorDeSecuencia As Boolean = False
    Public Property ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    Public Property ColumnaPermiteModificarEnEdicion As Boolean = True
    Public Property ColumnaEditarConDobleClic As Boolean = True
    Public Property ColummnaFechaDelSistema As Boolean = False
    Public Property ColumnaTotalizar As Boolean = False
    Public Property ColumnaTag As Object = Nothing
    Public Sub New()
        ' The base constructor runs first and installs the text box cell template, which the next
        ' line replaces.
        MyBase.New()
        Me.CellTemplate = New DataGridViewPercentageCell()
    End Sub
    ''' <summary>
    ''' Copies the settings onto the base clone, as the other column classes do.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim Columna As BRIVIVIADataGridViewPercentageColumn = CType(MyBase.Clone(), BRIVIVIADataGridViewPercentageColumn)
        Columna.ColumnaPermiteNulos = Me.ColumnaPermiteNulos
        Columna.ColumnaTipoControl = Me.ColumnaTipoControl
        Columna.ColumnaSoloLectura = Me.ColumnaSoloLectura
        Columna.ColumnaVisible = Me.ColumnaVisible
        Columna.ColumnaTipoDeLettra = Me.ColumnaTipoDeLettra
        Columna.ColumnaValorDeSecuencia = Me.ColumnaValorDeSecuencia
        Columna.ColumnaTipoOrden = Me.ColumnaTipoOrden
        Columna.ColumnaPermiteModificarEnEdicion = Me.ColumnaPermiteModificarEnEdicion
        Columna.ColumnaEditarConDobleClic = Me.ColumnaEditarConDobleClic
        Columna.ColummnaFechaDelSistema = Me.ColummnaFechaDelSistema
        Columna.ColumnaTotalizar = Me.ColumnaTotalizar
        Columna.ColumnaTag = Me.ColumnaTag
        Return Columna
    End Function
End Class

''' <summary>
''' A view over any grid column. It holds a reference, not a copy, so every property read or written
''' here reads or changes the wrapped column itself.
''' </summary>
Public Class BRIVIVIADataGridViewColumn
    Private ReadOnly _Columna As DataGridViewColumn
    Public Sub New(ByVal Columna As DataGridViewColumn)
        _Columna = Columna
    End Sub
    ''' <summary>
    ''' The wrapped column, for the members this view does not forward.
    ''' </summary>
    Public ReadOnly Property Columna() As DataGridViewColumn
        Get
            Return _Columna
        End Get
    End Property
    Public Property [Name]() As String
        Get
            Return _Columna.Name
        End Get
        Set(ByVal value As String)
            _Columna.Name = value
        End Set
    End Property
    Public Property [HeaderText]() As String
        Get
            Return _Columna.HeaderText
        End Get
        Set(ByVal value As String)
            _Columna.HeaderText = value
        End Set
    End Property
    Public Property [ValueType]() As Type
        Get
            Return _Columna.ValueType
        End Get
        Set(ByVal value As Type)
            _Columna.ValueType = value
        End Set
    End Property
    ''' <summary>
    ''' Setting a template affects the cells the column creates later, not the cells already in the
    ''' grid.
    ''' </summary>
    Public Property [CellTemplate]() As DataGridViewCell
        Get
            Return _Columna.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            _Columna.CellTemplate = value
        End Set
    End Property
    ''' <summary>
    ''' The Windows Forms Visible, separate from ColumnaVisible below. Setting one does not change
    ''' the other.
    ''' </summary>
    Public Property [Visible]() As Boolean
        Get
            Return _Columna.Visible
        End Get
        Set(ByVal value As Boolean)
            _Columna.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' The column's own ReadOnly. This is not ColumnaSoloLectura, which is what
    ''' EditarRegistroEstilo and EditarCeldaEstilo read when opening cells for editing.
    ''' </summary>
    Public Property [ReadOnly]() As Boolean
        Get
            Return _Columna.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            _Columna.ReadOnly = value
        End Set
    End Property
    ''' <summary>
    ''' The column's position in the grid's collection, or -1 while it belongs to no grid. It is not
    ''' the display order.
    ''' </summary>
    Public ReadOnly Property Index() As Integer
        Get
            Return _Columna.Index
        End Get
    End Property
    ''' <summary>
    ''' The Columna* properties go through CObj, so each member is found by name at run time. They
    ''' work for any column class that declares a property of that name. A plain DataGridViewColumn
    ''' without it fails only when the property is used, with MissingMemberException.
    ''' </summary>
    Public Property ColumnaPermiteNulos() As Boolean
        Get
            Return CObj(_Columna).ColumnaPermiteNulos
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaPermiteNulos = value
        End Set
    End Property
    ''' <summary>
    ''' The late-bound getter yields Object, which is converted to the enum on return.
    ''' </summary>
    Public Property ColumnaTipoControl() As Controls.TipoCampoDataGridView
        Get
            Return CObj(_Columna).ColumnaTipoControl
        End Get
        Set(ByVal value As Controls.TipoCampoDataGridView)
            CObj(_Columna).ColumnaTipoControl = value
        End Set
    End Property
    Public Property ColumnaSoloLectura() As Boolean
        Get
            Return CObj(_Columna).ColumnaSoloLectura
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaSoloLectura = value
        End Set
    End Property
    Public Property ColumnaVisible() As Boolean
        Get
            Return CObj(_Columna).ColumnaVisible
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaVisible = value
        End Set
    End Property
    Public Property ColumnaTipoDeLettra() As Controls.TipoDeLetra
        Get
            Return CObj(_Columna).ColumnaTipoDeLettra
        End Get
        Set(ByVal value As Controls.TipoDeLetra)
            CObj(_Columna).ColumnaTipoDeLettra = value
        End Set
    End Property
    Public Property ColumnaValorDeSecuencia() As Boolean
        Get
            Return CObj(_Columna).ColumnaValorDeSecuencia
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaValorDeSecuencia = value
        End Set
    End Property
    Public Property ColumnaTipoOrden() As Controls.TipoOrden
        Get
            Return CObj(_Columna).ColumnaTipoOrden
        End Get
        Set(ByVal value As Controls.TipoOrden)
            CObj(_Columna).ColumnaTipoOrden = value
        End Set
    End Property
    ''' <summary>
    ''' EditarRegistroEstilo unlocks a row's cell only when this is True and ColumnaSoloLectura is
    ''' False. Otherwise the cell gets the read-only color.
    ''' </summary>
    Public Property ColumnaPermiteModificarEnEdicion() As Boolean
        Get
            Return CObj(_Columna).ColumnaPermiteModificarEnEdicion
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaPermiteModificarEnEdicion = value
        End Set
    End Property
    Public Property ColumnaEditarConDobleClic() As Boolean
        Get
            Return CObj(_Columna).ColumnaEditarConDobleClic
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaEditarConDobleClic = value
        End Set
    End Property
    ''' <summary>
    ''' Looked up by the misspelled name the column classes declare. Correcting the spelling in one
    ''' place but not the other still compiles and fails only at run time.
    ''' </summary>
    Public Property ColummnaFechaDelSistema() As Boolean
        Get
            Return CObj(_Columna).ColummnaFechaDelSistema
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColummnaFechaDelSistema = value
        End Set
    End Property
    Public Property ColumnaTotalizar() As Boolean
        Get
            Return CObj(_Columna).ColumnaTotalizar
        End Get
        Set(ByVal value As Boolean)
            CObj(_Columna).ColumnaTotalizar = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the column's own tag object, not a copy.
    ''' </summary>
    Public Property ColumnaTag() As Object
        Get
            Return CObj(_Columna).ColumnaTag
        End Get
        Set(ByVal value As Object)
            CObj(_Columna).ColumnaTag = value
        End Set
    End Property
    ''' <summary>
    ''' These conversions let a typed column be used wherever a view is expected. Each one builds a
    ''' new view, so two conversions of one column give different view objects over the same column.
    ''' Compare their Columna, not the views.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewTextBoxColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewComboBoxColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewCheckBoxColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewImageColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewLinkColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewPercentageColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
    Public Shared Widening Operator CType(ByVal Columna As BRIVIVIADataGridViewButtonColumn) As BRIVIVIADataGridViewColumn
        Return New BRIVIVIADataGridViewColumn(Columna)
    End Operator
End Class

''' <summary>The columns of a CCLDataGridView, as the grid counts them for saving and for the Enter key.</summary>
Public Class BRIVIVIADataGridViewColumnas
    ''' <summary>
    ''' The grid is held by reference, so the counts follow columns added or removed after
    ''' construction.
    ''' </summary>
    Private ReadOnly _Grid As DataGridView
    Public Sub New(ByVal Grid As DataGridView)
        _Grid = Grid
    End Sub
    Public ReadOnly Property Count() As Integer
        Get
            ' Hidden columns are counted too.
            Return _Grid.Columns.Count
        End Get
    End Property
    ''' <summary>The index of the last visible column in display order, or -1 when none is visible.</summary>
    Public ReadOnly Property LastIndexVisible() As Integer
        Get
            ' Includes only visible columns and excludes none, so the result is the visible column
            ' shown last. For example, with A visible, B hidden and C visible, shown in that
            ' order, the result is C. If C sits at collection index 0 but is shown last, 0 is
            ' returned.
            Dim Columna As DataGridViewColumn = _Grid.Columns.GetLastColumn(DataGridViewElementStates.Visible, DataGridViewElementStates.None)
            If Columna Is Nothing Then Return -1
            Return Columna.Index
        End Get
    End Property
End Class
