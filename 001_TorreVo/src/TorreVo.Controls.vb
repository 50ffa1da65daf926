' What the controls share and no file of the first commit declares: the enums of the namespace
' TorreVo.Controls (with the other spellings callers use as aliases of the value each stands for),
' the interface the grid's host forms implement, and the delegates of the grid's events.
Namespace Controls

    ''' <summary>
    ''' Only five distinct values exist, 0 to 4; every other member is an alias. For example, Entero
    ''' and DateColumn both equal TextBox (0), so such columns compare equal to TextBox. Button and
    ''' Porcentaje have no aliases. ToString on a value with several names may return any one of
    ''' them, so code should compare values, not name text.
    ''' </summary>
    Public Enum TipoCampoDataGridView As Integer
        TextBox = 0
        ComboBox = 1
        CheckBox = 2
        Button = 3
        Porcentaje = 4
        Texto = TextBox
        DataGridViewTextBoxColumn = TextBox
        Text = TextBox
        CCLTextBox = TextBox
        TextoNormal = TextBox
        Estandar = TextBox
        TextBoxPersonalizado = TextBox
        Normal = TextBox
        CCLControlCCLTexto = TextBox
        TextBoxColumn = TextBox
        ColumnaTextoSoloLectura = TextBox
        Cadena = TextBox
        CELDA_TEXTO = TextBox
        TextBoxNumerico = TextBox
        TextBoxPlano = TextBox
        CampoTexto = TextBox
        CCLTexto = TextBox
        CCLTextBoxColumn = TextBox
        TextCell = TextBox
        Sistema = TextBox
        DateColumn = TextBox
        Entero = TextBox
        Combo = ComboBox
        CampoCheckBox = CheckBox
    End Enum

    ''' <summary>
    ''' There are three distinct values: 0 for no order, 1 for ascending and 2 for descending.
    ''' AscendenteDescendente, AscendenteDescendenteSinOrden and TercerOrden equal PorDefecto (0),
    ''' not a third order. hidden and IDENTIFIER are also 0, so a test for PorDefecto matches all of
    ''' them.
    ''' </summary>
    Public Enum TipoOrden As Integer
        PorDefecto = 0
        ORDEN_ASCENDENTE = 1
        ORDEN_DESCENDENTE = 2
        Ascendente = ORDEN_ASCENDENTE
        Ascending = ORDEN_ASCENDENTE
        Asc = ORDEN_ASCENDENTE
        Acendente = ORDEN_ASCENDENTE
        Ascendente2 = ORDEN_ASCENDENTE
        CCLAscendente = ORDEN_ASCENDENTE
        CCLOrdenAscendente = ORDEN_ASCENDENTE
        CCLOrderAAccending = ORDEN_ASCENDENTE
        PrimerOrden = ORDEN_ASCENDENTE
        Descendente = ORDEN_DESCENDENTE
        Descending = ORDEN_DESCENDENTE
        Desc = ORDEN_DESCENDENTE
        CCLDescendente = ORDEN_DESCENDENTE
        CCLOrderDAccending = ORDEN_DESCENDENTE
        CCLInverso = ORDEN_DESCENDENTE
        NONE = PorDefecto
        Ninguno = PorDefecto
        SinOrden = PorDefecto
        Sin_Orden = PorDefecto
        CCLOrdenSinOrden = PorDefecto
        Unspecified = PorDefecto
        NoDefinido = PorDefecto
        Desactivado = PorDefecto
        hidden = PorDefecto
        IDENTIFIER = PorDefecto
        CCLNormal = PorDefecto
        AscendenteDescendente = PorDefecto
        AscendenteDescendenteSinOrden = PorDefecto
        TercerOrden = PorDefecto
    End Enum

    ''' <summary>
    ''' Only Minusculas (1) and Mayusculas (2) differ from Normal. Every alias, including Negrita,
    ''' Arial10 and TAMANO_10, is 0. Picking one of those names changes nothing that code compares
    ''' by value.
    ''' </summary>
    Public Enum TipoDeLetra As Integer
        Normal = 0
        Minusculas = 1
        Mayusculas = 2
        Regular = Normal
        TAMANO_10 = Normal
        CCLNormal = Normal
        LetraIzq = Normal
        Arial10 = Normal
        title1 = Normal
        Tahoma = Normal
        LetraNormal = Normal
        Vertical = Normal
        Ninguna = Normal
        Numero0Decimales = Normal
        Izquierda = Normal
        Negrita = Normal
    End Enum

    ' Three-way flag; in the grid's column chooser Verdadero shows the column and Falso follows its visible flag.
    Public Enum CCLBoolean As Short
        ''' <summary>
        ''' Null is 0, the default of an unassigned field or a new array element. An uninitialised
        ''' CCLBoolean therefore reads as Null, not Falso.
        ''' </summary>
        Null = 0
        Verdadero = 1
        Falso = 2
        CCLFalse = Falso
        No = Falso
        CCLTrue = Verdadero
        NoDefinido = Null
        CCLNulo = Null
        CCLNinguno = Null
        Ninguno = Null
        NA = Null
        Unknow = Null
        NoAplica = Null
        CCLNothing = Null
        Vacio = Null
    End Enum

    ''' <summary>
    ''' Pivot equals ListView (1), so any check for ListView also matches a layout set to Pivot.
    ''' </summary>
    Public Enum CCLLayoutType As Integer
        Grid = 0
        ListView = 1
        Pivot = ListView
    End Enum

    ''' <summary>
    ''' The values are taken from TipoCampoDataGridView, so CType between the two enums keeps the
    ''' meaning: Texto 0, ComboBox 1, CheckBox 2, Porcentaje 4. No member is 3, so converting Button
    ''' gives the unnamed value 3.
    ''' </summary>
    Public Enum BRIVIVIATipoControlEnDatagrid As Integer
        Texto = TipoCampoDataGridView.TextBox
        ComboBox = TipoCampoDataGridView.ComboBox
        CheckBox = TipoCampoDataGridView.CheckBox
        Porcentaje = TipoCampoDataGridView.Porcentaje
    End Enum

    ''' <summary>
    ''' Null is 0, the default value, so a column with no event assigned reads as Null rather than
    ''' Filtro.
    ''' </summary>
    Public Enum BRIVIVIATipoEventoEnColumna As Integer
        Null = 0
        Filtro = 1
    End Enum

End Namespace

''' <summary>
''' Every member is a Sub with no result. An implementing form exposes what it loaded through its
''' own state or the grid, not through return values. LoadDatos receives the Initialize flag from
''' its caller.
''' </summary>
Public Interface CCLIDatagridControl
    Sub LoadColumnas()
    Sub LoadBotonesPersonalizados()
    Sub LoadDetalleColumnasTipoComboBox()
    Sub LoadDatos(ByVal Initialize As Boolean)
End Interface

''' <summary>
''' The delegates below are the signatures of the grid's events. A handler must match its parameter
''' list exactly, including ByRef parameters.
''' </summary>
Public Delegate Sub BRIVIVIAConsultarDatosEventHandler(ByVal dtgControl As CCLDatagridControl)
Public Delegate Sub BRIVIVIAEliminarFilaEventHandler(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell)
''' <summary>
''' The CancelEventArgs argument lets a handler set e.Cancel. The Row argument passes the data row
''' tied to the menu being opened.
''' </summary>
Public Delegate Sub BRIVIVIAAbriendoMenuEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal Row As DataRow)
Public Delegate Sub BRIVIVIAAgregarClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAAbrirFormularioDeAdicionEventHandler()
Public Delegate Sub BRIVIVIAAbrirFormularioDeEdicionEventHandler(ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell)
''' <summary>
''' Row is typed Object here and in the cell-validating and row-modified delegates, so handlers must
''' cast it before using DataRow members.
''' </summary>
Public Delegate Sub BRIVIVIAValidarFilaEventHandler(ByVal Row As Object, ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
Public Delegate Sub BRIVIVIAValidarCeldaEventHandler(ByVal Row As Object, ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
''' <summary>
''' CeldaConError and MensajeError are ByRef, so values a handler assigns reach the raiser's
''' variables. With several handlers attached, each one sees what the previous handler left.
''' </summary>
Public Delegate Sub BRIVIVIACeldaModificadaEventHandler(ByVal Row As DataRow, ByVal sender As Object, ByVal e As DataGridViewCellEventArgs, ByVal RowState As DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String)
''' <summary>
''' TipoAcceso uses the same CCLDatagridControl.TipoDeAccesoADatos enum as the cell-modified event,
''' so a handler can apply the same access rule to both.
''' </summary>
Public Delegate Sub BRIVIVIAGuardarFilaNuevaEventHandler(ByVal Row As DataRow, ByVal Celda As DataGridViewCell, ByVal TipoAcceso As CCLDatagridControl.TipoDeAccesoADatos)
Public Delegate Sub BRIVIVIAFilaModificadaEventHandler(ByVal Row As Object, ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
Public Delegate Sub BRIVIVIAFilaAdicionadaEventHandler(ByVal Row As DataRow, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAMoverPrimerItemEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAMoverItemPrevioEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAMoverItemSiguienteEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAMoverUltimoItemEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAActualizarEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAPaginacionEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIAEditarClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
''' <summary>
''' DatosSeleccionados carries the selected rows as a DataTable alongside the current Row and cell.
''' NombreBoton tells handlers which custom button fired.
''' </summary>
Public Delegate Sub BRIVIVIAClickBotonesEventHandler(ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable)
''' <summary>
''' This is the same as the button-click delegate but with a leading sender, for clicks that come
''' from menu items.
''' </summary>
Public Delegate Sub BRIVIVIAClickBotonesMenuItemsEventHandler(ByVal sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable)
Public Delegate Sub BRIVIVIABuscarClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub BRIVIVIACellValidatingEventHandler(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
''' <summary>
''' The order type is CCLUtilidades.TipoOrdenamiento, not the TipoOrden enum declared above. Values
''' from the two are not interchangeable without conversion.
''' </summary>
Public Delegate Sub BRIVIVIAOrdenamientoColumnaClickEventHandler(ByVal sender As Object, ByVal e As EventArgs, ByVal NombreColumna As String, ByVal TipoOrdenamiento As CCLUtilidades.TipoOrdenamiento)
''' <summary>
''' The parameters match BackgroundWorker.RunWorkerCompleted, so a handler can read e.Result,
''' e.Error and e.Cancelled. The ListView variant has the same shape.
''' </summary>
Public Delegate Sub BRIVIVIABackgroundWorkerRunWorkerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
Public Delegate Sub BRIVIVIABackgroundWorkerRunWorkerCompletedListViewEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
''' <summary>
''' Cargando is passed alongside the usual sender and e, so a handler can tell a change made while
''' loading from one made by the user.
''' </summary>
Public Delegate Sub BRIVIVIACurrentItemChangeEventHandler(ByVal sender As Object, ByVal e As EventArgs, ByVal Cargando As Boolean)
''' <summary>
''' FilaActual hands the handler the DataRow behind the entered cell, so it need not look the row up
''' itself.
''' </summary>
Public Delegate Sub BRIVIVIACellEnterEventHandler(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs, ByVal Cargando As Boolean, ByVal FilaActual As DataRow)
Public Delegate Sub CurrentCellChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub ComboBox_SelectedIndexChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub ComboBox_SelectedItemValueEventHandler(ByVal sender As Object, ByVal e As EventArgs)
''' <summary>
''' The column and cell are passed so a handler can fill or filter the drop-down list for that
''' specific cell before it opens.
''' </summary>
Public Delegate Sub ComboBox_DropDownEventHandler(ByVal sender As Object, ByVal e As EventArgs, ByVal Columna As DataGridViewColumn, ByVal Celda As DataGridViewCell)
