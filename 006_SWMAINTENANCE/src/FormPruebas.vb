' Test form that feeds a grid control with fixed sample customer data through the grid interface
' it implements. On load it defines the grid's columns and then the option lists for its two combo
' box columns, so both exist before any row arrives. Rows are added only when Button1 is clicked
' or when the user switches to the tab named TabPage2. The tab switch uses a flag that the
' Selecting handler sets and the SelectedIndexChanged handler consumes, so rows load once per
' actual switch to that tab.
Imports TorreVo.Controls
Imports TorreVo
Public Class FormPruebas
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Set by TabControl1_Selecting when TabPage2 is about to be shown, then read and cleared by
    ''' TabControl1_SelectedIndexChanged. If the selection is cancelled, it stays True until the
    ''' next index change.
    ''' </summary>
    Dim boolCodigos As Boolean = False
    ''' <summary>
    ''' Left empty, so the grid gets no custom buttons from this form.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        ' Only the id column uses PrimerOrden; every other ordered column uses TercerOrden. The
        ' text columns are also declared with the TextBoxNumerico field type.
        DatagridControl1.AgregarColumnas("id", "Id", True, Type.GetType("System.Int32"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.PrimerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("nombre", "Nombres para ", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("apellidos", "Apellidos", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("cedula", "Cedula", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("direccion", "Dirección", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        ' Uses the five-argument overload, so the remaining options are whatever the control sets
        ' when they are omitted. Like ciudad, this combo column gets its choices from
        ' LoadDetalleColumnasTipoComboBox, matched by the column name.
        DatagridControl1.AgregarColumnas("genero", "Genero", True, Type.GetType("System.String"), TipoCampoDataGridView.ComboBox)
        DatagridControl1.AgregarColumnas("telefono", "Teléfono", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("correo", "Correo Electronico", True, Type.GetType("System.String"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("valorcompra", "Compra", True, Type.GetType("System.Decimal"), TipoCampoDataGridView.TextBoxNumerico, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("activo", "Activo", True, Type.GetType("System.Boolean"), TipoCampoDataGridView.CheckBox, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
        DatagridControl1.AgregarColumnas("ciudad", "Ciudad", True, Type.GetType("System.String"), TipoCampoDataGridView.ComboBox, False, True, False, TipoOrden.TercerOrden, True, True, 100, TipoDeLetra.Normal)
 
    End Sub
    ''' <summary>
    ''' The Initialize argument is not read. Each AgregarDatos call passes 11 values in the same
    ''' order as the 11 columns declared in LoadColumnas.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        ' Genero and ciudad are given as integer codes matching the option keys. For example,
        ' genero 2 is shown as Femenino and ciudad 1 as Bogota.
        DatagridControl1.AgregarDatos(1, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 1)
        DatagridControl1.AgregarDatos(1, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 1)
        DatagridControl1.AgregarDatos(2, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 2)
        DatagridControl1.AgregarDatos(3, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 3)
        DatagridControl1.AgregarDatos(4, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 4)
        DatagridControl1.AgregarDatos(5, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 5)
        DatagridControl1.AgregarDatos(6, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 1)
        DatagridControl1.AgregarDatos(7, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 2)
        DatagridControl1.AgregarDatos(8, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 3)
        DatagridControl1.AgregarDatos(9, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 4)
        DatagridControl1.AgregarDatos(10, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 5)
        DatagridControl1.AgregarDatos(11, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 1)
        DatagridControl1.AgregarDatos(12, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 1, "3000000000", "cliente@correo.example", 1590.9, True, 2)
        DatagridControl1.AgregarDatos(13, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 3)
        DatagridControl1.AgregarDatos(14, "Juan", "Perez", "12345678", "Calle 10 - 20 - 30", 2, "3000000000", "cliente@correo.example", 1590.9, True, 4)
        ' Called only after all rows have been passed in.
        DatagridControl1.Initialize()
    End Sub
    ''' <summary>
    ''' Keys are strings ("1", "2"), while the rows supply these codes as integers.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("genero", "1", "Masculino")
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("genero", "2", "Femenino")

        DatagridControl1.AgregarDetalleColumnasTipoComboBox("ciudad", "1", "Bogota")
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("ciudad", "2", "Cali")
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("ciudad", "3", "Medellin")
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("ciudad", "4", "Cartagena")
        DatagridControl1.AgregarDetalleColumnasTipoComboBox("ciudad", "5", "Barranquilla")

    End Sub
    ''' <summary>
    ''' Columns must be registered before their combo options because the options refer to the
    ''' columns by name. No rows are loaded here.
    ''' </summary>
    Private Sub FormPruebas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()

        Catch ex As Exception
            ' A failure while defining columns is shown to the user instead of stopping the form
            ' from loading.
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so no event calls it.
    ''' </summary>
    Private Sub DatagridControl1_CCLAbrirFormularioDeAdicion()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The True argument has no effect because LoadDatos ignores it.
        LoadDatos(true)
    End Sub

    Private Sub TabControl1_Selected(sender As Object, e As Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected

    End Sub

    Private Sub TabControl1_Selecting(sender As Object, e As Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        ' Matches by the control's Name, so renaming the tab page in the designer stops this
        ' branch from running.
        If e.TabPage.Name = "TabPage2" Then
            boolCodigos = true
        End If
    End Sub

    ''' <summary>
    ''' Runs after Selecting once the tab has actually changed, so rows are added only for a
    ''' completed switch.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If boolCodigos Then
            
            LoadDatos(True)
            ' Clearing the flag keeps later tab changes from loading the rows again.
            boolCodigos = False
        End If
    End Sub
End Class
