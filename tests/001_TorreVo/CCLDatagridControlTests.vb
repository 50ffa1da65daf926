Imports System.Threading
Imports System.Windows.Forms
Imports TorreVo

''' <summary>
''' A form that uses the grid as the program's query forms do: it implements CCLIDatagridControl,
''' defines the columns, and answers CCLConsultarDatos by loading the page, size and order the grid
''' asks for from its 120 rows.
''' </summary>
Public Class GrillaPruebaForm
    Inherits Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Row shape for list mode. Its four properties have the same names and types as Tabla's
    ''' columns, so LoadDatos copies a DataRow into it field by field, and the list tests read the
    ''' same column names.
    ''' </summary>
    Public Class Articulo
        Public Property Id As Long
        Public Property Nombre As String
        Public Property Grupo As String
        Public Property Cantidad As Decimal
    End Class

    ''' <summary>
    ''' WithEvents lets the Handles clauses below receive the grid's query, worker-completed, add,
    ''' edit and delete events. Dock Fill makes the grid fill the form.
    ''' </summary>
    Public WithEvents Grilla As New CCLDatagridControl With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Holds all 120 rows. LoadDatos never changes it: it only sorts a copy and cuts a page from
    ''' it. Tests may add columns or values to it before Show.
    ''' </summary>
    Public ReadOnly Tabla As New DataTable
    ''' <summary>
    ''' Set before Show. It makes LoadDatos give the grid a List(Of Articulo) instead of a
    ''' DataTable.
    ''' </summary>
    Public UsarLista As Boolean
    ''' <summary>
    ''' Set before Show. It makes LoadColumnas register nothing, so the grid's column mode or the
    ''' test's own registrations decide the columns.
    ''' </summary>
    Public SinColumnas As Boolean
    ''' <summary>
    ''' Counts completed background loads. Tests read it before an action and wait until it grows,
    ''' which tells them a new page has arrived.
    ''' </summary>
    Public Cargas As Integer
    ''' <summary>
    ''' Records the add, edit and delete notifications in the order they arrive, for example
    ''' "Edicion 3" for the row with Id 3.
    ''' </summary>
    Public ReadOnly Eventos As New List(Of String)

    Public Sub New()
        Me.Size = New Drawing.Size(900, 500)
        Me.Controls.Add(Grilla)
        Tabla.Columns.Add("Id", GetType(Long))
        Tabla.Columns.Add("Nombre", GetType(String))
        Tabla.Columns.Add("Grupo", GetType(String))
        Tabla.Columns.Add("Cantidad", GetType(Decimal))
        ' Row i gets Id i, "Nombre i", group "G" & (i Mod 3) and quantity i * 1.5. So Id 1 is G1
        ' with 1.5 and Id 3 is G0 with 4.5. Among Ids 1 to 50, group G1 holds 1, 4, ..., 49, which
        ' is 17 rows.
        For i As Integer = 1 To 120
            Tabla.Rows.Add(i, "Nombre " & i, "G" & (i Mod 3), i * 1.5D)
        Next
    End Sub

    ''' <summary>
    ''' Preparar in Abrir has already run by now, because it runs before Show. Columns load first,
    ''' so the first page has columns to bind to; the first page then loads with Initialize True.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        LoadColumnas()
        LoadDetalleColumnasTipoComboBox()
        LoadBotonesPersonalizados()
        LoadDatos(True)
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        ' An early return leaves only the columns a test registered in Preparar, or none at all.
        If SinColumnas Then Return
        Grilla.AgregarColumnas("Id", "Código", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.Entero, True, True, False, TorreVo.Controls.TipoOrden.Ascendente, False, True)
        ' VisibleVerColumnas Falso on Nombre is what the Ver > Columnas test toggles; the column
        ' still starts visible.
        Grilla.AgregarColumnas("Nombre", "Nombre", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, True, False, TorreVo.Controls.TipoOrden.Ascendente, True, True, VisibleVerColumnas:=TorreVo.Controls.CCLBoolean.Falso)
        Grilla.AgregarColumnas("Grupo", "Grupo", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, False, True, True, TorreVo.Controls.TipoOrden.NONE, True, True)
        Grilla.AgregarColumnas("Cantidad", "Cantidad", True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.NoDefinido, "", False, False)
    End Sub

    ''' <summary>
    ''' This form adds no custom toolbar buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    ''' <summary>
    ''' No column of this form needs combo-box items.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        ' OnLoad passes True and CCLConsultarDatos passes False. The grid returns the zero-based
        ' index of the page's first row, which LoadDatos uses as the start of the slice.
        Dim Inicio As Long = Grilla.CCLPaginacionRegistroInicial(Initialize)
        Dim Cantidad As Long = Grilla.CCLPaginacionCantidadRegistros
        ' The grid's sort expression, or "Id Asc" when none has been chosen, orders the whole
        ' table before paging, so a page is a slice of the sorted set. With Cantidad Desc, the
        ' first page runs from Id 120 down to Id 71.
        Dim Ordenadas As DataTable = New DataView(Tabla, "", Grilla.CCLOrdenamiento("Id Asc"), DataViewRowState.CurrentRows).ToTable()
        Dim Pagina As DataTable = Ordenadas.Clone()
        ' The slice is [Inicio, Inicio + Cantidad), clipped to the row count. Start 50 with size
        ' 50 gives indexes 50 to 99 (Ids 51 to 100). The last page starts at 70 and gives Ids 71
        ' to 120. A start at or past 120 gives an empty page.
        For i As Long = Inicio To Math.Min(Inicio + Cantidad, Ordenadas.Rows.Count) - 1
            ' ImportRow copies the row into the clone, so Pagina has its own rows with the same
            ' columns.
            Pagina.ImportRow(Ordenadas.Rows(CInt(i)))
        Next
        If UsarLista Then
            Dim Lista As New List(Of Articulo)
            For Each Fila As DataRow In Pagina.Rows
                ' The cells' Object values are converted implicitly to the properties' types.
                ' Tabla's own rows have no DBNull, so each assignment has a value.
                Lista.Add(New Articulo With {.Id = Fila("Id"), .Nombre = Fila("Nombre"), .Grupo = Fila("Grupo"), .Cantidad = Fila("Cantidad")})
            Next
            ' Both branches pass Tabla.Rows.Count, the total of all rows, not the page size. The
            ' grid shows text such as "51 al 100" and finds the last page from this total.
            Grilla.DataSource(Of Articulo)(Lista, Tabla.Rows.Count)
        Else
            Grilla.DataSource(Pagina, Tabla.Rows.Count)
        End If
    End Sub

    ''' <summary>
    ''' The grid raises this when it needs a page again, after a paging button, Actualizar or a
    ''' header sort. The host reloads with Initialize False so the grid's current start is kept.
    ''' </summary>
    Private Sub Grilla_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles Grilla.CCLConsultarDatos
        LoadDatos(False)
    End Sub

    Private Sub Grilla_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Grilla.CCLBackgroundWorkerRunWorkerCompleted
        ' This is the counter that Esperar polls through Abrir and Pulsar.
        Cargas += 1
    End Sub

    Private Sub Grilla_CCLAbrirFormularioDeAdicion() Handles Grilla.CCLAbrirFormularioDeAdicion
        Eventos.Add("Adicion")
    End Sub

    Private Sub Grilla_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles Grilla.CCLAbrirFormularioDeEdicion
        ' The row's Id is recorded so a test can tell which row the grid passed: position 2 on the
        ' first page gives Id 3.
        Eventos.Add("Edicion " & Row("Id").ToString)
    End Sub

    Private Sub Grilla_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles Grilla.CCLEliminarFila
        Eventos.Add("Eliminar " & Row("Id").ToString)
    End Sub
End Class

''' <summary>
''' These tests drive real Windows Forms windows on the test thread. Esperar pumps messages while
''' work finishes, and ConDialogo answers modal boxes. Several tests also read and write a database
''' and its seeded data.
''' </summary>
Public Class CCLDatagridControlTests

    ''' <summary>Pumps the form's messages until Condicion holds (the grid loads in a background worker).</summary>
    Private Shared Sub Esperar(Condicion As Func(Of Boolean), Optional Milisegundos As Integer = 15000)
        ' The default limit is 15 seconds. Past it the test fails with a TimeoutException instead
        ' of hanging.
        Dim Limite As DateTime = DateTime.Now.AddMilliseconds(Milisegundos)
        While Not Condicion()
            If DateTime.Now > Limite Then Throw New TimeoutException("La grilla no terminó a tiempo")
            ' DoEvents runs the pending messages on this thread, including the background worker's
            ' completion, so the condition can become true. The 10 ms sleep keeps the loop from
            ' spinning.
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Preparar runs before Show, so what it sets is in place when OnLoad registers columns and
    ''' loads the first page. Abrir returns only after that first load has completed.
    ''' </summary>
    Private Shared Function Abrir(Optional Preparar As Action(Of GrillaPruebaForm) = Nothing) As GrillaPruebaForm
        Dim f As New GrillaPruebaForm
        If Preparar IsNot Nothing Then Preparar(f)
        f.Show()
        Esperar(Function() f.Cargas >= 1)
        Return f
    End Function

    ''' <summary>Clicks a toolbar button and waits for the page the host loads in answer.</summary>
    Private Shared Sub Pulsar(f As GrillaPruebaForm, Boton As String)
        ' The count is taken before the click, so the wait ends only on a load that this click
        ' caused.
        Dim Cargas As Integer = f.Cargas
        ' The toolbar item is looked up by name, for example btnMoverSiguienteItem.
        f.Grilla.CCLToolBarr.Items(Boton).PerformClick()
        Esperar(Function() f.Cargas > Cargas)
    End Sub

    Private Shared Function Celda(f As GrillaPruebaForm, Fila As Integer, Columna As String) As Object
        ' This reads the bound page, not Tabla. Celda(f, 0, "Id") is 1 on the first page and 51 on
        ' the second.
        Return f.Grilla.CCLDataGridView.Rows(Fila).Cells(Columna).Value
    End Function

    ''' <summary>Runs Accion with a modal dialog up: every tick hands the open forms to Atender until it answers True.</summary>
    Private Shared Sub ConDialogo(Atender As Func(Of Form, Boolean), Accion As Action)
        ' A Windows Forms timer ticks on the UI thread through the message loop. That is why it
        ' still fires while a modal dialog's own loop runs inside Accion.
        Dim Temporizador As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler Temporizador.Tick, Sub()
                                          ' The open forms are copied into a list first, because
                                          ' Atender may close a form while the loop walks them.
                                          ' The first form Atender accepts ends this tick.
                                          For Each Abierto As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              Try
                                                  If Atender(Abierto) Then Return
                                              Catch ex As Exception
                                                  ' The timer stops before the rethrow so a failing
                                                  ' handler does not run again on later ticks. The
                                                  ' original exception is kept as the inner one.
                                                  Temporizador.Stop()
                                                  Throw New InvalidOperationException("El diálogo no se pudo atender", ex)
                                              End Try
                                          Next
                                      End Sub
        ' It starts before Accion, because a modal box opened by Accion blocks the call until a
        ' tick answers it.
        Temporizador.Start()
        Try
            Accion()
        Finally
            ' Stopping in Finally keeps the timer from outliving Accion, even when Accion throws.
            Temporizador.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first search. Each child is checked before its own children, and the first control of
    ''' type T with the exact Text, if given, is returned. Nothing means no such control.
    ''' </summary>
    Private Shared Function Buscar(Of T As Control)(Padre As Control, Optional Texto As String = Nothing) As T
        For Each Hijo As Control In Padre.Controls
            If TypeOf Hijo Is T AndAlso (Texto Is Nothing OrElse Hijo.Text = Texto) Then Return CType(Hijo, T)
            Dim Encontrado As T = Buscar(Of T)(Hijo, Texto)
            If Encontrado IsNot Nothing Then Return Encontrado
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks a column header of the grid, which opens its sort and filter dialog.</summary>
    Private Shared Sub ClicEnEncabezado(f As GrillaPruebaForm, Columna As String)
        Dim Grilla As DataGridView = f.Grilla.CCLDataGridView
        ' RowIndex -1 marks the header row; the click is a left click at (5,5) inside the header.
        Dim Args As New DataGridViewCellMouseEventArgs(Grilla.Columns(Columna).Index, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        ' The protected OnColumnHeaderMouseClick is invoked by reflection, so the grid's header
        ' handling runs as for a real click.
        GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grilla, New Object() {Args})
    End Sub

    <Fact>
    Public Sub CargaDesdeDataTableYPaginaConLosBotones()
        Using f As GrillaPruebaForm = Abrir()
            Assert.Equal(50, f.Grilla.CCLDataGridView.Rows.Count)
            Assert.Equal(1L, Celda(f, 0, "Id"))
            Assert.Equal("Código", f.Grilla.CCLDataGridView.Columns("Id").HeaderText)

            Pulsar(f, "btnMoverSiguienteItem")
            ' The start is zero-based: 50 is the 51st row, which the toolbar shows as "51 al 100".
            Assert.Equal(50L, f.Grilla.CCLPaginacionRegistroInicial)
            Assert.Equal(51L, Celda(f, 0, "Id"))
            Assert.Equal("51 al 100", f.Grilla.CCLToolBarr.Items("txtPaginacion").Text)

            Pulsar(f, "btnMoverUltimoItem")
            ' With 120 rows and pages of 50, Last starts at 70, not 100, so the last page is full:
            ' Ids 71 to 120.
            Assert.Equal(71L, Celda(f, 0, "Id"))
            Assert.Equal(120L, Celda(f, f.Grilla.CCLDataGridView.Rows.Count - 1, "Id"))

            Pulsar(f, "btnMoverItemPrevio")
            ' Previous from start 70 goes back one page size to 20, giving Ids 21 to 70. It does
            ' not go back to a page boundary.
            Assert.Equal(21L, Celda(f, 0, "Id"))
            Pulsar(f, "btnMoverPrimerItem")
            Assert.Equal(1L, Celda(f, 0, "Id"))

            f.Grilla.PaginacionPorDefecto(CCLDatagridControl.TipoPaginacion.Todos)
            Pulsar(f, "btnActualizar")
            Assert.Equal(120, f.Grilla.CCLDataGridView.Rows.Count)
        End Using
    End Sub

    ''' <summary>Columns as 008's forms register them: arguments skipped, hidden with a manual width of 0, and
    ''' Totalizar while no totals are chosen (which must not take the last row away).</summary>
    <Fact>
    Public Sub ColumnasConArgumentosOmitidosAnchoCeroYTotalizar()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                ' These registrations run in Preparar, before
                                                ' LoadColumnas adds its own.
                                                x.Grilla.AgregarColumnas("Grupo", "Grupo", True, GetType(String))
                                                x.Grilla.AgregarColumnas("Nombre", "Nombre", True, GetType(String), , , False, , , , False, 0)
                                                x.Grilla.AgregarColumnas("Cantidad", "Cantidad", True, GetType(Decimal), Totalizar:=True)
                                            End Sub)
            Assert.Equal(50, f.Grilla.CCLDataGridView.Rows.Count)
            Assert.Equal(50L, Celda(f, 49, "Id"))
            ' Row 0 is Id 1, and "G" & (1 Mod 3) is G1.
            Assert.Equal("G1", Celda(f, 0, "Grupo"))
            Assert.False(f.Grilla.CCLDataGridView.Columns("Nombre").Visible)
        End Using
    End Sub

    ''' <summary>003's indicator detail: no column registered and the designer's Cruzadas, so the columns come from the data.</summary>
    <Fact>
    Public Sub SinColumnasRegistradasLasTomaDeLosDatos()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                ' SinColumnas leaves only the Cruzadas mode to
                                                ' decide the columns, which then come from the bound
                                                ' page.
                                                x.SinColumnas = True
                                                x.Grilla.CCLTipoAdicionColumnas = CCLDatagridControl.TipoAdicionColumnas.Cruzadas
                                            End Sub)
            Assert.Equal(50, f.Grilla.CCLDataGridView.Rows.Count)
            Assert.Equal("Nombre 2", Celda(f, 1, "Nombre"))
        End Using
    End Sub

    ''' <summary>In automatic mode a column whose name has a space keeps its values, and its empty cells take the text default.</summary>
    <Fact>
    Public Sub ColumnaConEspacioEnModoAutomaticoConservaSusValores()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                x.SinColumnas = True
                                                x.Grilla.CCLTipoAdicionColumnas = CCLDatagridControl.TipoAdicionColumnas.Automatico
                                                ' The new column is Tabla's fifth, index 4. Only row
                                                ' 0 gets a value, so row 1 holds DBNull.
                                                x.Tabla.Columns.Add("Mi Nota", GetType(String))
                                                x.Tabla.Rows(0)("Mi Nota") = "a"
                                            End Sub)
            Dim Datos As DataTable = f.Grilla.CCLDatos.Datos
            ' The grid's copy shows row 1's DBNull as the text default, which the test expects to
            ' be an empty string.
            Assert.Equal({"a", ""}, {Datos.Rows(0)(4), Datos.Rows(1)(4)})
        End Using
    End Sub

    ''' <summary>A data error raised while the grid has no current cell shows its message.</summary>
    <Fact>
    Public Sub UnErrorDeDatosSinCeldaActualSeMuestra()
        Using f As GrillaPruebaForm = Abrir()
            Dim Grilla As DataGridView = f.Grilla.CCLDataGridView
            ' Clearing CurrentCell puts the grid in the no-current-cell state before the error is
            ' raised.
            Grilla.CurrentCell = Nothing
            Dim Avisos As Integer
            ConDialogo(Function(d)
                           If d.GetType().Name <> "MessageBoxForm" Then Return False
                           Avisos += 1
                           d.DialogResult = DialogResult.OK
                           Return True
                       End Function, Sub() GetType(DataGridView).GetMethod("OnDataError", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grilla, New Object() {False, New DataGridViewDataErrorEventArgs(New FormatException("x"), Grilla.Columns("Cantidad").Index, 0, DataGridViewDataErrorContexts.Formatting)}))
            Assert.Equal(1, Avisos)
        End Using
    End Sub

    <Fact>
    Public Sub CargaDesdeUnaListaDeObjetos()
        Using f As GrillaPruebaForm = Abrir(Sub(x) x.UsarLista = True)
            Assert.Equal(50, f.Grilla.CCLDataGridView.Rows.Count)
            Assert.Equal("Nombre 2", Celda(f, 1, "Nombre"))
            ' Row 2 is Id 3, so its quantity is 3 * 1.5 = 4.5.
            Assert.Equal(4.5D, Celda(f, 2, "Cantidad"))
            ' Even in list mode the grid fills CCLDatos.Datos, with the page's 50 rows.
            Assert.Equal(50, f.Grilla.CCLDatos.Datos.Rows.Count)
        End Using
    End Sub

    ''' <summary>A list whose item leaves the property of a homologated check box column empty (as 006's
    ''' process order types with no POT_SPLIT) loads, and that box is unchecked.</summary>
    <Fact>
    Public Sub CargaDeUnaListaConLaCasillaHomologadaVacia()
        Using Grilla As New CCLDatagridControl
            Grilla.AgregarColumnas("Id", "Id", True, GetType(Long))
            ' Grupo is a homologated check box whose true value is "G1" and false value "G0".
            Grilla.AgregarColumnas("Grupo", "Grupo", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Checkbox, CheckBoxConValoresHomologados:=True, CheckBoxValorHomologadoVerdadero:="G1", CheckBoxValorHomologadoFalso:="G0")
            Dim Tabla As DataTable = Grilla.ToDataTable(New List(Of GrillaPruebaForm.Articulo) From {New GrillaPruebaForm.Articulo With {.Id = 1}, New GrillaPruebaForm.Articulo With {.Id = 2, .Grupo = "G1"}})
            ' The first item's Grupo is Nothing and maps to False; "G1" maps to True. The grid
            ' here is never shown.
            Assert.Equal({"False", "True"}, {Tabla.Rows(0)("Grupo").ToString, Tabla.Rows(1)("Grupo").ToString})
        End Using
    End Sub

    ''' <summary>ToDataTable on a grid with no registered columns takes the values of the list's properties.</summary>
    <Fact>
    Public Sub ToDataTableSinColumnasRegistradasTomaLosValoresDeLaLista()
        Using Grilla As New CCLDatagridControl
            Dim Tabla As DataTable = Grilla.ToDataTable(New List(Of GrillaPruebaForm.Articulo) From {New GrillaPruebaForm.Articulo With {.Id = 7, .Nombre = "Siete"}})
            ' The value keeps the property's Long type, so 7L is compared, not Integer 7.
            Assert.Equal(7L, Tabla.Rows(0)("Id"))
            Assert.Equal("Siete", Tabla.Rows(0)("Nombre"))
        End Using
    End Sub

    <Fact>
    Public Sub OrdenaDesdeElEncabezadoDeLaColumna()
        Using f As GrillaPruebaForm = Abrir()
            ' The count is taken before the header click, so the wait below ends only on the
            ' reload that the sort causes.
            Dim Cargas As Integer = f.Cargas
            ConDialogo(Function(d)
                           ' Only the column filter dialog is handled, by clicking its "Ordenar de
                           ' Z a A" button; other forms are skipped.
                           Dim Boton As Button = If(TypeOf d Is BRIVIVIADatagridControlFiltrosEnColumnasDialog, Buscar(Of Button)(d, "Ordenar de Z a A"), Nothing)
                           If Boton Is Nothing Then Return False
                           Boton.PerformClick()
                           Return True
                       End Function, Sub() ClicEnEncabezado(f, "Cantidad"))
            Esperar(Function() f.Cargas > Cargas)

            ' CCLOrdenamiento returns the chosen sort, and its argument only when nothing is
            ' chosen.
            Assert.Equal("Cantidad Desc", f.Grilla.CCLOrdenamiento("Id Asc"))
            Assert.Equal(120L, Celda(f, 0, "Id"))
            ' The whole table is sorted by Cantidad descending, so the first page runs from Id 120
            ' (180) down to Id 71 (106.5).
            Assert.Equal(71L, Celda(f, 49, "Id"))
        End Using
    End Sub

    <Fact>
    Public Sub FiltraPorLosValoresMarcadosYBorraElFiltro()
        Using f As GrillaPruebaForm = Abrir()
            ConDialogo(Function(d)
                           Dim Valores As CheckedListBox = If(TypeOf d Is BRIVIVIADatagridControlFiltrosEnColumnasDialog, Buscar(Of CheckedListBox)(d), Nothing)
                           If Valores Is Nothing Then Return False
                           For i As Integer = 0 To Valores.Items.Count - 1
                               ' Only "G1" stays checked, so the filter keeps one value.
                               Valores.SetItemChecked(i, Valores.Items(i).ToString = "G1")
                           Next
                           Buscar(Of Button)(d, "Aceptar").PerformClick()
                           Return True
                       End Function, Sub() ClicEnEncabezado(f, "Grupo"))

            ' The filter works on the loaded page. Of Ids 1 to 50, the G1 ones are 1, 4, ..., 49:
            ' 17 rows.
            Assert.Equal(17, f.Grilla.BindingSource.Count)
            Assert.All(f.Grilla.BindingSource.List.Cast(Of DataRowView), Sub(v) Assert.Equal("G1", v("Grupo")))
            Assert.Equal("([Grupo] = 'G1')", f.Grilla.Filtro)
            ' The column's Tag now marks it as filtered.
            Assert.Equal(TorreVo.Controls.BRIVIVIATipoEventoEnColumna.Filtro, f.Grilla.CCLDataGridView.Columns("Grupo").Tag)

            f.Grilla.BorrarFiltros()
            ' Clearing the filters gives back the 50 page rows and empties the grid's filter list.
            Assert.Equal(50, f.Grilla.BindingSource.Count)
            Assert.Equal(0, f.Grilla.CCLDatos.filtro.Count)

            ' Ver > Agrupamiento after the filter is cleared groups every row again.
            Dim Agrupamiento = CType(CType(f.Grilla.CCLToolBarr.Items("btnVer"), ToolStripDropDownButton).DropDownItems("btnAgrupamiento"), ToolStripMenuItem)
            ' Ver is clicked first, so its drop-down is opened before the grouping item is used.
            f.Grilla.CCLToolBarr.Items("btnVer").PerformClick()
            Agrupamiento.DropDownItems("Grupo").PerformClick()
            ' Only the 50 items with a Tag are counted, one per page row.
            Assert.Equal(50, Buscar(Of ListView)(f.Grilla).Items.Cast(Of ListViewItem).Count(Function(i) i.Tag IsNot Nothing))
        End Using
    End Sub

    ''' <summary>A line deleted in the grid (not yet saved) is left out of the list view built again when
    ''' the filters are cleared.</summary>
    <Fact>
    Public Sub TrasEliminarUnaFilaLaListaSeVuelveAArmar()
        Using f As GrillaPruebaForm = Abrir()
            ' Position 2 is Id 3. The deletion is not saved, yet the list built again must skip
            ' it: 49 of the 50 rows remain.
            f.Grilla.BindingSource.Position = 2
            f.Grilla.EliminarRegistroActual()
            f.Grilla.BorrarFiltros()
            Dim Filas As List(Of ListViewItem) = Buscar(Of ListView)(f.Grilla).Items.Cast(Of ListViewItem).Where(Function(i) i.Tag IsNot Nothing).ToList()
            Assert.Equal(49, Filas.Count)
            Assert.DoesNotContain(Filas, Function(i) i.Text = "3")
        End Using
    End Sub

    <Fact>
    Public Sub AgrupaPorColumnaConTotalesPorGrupo()
        ' The layout asks for a list view grouped by Grupo, with totals of Cantidad.
        Using f As GrillaPruebaForm = Abrir(Sub(x) x.Grilla.CCLLayoutType = New DatagridControlCCLLayoutType(TorreVo.Controls.CCLLayoutType.ListView, "Grupo", {"Cantidad"}))
            Assert.True(f.Grilla.DatosAgrupados())
            Dim Lista As ListView = Buscar(Of ListView)(f.Grilla)
            Assert.Equal({"Grupo: G0", "Grupo: G1", "Grupo: G2"}, Lista.Groups.Cast(Of ListViewGroup).Select(Function(g) g.Header).OrderBy(Function(h) h).ToArray())

            ' The first page holds ids 1 to 50: group G1 has 1, 4, ..., 49.
            Dim Grupo As ListViewGroup = Lista.Groups.Cast(Of ListViewGroup).Single(Function(g) g.Header = "Grupo: G1")
            ' Only items now in Lista are kept.
            Dim Filas As List(Of ListViewItem) = Grupo.Items.Cast(Of ListViewItem).Where(Function(i) i.ListView Is Lista).ToList()
            Dim Total As ListViewItem = Filas.Single(Function(i) i.Text = "Total: Grupo: G1")
            ' The sum over k = 0 to 16 of (1 + 3k) * 1.5: Ids 1 to 49 by 3 add up to 425, and 425
            ' * 1.5 = 637.5.
            Dim Esperado As Decimal = Enumerable.Range(0, 17).Sum(Function(k) (1 + 3 * k) * 1.5D)
            Assert.Equal(Esperado, CDec(Total.SubItems(Lista.Columns("Cantidad").Index).Text))
            Assert.Contains(Filas, Function(i) i.Text = "Total: 17")
            ' The group holds 17 data rows, the value total and the "Total: 17" count line: 19
            ' items.
            Assert.Equal(19, Filas.Count)
        End Using
    End Sub

    ''' <summary>Totals over Cantidad confirmed twice (as the totals dialog does), with one empty cell: the totals row sums the others.</summary>
    <Fact>
    Public Sub TotalizarDeNuevoConUnaCeldaVaciaSumaLasDemas()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                x.SinColumnas = True
                                                x.Grilla.AgregarColumnas("Cantidad", "Cantidad", True, GetType(Decimal))
                                            End Sub)
            Dim Datos As DataTable = f.Grilla.CCLDatos.Datos
            ' Row 0 (Id 1) becomes DBNull, so the sum must skip it.
            Datos.Rows(0)("Cantidad") = DBNull.Value
            ' Cantidad is put straight into the grid's totals table, as the totals dialog would
            ' do.
            f.Grilla.CCLDatos.columnastotales.AddcolumnastotalesRow("Cantidad", "Cantidad", 1)
            Dim InitTotales As Reflection.MethodInfo = GetType(CCLDatagridControl).GetMethod("InitTotales", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' InitTotales is not public, so it is invoked by reflection. It is called twice, so
            ' the last row shows whether the first totals row was summed again.
            InitTotales.Invoke(f.Grilla, New Object() {True})
            InitTotales.Invoke(f.Grilla, New Object() {True})
            ' Ids 2 to 50 are 49 values adding up to 1274, and 1274 * 1.5 = 1911.
            Assert.Equal(Enumerable.Range(2, 49).Sum(Function(k) k * 1.5D), Datos.Rows(Datos.Rows.Count - 1)("Cantidad"))
        End Using
    End Sub

    ''' <summary>Clicks Exportar and answers its save dialog with the file and the type (0 xlsx, 2 csv).</summary>
    Private Shared Sub Exportar(f As GrillaPruebaForm, Archivo As String, Tipo As Integer)
        ' Guardado makes the save dialog be filled in only once, so a dialog with the same title
        ' on a later tick is left alone.
        Dim Guardado As Boolean
        ConDialogo(Function(d)
                       ' Replacing a file that exists is accepted.
                       If d.GetType().Name = "MessageBoxForm" AndAlso Not CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)).Contains("generado") Then d.DialogResult = DialogResult.OK : Return True
                       If Not Guardado AndAlso (d.Text = "Save As" OrElse d.Text = "Guardar como") Then
                           ' The exact type check keeps only plain ComboBox instances, not
                           ' subclasses.
                           Dim Combos As List(Of ComboBox) = d.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).ToList()
                           ' The file types' box (the file name's box lists the names chosen before).
                           Dim Tipos As ComboBox = Combos.Single(Function(c) c.Items.Count = 3 AndAlso c.Items(2).ToString().Contains("*.csv"))
                           Tipos.SelectedIndex = Tipo
                           ' The box that is not the types' box is the file name's box, and it
                           ' gets the full path.
                           Combos.Single(Function(c) c IsNot Tipos).Text = Archivo
                           ' Clicked after this tick, so that the tick can answer a box the click opens.
                           d.BeginInvoke(New MethodInvoker(AddressOf d.Controls.OfType(Of Button).Single(Function(b) b.Text = "Save" OrElse b.Text = "Guardar").PerformClick))
                           Guardado = True
                           Return True
                       End If
                       ' The export's notice comes from its worker thread: it is closed on that thread.
                       If d.GetType().Name = "MessageBoxForm" Then d.BeginInvoke(New MethodInvoker(AddressOf d.Close)) : Return True
                       Return False
                   End Function, Sub()
                                     ' The click runs inside ConDialogo, so the save dialog and
                                     ' the notices are answered while the export runs.
                                     f.Grilla.CCLToolBarr.Items("btnExportar").PerformClick()
                                     ' The wait ends once the file exists and the export dialog
                                     ' has closed, so the caller can read the file.
                                     Esperar(Function() File.Exists(Archivo) AndAlso Not Application.OpenForms.OfType(Of BRIVIVIADatagridControlExportarDatosDialog).Any())
                                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportaLasFilasACsv()
        ' A GUID in the name keeps runs from colliding in the temp folder.
        Dim Archivo As String = Path.Combine(Path.GetTempPath(), "grilla_" & Guid.NewGuid().ToString("N") & ".csv")
        Using f As GrillaPruebaForm = Abrir()
            Exportar(f, Archivo, 2)
        End Using
        Dim Lineas As String() = File.ReadAllLines(Archivo)
        File.Delete(Archivo)
        ' One header line plus the page's 50 rows: only the loaded page is exported.
        Assert.Equal(51, Lineas.Length)
        Assert.Equal("Id|Nombre|Grupo|Cantidad", Lineas(0))
        ' Fields are joined by "|". The test expects 1.5 written with a comma as "1,5".
        Assert.Equal("1|Nombre 1|G1|1,5", Lineas(1))
    End Sub

    ''' <summary>Exporting to CSV over a larger file, which the user agrees to replace, leaves only the new lines.</summary>
    <Fact>
    Public Sub ExportaACsvSobreUnArchivoMasLargo()
        Dim Archivo As String = Path.Combine(Path.GetTempPath(), "grilla_" & Guid.NewGuid().ToString("N") & ".csv")
        ' The 200 old lines are more than the 51 new ones, so any leftover tail would change the
        ' line count.
        File.WriteAllLines(Archivo, Enumerable.Repeat("linea anterior", 200))
        Using f As GrillaPruebaForm = Abrir()
            Exportar(f, Archivo, 2)
        End Using
        Dim Lineas As String() = File.ReadAllLines(Archivo)
        File.Delete(Archivo)
        Assert.Equal(51, Lineas.Length)
        Assert.Equal("50|Nombre 50|G2|75,0", Lineas(50))
    End Sub

    <Fact>
    Public Sub ExportaLasFilasAExcel()
        Dim Archivo As String = Path.Combine(Path.GetTempPath(), "grilla_" & Guid.NewGuid().ToString("N") & ".xlsx")
        ' CCLVisualizarArchivoDeExcel False keeps the grid from opening the file once it is
        ' written.
        Using f As GrillaPruebaForm = Abrir(Sub(x) x.Grilla.CCLVisualizarArchivoDeExcel = False)
            Exportar(f, Archivo, 0)
        End Using
        Dim Excel As Object = CreateObject("Excel.Application")
        ' The workbook is read back through COM automation.
        Dim Hoja As Object = Excel.Workbooks.Open(Archivo).Worksheets(1)
        ' The first row holds header texts, so Id appears as "Código". Row 51 is Id 50.
        Assert.Equal("Código", Hoja.Cells(1, 1).Value)
        Assert.Equal("Nombre 50", Hoja.Cells(51, 2).Value)
        Assert.Equal(75.0, CDbl(Hoja.Cells(51, 4).Value))
        ' Quit closes the automation instance so the file can be deleted.
        Excel.Quit()
        File.Delete(Archivo)
    End Sub

    <Fact>
    Public Sub EligeLasColumnasVisiblesDesdeElMenuVer()
        Using f As GrillaPruebaForm = Abrir()
            Dim Columnas As ToolStripMenuItem = CType(CType(f.Grilla.CCLToolBarr.Items("btnVer"), ToolStripDropDownButton).DropDownItems("btnColumnas"), ToolStripMenuItem)
            ' Falso in the column chooser follows the column's visible flag.
            Assert.True(f.Grilla.CCLDataGridView.Columns("Nombre").Visible)
            ' Clicking the Nombre item hides that column and clears the check on
            ' Seleccionar_Todas.
            Columnas.DropDownItems("Nombre").PerformClick()
            Assert.False(f.Grilla.CCLDataGridView.Columns("Nombre").Visible)
            Assert.False(CType(Columnas.DropDownItems("Seleccionar_Todas"), ToolStripMenuItem).Checked)
            Columnas.DropDownItems("Seleccionar_Todas").PerformClick()
            ' Seleccionar_Todas makes every column visible again.
            Assert.True(f.Grilla.CCLDataGridView.Columns.Cast(Of DataGridViewColumn).All(Function(c) c.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub GraficaLaSumaDeLosValoresPorLeyenda()
        Dim Puntos As New Dictionary(Of String, Double)
        Using f As GrillaPruebaForm = Abrir()
            ' The first and a later value of G2 are empty: they count as nothing in its sum.
            f.Grilla.CCLDatos.Datos.Rows(1)("Cantidad") = DBNull.Value
            ' Rows 1 and 4 are Ids 2 and 5, both in G2.
            f.Grilla.CCLDatos.Datos.Rows(4)("Cantidad") = DBNull.Value
            ConDialogo(Function(d)
                           If d.GetType().Name <> "BRIVIVIADatagridControlGraficarDialog" Then Return False
                           Dim Barra As ToolStrip = d.Controls.OfType(Of ToolStrip).First()
                           ' The chart type, the legend and the values are picked in the dialog's
                           ' toolbar before Graficar is clicked.
                           CType(Barra.Items("cmbTipoGrafico"), ToolStripComboBox).SelectedItem = "BARRAS"
                           CType(Barra.Items("cmbLeyenda"), ToolStripComboBox).SelectedItem = "Grupo"
                           CType(Barra.Items("cmbValores"), ToolStripComboBox).SelectedItem = "Cantidad"
                           ' Closes the error box that Graficar may show: the chart is then not drawn, and no point is read.
                           Dim Cierre As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                           AddHandler Cierre.Tick, Sub() Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")?.Close()
                           Barra.Items("btnGraficar").PerformClick()
                           Cierre.Dispose()
                           Dim Grafico As Object = d.Controls.Find("GraficoBarras", True)(0)
                           If Not Grafico.Visible Then d.Close() : Return True
                           For Each Punto As Object In Grafico.Series("serie").Points
                               ' Each point's axis label is a group name and its Y value that
                               ' group's sum.
                               Puntos(Punto.AxisLabel) = Punto.YValues(0)
                           Next
                           d.Close()
                           Return True
                       End Function, Sub() f.Grilla.CCLToolBarr.Items("btnGrafico").PerformClick())
        End Using
        Assert.Equal(3, Puntos.Count)
        ' G1 keeps all 17 values, Ids 1 to 49 by 3: 637.5.
        Assert.Equal(Enumerable.Range(0, 17).Sum(Function(k) (1 + 3 * k) * 1.5), Puntos("G1"))
        ' G2 loses Ids 2 and 5, which leaves k = 2 to 16 of 2 + 3k: Ids 8 to 50, 15 values adding
        ' up to 435, and 435 * 1.5 = 652.5.
        Assert.Equal(Enumerable.Range(2, 15).Sum(Function(k) (2 + 3 * k) * 1.5), Puntos("G2"))
    End Sub

    ''' <summary>Dragging the bar chart, and then the pie chart, 5 pixels right and up turns each 5 degrees and tilts it 5 degrees.</summary>
    <Fact>
    Public Sub ArrastrarLosGraficosALaDerechaYArribaLosGira()
        Dim Giros As New List(Of Drawing.Point)
        Using f As GrillaPruebaForm = Abrir()
            ConDialogo(Function(d)
                           If d.GetType().Name <> "BRIVIVIADatagridControlGraficarDialog" Then Return False
                           For Each Nombre In {"GraficoBarras", "GraficoTorta"}
                               Dim Grafico As Object = d.Controls.Find(Nombre, True)(0)
                               ' Raton invokes the dialog's private handler named after the chart
                               ' and suffix, for example GraficoBarras_MouseDown, with a
                               ' left-button event at X, Y.
                               Dim Raton = Sub(Manejador As String, X As Integer, Y As Integer) d.GetType().GetMethod(Nombre & Manejador, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, New Object() {Grafico, New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
                               Dim Antes As New Drawing.Point(Grafico.ChartAreas(0).Area3DStyle.Rotation, Grafico.ChartAreas(0).Area3DStyle.Inclination)
                               Raton("_MouseDown", 100, 50)
                               ' Down at (100,50) and a move to (105,45) is 5 pixels right and 5
                               ' up.
                               Raton("_MouseMove", 105, 45)
                               ' The change is stored as before minus after, so a drop of 5 in
                               ' both rotation and inclination records (5,5).
                               Giros.Add(New Drawing.Point(Antes.X - Grafico.ChartAreas(0).Area3DStyle.Rotation, Antes.Y - Grafico.ChartAreas(0).Area3DStyle.Inclination))
                           Next
                           d.Close()
                           Return True
                       End Function, Sub() f.Grilla.CCLToolBarr.Items("btnGrafico").PerformClick())
        End Using
        Assert.Equal({New Drawing.Point(5, 5), New Drawing.Point(5, 5)}, Giros)
    End Sub

    <Fact>
    Public Sub AgregarEditarYEliminarAvisanAlFormulario()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                x.Grilla.CCLTipoDeAdicion = CCLDatagridControl.TipoAdicion.FormularioExterno
                                                ' With an external add form and form editing, the
                                                ' buttons raise events to the host instead of
                                                ' editing in the grid.
                                                x.Grilla.CCLTipoDeEdicion = CCLDatagridControl.TipoEdicion.Formulario
                                            End Sub)
            f.Grilla.BindingSource.Position = 2
            ' Both the position and the current cell point at row 2, so Id 3 is the row passed to
            ' edit and delete.
            f.Grilla.CCLDataGridView.CurrentCell = f.Grilla.CCLDataGridView.Rows(2).Cells("Nombre")
            f.Grilla.CCLBotonAgregar.PerformClick()
            f.Grilla.CCLBotonEditar.PerformClick()
            f.Grilla.CCLBotonEliminar.PerformClick()
            Assert.Equal({"Adicion", "Edicion 3", "Eliminar 3"}, f.Eventos.ToArray())

            f.Eventos.Clear()
            ' With NoEditable, Editar raises no event.
            f.Grilla.CCLTipoDeEdicion = CCLDatagridControl.TipoEdicion.NoEditable
            f.Grilla.CCLBotonEditar.PerformClick()
            Assert.Empty(f.Eventos)
        End Using
    End Sub

    ''' <summary>Agregar in the grid gives the new row the defaults of its columns (the key, which allows no
    ''' null, gets 0), so the row is added.</summary>
    <Fact>
    Public Sub AgregarEnLaGrillaDaValoresALaFilaNueva()
        Using f As GrillaPruebaForm = Abrir(Sub(x) x.Grilla.CCLTipoDeAdicion = CCLDatagridControl.TipoAdicion.EnGrilla)
            Dim Avisos As New List(Of String)
            ConDialogo(Function(d)
                           If d.GetType().Name <> "MessageBoxForm" Then Return False
                           Avisos.Add(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d))
                           d.Close()
                           Return True
                       End Function, Sub() f.Grilla.CCLBotonAgregar.PerformClick())
            Assert.Empty(Avisos)
            ' The grid's data grows from 50 to 51 rows, and the new current row's Id is 0.
            Assert.Equal(51, f.Grilla.CCLDatos.Datos.Rows.Count)
            Assert.Equal(0L, f.Grilla.FilaActual("Id"))
        End Using
    End Sub

    Private Shared Function Contexto() As FensaLia.SecurityContext
        ' The working directory is set to the test binaries' folder before the login.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim ctx As New FensaLia.SecurityContext
        ' The context is logged in for owner 1 and depot 1, in plant 1.
        ctx.Login("admin", "admin", Nothing, Nothing, New FensaLia.TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New FensaLia.TMT_OWNERS With {.OWN_ID = 1}, "t")
        Return ctx
    End Function

    ''' <summary>Answers Yes to every message box while Accion runs.</summary>
    Private Shared Sub AceptandoMensajes(Accion As Action)
        ConDialogo(Function(d)
                       If d.GetType().Name <> "MessageBoxForm" Then Return False
                       ' Yes answers the confirmation boxes shown on save; other forms are
                       ' skipped.
                       d.DialogResult = DialogResult.Yes
                       Return True
                   End Function, Accion)
    End Sub

    ''' <summary>006's process order types (seed STD: POT_SPLIT 'N', POT_PACKING 'Y'): the Y/N boxes show their
    ''' value, and Editar hands the form the row with Y/N, so saving it keeps Empaque 'Y'.</summary>
    <Fact>
    Public Sub CasillasYNMuestranSuValorYElFormularioDeEdicionLasRecibe()
        Using f As New SW_MAINTENANCE.QueryTobProcessOrderTypesForm(Contexto())
            f.Show()
            Dim Grilla = CType(f.Controls.Find("CCLDatagridControl1", True)(0), CCLDatagridControl)
            CType(f.Controls.Find("BtnSearch", True)(0), Button).PerformClick()
            ' The rows arrive from the background load after BtnSearch, so the test waits for
            ' them.
            Esperar(Function() Grilla.CCLDataGridView.Rows.Count > 0)
            Assert.Equal({False, True}, {Grilla.CCLDataGridView.Rows(0).Cells("POT_SPLIT").Value, Grilla.CCLDataGridView.Rows(0).Cells("POT_PACKING").Value})
            Grilla.CCLBotonEditar.PerformClick()
            ' Editar opens the edit form, which is found among the open forms.
            Using Edicion = Application.OpenForms.OfType(Of SW_MAINTENANCE.CreateEditTobProcessOrderTypesForm).Single()
                Assert.True(CType(Edicion.Controls.Find("ChkPacking", True)(0), CheckBox).Checked)
                AceptandoMensajes(Sub() CType(Edicion.Controls.Find("BtnSave", True)(0), Button).PerformClick())
            End Using
        End Using
        ' After both forms close, the stored type is read back through the service and picked by
        ' its code.
        Dim Tipo = New SW_MAINTENANCE.Service().TobProcessOrderTypesGetList(1, 1, "", "", 0, 0, Nothing).Single(Function(t) t.POT_CODE = "STD")
        Assert.Equal({"N", "Y"}, {Tipo.POT_SPLIT, Tipo.POT_PACKING})
    End Sub

    ''' <summary>008's inbound order (seed order 2, designer TipoEdicion 1): the lot and quantity typed in a
    ''' line's cells are saved with the order.</summary>
    <Fact>
    Public Sub LaOrdenDeReciboGuardaLoEscritoEnSusLineas()
        Dim Orden As New DataTable
        For Each c In {"IBO_OWNER_ID", "IBO_DEPOT_ID", "IBO_ID"} : Orden.Columns.Add(c, GetType(Long)) : Next
        ' The form receives the order's key as a DataRow: owner 1, depot 1, id 2.
        Using f As New SWInbound.CreateEditTibInboundOrdersForm_Mod(Contexto(), SWInbound.Util.ActionForm.EDITAR, False, Orden.Rows.Add(1, 1, 2))
            f.Show()
            Dim Lineas As DataGridView = CType(f.Controls.Find("CCLDatagridControl1", True)(0), CCLDatagridControl).CCLDataGridView
            ' The wait lasts until the lines are loaded and shown and the header shows REC-0002,
            ' so the edits land on the loaded order.
            Esperar(Function() Lineas.Rows.Count > 0 AndAlso Lineas.Visible AndAlso f.Controls.Find("TxtOrder", True)(0).Text = "REC-0002")
            For Each Dato As String() In {({"IOL_LOT", "L-77"}), ({"IOL_QTY", "30"})}
                Lineas.CurrentCell = Lineas.Rows(0).Cells(Dato(0))
                Lineas.BeginEdit(True)
                Lineas.EditingControl.Text = Dato(1)
                ' Each value is typed into the cell's editing control and committed. EndEdit must
                ' succeed, or the value would not reach the row.
                Assert.True(Lineas.EndEdit())
            Next
            AceptandoMensajes(Sub() CType(f.Controls.Find("BtnSave", True)(0), Button).PerformClick())
        End Using
        ' The saved line of order 2 is read back; Single requires the order to have exactly one
        ' line.
        Dim Linea = New SWInbound.ServiceInbound().TibInboundOrderLinesGetListVO1(2, 0, 0, Nothing).Single()
        Assert.Equal("L-77", Linea.IOL_LOT)
        Assert.Equal(30D, Linea.IOL_QTY.Value)
    End Sub

    ''' <summary>A right click inside a selection of several rows keeps them selected, so the host's menu
    ''' can act on all of them; a left click selects the clicked row alone.</summary>
    <Fact>
    Public Sub ClicDerechoEnLaSeleccionLaConserva()
        Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                x.Grilla.CCLSeleccionMultiple = True
                                                x.Grilla.CCLTipoSeleccion = DataGridViewSelectionMode.FullRowSelect
                                            End Sub)
            Dim Grilla As DataGridView = f.Grilla.CCLDataGridView
            Grilla.ClearSelection()
            For Each i In {1, 2, 3} : Grilla.Rows(i).Selected = True : Next
            Dim Clic = Sub(Boton As MouseButtons)
                           ' This is column 1 of row 2, a row inside the selection. The click
                           ' lands 5 pixels inside it.
                           Dim Celda As Drawing.Rectangle = Grilla.GetCellDisplayRectangle(1, 2, False)
                           ' OnMouseDown is invoked by reflection, so the grid's own mouse-down
                           ' handling runs.
                           GetType(DataGridView).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grilla, New Object() {New MouseEventArgs(Boton, 1, Celda.X + 5, Celda.Y + 5, 0)})
                       End Sub
            Clic(MouseButtons.Right)
            Assert.Equal(3, Grilla.SelectedRows.Count)
            Clic(MouseButtons.Left)
            Assert.Equal(1, Grilla.SelectedRows.Count)
        End Using
    End Sub

    Shared Sub New()
        ' A shared constructor runs before the class is first used, so every grid in these tests
        ' is created with PlaceColumnsAsWindowsDoes in effect.
        CCLUtilidades.PlaceColumnsAsWindowsDoes()
    End Sub

    ''' <summary>With the start's patches applied, a grid whose shown columns are placed by DisplayIndex before
    ''' its hidden ones (as the owner/depot task grid is) shows its first shown column after a resize, and its
    ''' scroll bar reaches the last shown column and comes back to the first.</summary>
    <Fact>
    Public Sub ColumnasVisiblesAntesDeLasOcultasSeMuestranYSeDesplazan()
        Using f As GrillaPruebaForm = Abrir()
            Dim Grilla As DataGridView = f.Grilla.CCLDataGridView
            Grilla.Columns("Id").Visible = False
            Grilla.Columns("Nombre").Visible = False
            CCLUtilidades.ApplyCustomStyleDColumn(Grilla, "Grupo", "Grupo", 500, 0)
            CCLUtilidades.ApplyCustomStyleDColumn(Grilla, "Cantidad", "Cantidad", 500, 1)
            ' Shrinking the form forces a new layout, the resize after which the first shown
            ' column must still be at the left.
            f.Width -= 50
            ' The horizontal scroll bar is a private field, read by reflection.
            Dim Barra = CType(GetType(DataGridView).GetField("horizontalScrollBar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Grilla), ScrollBar)
            ' Returns the index of the column just inside the top-left data cell, which is the
            ' leftmost column on screen.
            Dim Izquierda = Function() Grilla.HitTest(Grilla.RowHeadersWidth + 5, Grilla.ColumnHeadersHeight + 5).ColumnIndex
            Dim Desplazar = Sub(Valor As Integer)
                                Barra.Value = Valor
                                ' OnScroll is raised with ThumbPosition after Value is set, so the
                                ' grid's scroll handling runs as for a thumb drag.
                                GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Barra, New Object() {New ScrollEventArgs(ScrollEventType.ThumbPosition, Valor)})
                            End Sub
            Assert.Equal(Grilla.Columns("Grupo").Index, Izquierda())
            ' Maximum - LargeChange + 1 is the largest value a drag can reach: the far right.
            Desplazar(Barra.Maximum - Barra.LargeChange + 1)
            Assert.Equal(Grilla.Columns("Cantidad").Index, Izquierda())
            Desplazar(0)
            Assert.Equal(Grilla.Columns("Grupo").Index, Izquierda())
        End Using
    End Sub

    ''' <summary>User reassignment on the database: the context menu lists the users of task type WC
    ''' (VSC_USERS_TASKS_VO1) and the assignment form hands the task to the user chosen (SP_USER_TASK_CHANGE).</summary>
    <Fact>
    Public Sub ReasignaLaTareaAlUsuarioElegido()
        ' The connection string comes from the test configuration; the test reads and writes the
        ' database directly.
        Dim Tns As String = Configuration.ConfigurationManager.AppSettings("TestConnection")
        Dim Sql = Function(Texto As String) As Object
                      Using cn As New Oracle.DataAccess.Client.OracleConnection(Tns)
                          cn.Open()
                          Return New Oracle.DataAccess.Client.OracleCommand(Texto, cn).ExecuteScalar()
                      End Using
                  End Function
        ' Borrar deletes the fixture rows with id 99. It runs before the inserts, so rows left by
        ' an earlier failed run do not block them, and again in Finally.
        Dim Borrar As Action = Sub()
                                   Sql("DELETE FROM TMT_TASKS WHERE TSK_ID = 99")
                                   Sql("DELETE FROM TMT_TASKTYPES_USERS WHERE TTU_ID = 99")
                                   Sql("DELETE FROM TMT_TASK_TYPES WHERE TTT_ID = 99")
                               End Sub
        Borrar()
        Sql("INSERT INTO TMT_TASK_TYPES (TTT_ID, TTT_CODE, TTT_NAME) VALUES (99, 'WC', 'CONTEO')")
        Sql("INSERT INTO TMT_TASKTYPES_USERS (TTU_ID, TTU_OWNER_ID, TTU_DEPOT_ID, TTU_TASKTYPE_ID, TTU_USER_ID, TTU_WEIGHT, TTU_WEIGHTING) VALUES (99, 1, 99, 99, 2, 1, 1)")
        ' The fixture is task type 99 coded WC, user 2 linked to it for owner 1 and depot 99, and
        ' task 99 of that type held by user 1 in state PE.
        Sql("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE) VALUES (99, 1, 99, 99, 1, 'PE')")
        Try
            Using Menu As New BRIVIVIAContextMenuAsignUserControl
                Menu.Initialize(Tns, 1, 99, "admin")
                ' Its user item hands the selected rows' tasks to that user (SP_USERTASK_CHANGE_ALL).
                Menu.DatosSeleccionados = New DataTable
                Menu.DatosSeleccionados.Columns.Add("INVT_TASK_ID")
                ' The selected rows carry only INVT_TASK_ID, here the fixture's task 99.
                Menu.DatosSeleccionados.Rows.Add(99)
                ConDialogo(Function(d)
                               If d.GetType().Name <> "MessageBoxForm" Then Return False
                               d.Close()
                               Return True
                           End Function, Sub() CType(Menu.Items("AsignarUsuarios"), ToolStripMenuItem).DropDownItems("Usuarios*2*operador").PerformClick())
                Assert.Equal(2L, CLng(Sql("SELECT TSK_USER_ID FROM TMT_TASKS WHERE TSK_ID = 99")))
                ' The task is handed back to user 1, so the form below has a change to make.
                Sql("UPDATE TMT_TASKS SET TSK_USER_ID = 1 WHERE TSK_ID = 99")
            End Using
            Dim Conectados As New List(Of CCLVRP_CONNECTED_USERS_VO2) From {New CCLVRP_CONNECTED_USERS_VO2 With {.USR_ID = 2, .USR_NAME = "operador"}}
            Using f As New BRIVIVIAAssingTaskForm(Tns, "PK_MAINTENANCE.SP_USER_TASK_CHANGE", 1, "", 99, "", 99, "WC", Nothing, Nothing, Conectados, "admin")
                f.Show()
                ' A refusal shows its message: it is closed, and the asserts below tell.
                ConDialogo(Function(d)
                               If d.GetType().Name <> "MessageBoxForm" Then Return False
                               d.Close()
                               Return True
                           End Function, Sub() f.AcceptButton.PerformClick())
                ' DialogResult OK shows that the form accepted the assignment.
                Assert.Equal(DialogResult.OK, f.DialogResult)
            End Using
            ' The change must also leave TSK_ENABLED_DATE set, not only the new user.
            Assert.Equal(2L, CLng(Sql("SELECT TSK_USER_ID FROM TMT_TASKS WHERE TSK_ID = 99 AND TSK_ENABLED_DATE IS NOT NULL")))
        Finally
            ' Cleanup runs even when an assert fails.
            Borrar()
        End Try
    End Sub

    ''' <summary>The grid on a window inside the main window, as Transfers Lpn Form Mod is shown: Cantidad (edited in the
    ''' grid as its Unidades) emptied, a move
    ''' to the next line, the error box answered, and the main window activated again as Mono does when the box closes:
    ''' the grid has the focus, so typing goes into the cell (it went to the control's hidden Button1, a tab stop).</summary>
    <Fact>
    Public Sub EnUnaVentanaDentroDeLaPrincipalLaGrillaConservaElFocoTrasElError()
        ' An MDI container plays the main window, and the grid form becomes its child in Preparar.
        Using Principal As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1000, 600)}
            Principal.Show()
            Dim Avisos As Integer
            Using f As GrillaPruebaForm = Abrir(Sub(x)
                                                    x.MdiParent = Principal
                                                    x.Grilla.AgregarColumnas("Cantidad", "Cantidad", False, GetType(Decimal))
                                                End Sub)
                Dim Grilla As DataGridView = f.Grilla.CCLDataGridView
                ConDialogo(Function(d)
                               If d.GetType().Name <> "MessageBoxForm" Then Return False
                               Avisos += 1
                               d.DialogResult = DialogResult.OK
                               Return True
                           End Function, Sub()
                                             Grilla.Focus() : Grilla.CurrentCell = Grilla.Rows(0).Cells("Cantidad") : Grilla.BeginEdit(True)
                                             Grilla.EditingControl.Text = ""
                                             ' Moving to row 1 with Cantidad empty fails
                                             ' validation and raises the one error box, which is
                                             ' answered OK.
                                             Grilla.CurrentCell = Grilla.Rows(1).Cells("Cantidad")
                                         End Sub)
                ' The message goes straight to the main form's WndProc through reflection.
                GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Principal, New Object() {Message.Create(Principal.Handle, 6, New IntPtr(1), IntPtr.Zero)})
                ' DoEvents lets the focus changes that follow the activation run before the
                ' checks.
                Application.DoEvents()
                Assert.Equal(1, Avisos)
                Assert.True(Grilla.Focused)
            End Using
        End Using
    End Sub

End Class
