' Extends the standard DataGridView button column with a set of column settings: nulls allowed,
' read-only, visibility, font style, sequence value, sort kind, edit permissions, system date,
' totals and a free tag. Each setting is a plain stored value that only other code can act on. The
' widening conversion builds a new button column from a BRIVIVIADataGridViewColumn by copying its
' name, most of these settings, its value type and its cell template.
Partial Public Class BRIVIVIADataGridViewButtonColumn
    Inherits DataGridViewButtonColumn
#Region "Variables"
    Private _ColumnaPermiteNulos As Boolean = False
    ''' <summary>
    ''' The control type defaults to Button to match this column class, but the conversion
    ''' overwrites it with the source column's value.
    ''' </summary>
    Private _ColumnaTipoCampo As Controls.TipoCampoDataGridView = Controls.TipoCampoDataGridView.Button
    Private _ColumnaSoloLectura As Boolean = False
    ''' <summary>
    ''' This flag is separate from the inherited Visible property; setting it does not show or hide
    ''' the column.
    ''' </summary>
    Private _ColumnaVisible As Boolean = False
    Private _TipoDeLetra As Controls.TipoDeLetra = Controls.TipoDeLetra.Normal
    Private _ColumnaValorDeSecuencia As Boolean = False
    Private _ColumnaTipoOrden As Controls.TipoOrden = Controls.TipoOrden.PorDefecto
    ''' <summary>
    ''' Editing permissions start enabled, unlike the other flags, which start off.
    ''' </summary>
    Private _ColumnaPermiteModificarEnEdicion As Boolean = True
    Private _ColumnaEditarConDobleClic As Boolean = True
    Private _ColummnaFechaDelSistema As Boolean = False
    Private _ColumnaTotalizar As Boolean = False
    Private _ColumnaTag As Object = Nothing
#End Region
    ''' <summary>
    ''' The base constructor runs first, so InitializeComponent works on a fully built button
    ''' column.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Because the conversion is Widening, a BRIVIVIADataGridViewColumn can be assigned to a
    ''' variable of this type without an explicit CType, even under Option Strict. If the source is
    ''' Nothing, a NullReferenceException is raised when its Name is read.
    ''' </summary>
    Public Overloads Shared Widening Operator CType(ByVal DataGridViewColumnBRIVIVIA As BRIVIVIADataGridViewColumn) As BRIVIVIADataGridViewButtonColumn
        Dim columna As New BRIVIVIADataGridViewButtonColumn
        ' ColumnaVisible and ColumnaTipoDeLettra are not copied, so they keep their defaults of
        ' False and Normal on the new column.
        columna.Name = DataGridViewColumnBRIVIVIA.Name
        columna.ColumnaTipoControl = DataGridViewColumnBRIVIVIA.ColumnaTipoControl
        columna.ColumnaPermiteNulos = DataGridViewColumnBRIVIVIA.ColumnaPermiteNulos
        columna.ColumnaSoloLectura = DataGridViewColumnBRIVIVIA.ColumnaSoloLectura
        columna.ColumnaValorDeSecuencia = DataGridViewColumnBRIVIVIA.ColumnaValorDeSecuencia
        columna.ColumnaTipoOrden = DataGridViewColumnBRIVIVIA.ColumnaTipoOrden
        columna.ColumnaPermiteModificarEnEdicion = DataGridViewColumnBRIVIVIA.ColumnaPermiteModificarEnEdicion
        columna.ColumnaEditarConDobleClic = DataGridViewColumnBRIVIVIA.ColumnaEditarConDobleClic
        columna.ColummnaFechaDelSistema = DataGridViewColumnBRIVIVIA.ColummnaFechaDelSistema
        columna.ColumnaTotalizar = DataGridViewColumnBRIVIVIA.ColumnaTotalizar
        columna.ColumnaTag = DataGridViewColumnBRIVIVIA.ColumnaTag

        columna.ValueType = DataGridViewColumnBRIVIVIA.ValueType
        ' The button column's CellTemplate setter accepts only a DataGridViewButtonCell, so a
        ' source column with another kind of template makes the conversion throw
        ' InvalidCastException.
        columna.CellTemplate = DataGridViewColumnBRIVIVIA.CellTemplate
        Return columna
    End Operator

#Region "Propiedades"
    Property ColumnaPermiteNulos() As Boolean
        Get
            Return _ColumnaPermiteNulos
        End Get
        Set(ByVal value As Boolean)
            _ColumnaPermiteNulos = value
        End Set
    End Property

    Property ColumnaTipoControl() As Controls.TipoCampoDataGridView
        Get
            Return _ColumnaTipoCampo
        End Get
        Set(ByVal value As Controls.TipoCampoDataGridView)
            _ColumnaTipoCampo = value
        End Set
    End Property

    Property ColumnaSoloLectura() As Boolean
        Get
            Return _ColumnaSoloLectura
        End Get
        Set(ByVal value As Boolean)
            _ColumnaSoloLectura = value
        End Set
    End Property

    Property ColumnaVisible() As Boolean
        Get
            Return _ColumnaVisible
        End Get
        Set(ByVal value As Boolean)
            _ColumnaVisible = value
        End Set
    End Property
    Property ColumnaTipoDeLettra() As Controls.TipoDeLetra
        Get
            Return _TipoDeLetra
        End Get
        Set(ByVal value As Controls.TipoDeLetra)
            _TipoDeLetra = value
        End Set
    End Property
    Property ColumnaValorDeSecuencia() As Boolean
        Get
            Return _ColumnaValorDeSecuencia
        End Get
        Set(ByVal value As Boolean)
            _ColumnaValorDeSecuencia = value
        End Set
    End Property

    Property ColumnaTipoOrden() As Controls.TipoOrden
        Get
            Return _ColumnaTipoOrden
        End Get
        Set(ByVal value As Controls.TipoOrden)
            _ColumnaTipoOrden = value
        End Set
    End Property

    Property ColumnaPermiteModificarEnEdicion() As Boolean
        Get
            Return _ColumnaPermiteModificarEnEdicion
        End Get
        Set(ByVal value As Boolean)
            _ColumnaPermiteModificarEnEdicion = value
        End Set
    End Property
    Property ColumnaEditarConDobleClic() As Boolean
        Get
            Return _ColumnaEditarConDobleClic
        End Get
        Set(ByVal value As Boolean)
            _ColumnaEditarConDobleClic = value
        End Set
    End Property
    Property ColummnaFechaDelSistema() As Boolean
        Get
            Return _ColummnaFechaDelSistema
        End Get
        Set(ByVal value As Boolean)
            _ColummnaFechaDelSistema = value
        End Set
    End Property
    Property ColumnaTotalizar() As Boolean
        Get
            Return _ColumnaTotalizar
        End Get
        Set(ByVal value As Boolean)
            _ColumnaTotalizar = value
        End Set
    End Property
    Property ColumnaTag() As Object
        Get
            Return _ColumnaTag
        End Get
        Set(ByVal value As Object)
            _ColumnaTag = value
        End Set
    End Property

#End Region
End Class
