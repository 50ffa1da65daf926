' Shows in a grid the result of a query given at construction, run for the owner and depot of the
' given security context. Form load and the grid's CCLConsultarDatos event both reload through
' LoadDatos, and each handler shows any exception's message instead of throwing it.
Imports TorreVo.CCLUtilidades
Imports TorreVo
Imports FensaLia
Public Class IndicadorTareasFrm
    Implements CCLIDatagridControl

#Region "KPI"
    Dim ServiceMain As IServiceMain = New ServiceMain
    Dim _Contexto As SecurityContext = Nothing
    Dim _Consulta As String = String.Empty
#End Region


    ''' <summary>
    ''' The query and context are only stored here and are first used when the form loads, so a
    ''' context without Owner or Depot fails then, inside LoadDatos.
    ''' </summary>
    Public Sub New(Titulo As String, Consulta As String, Contexto As SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        LblTitle.Text = Titulo
        _Contexto = Contexto
        _Consulta = Consulta
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas

    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try

            ' The grid's CCLOrdenamientoById is read on every call, so a reload uses its current
            ' value; the row count goes to the grid along with the table.
            Dim ds As DataTable = Me.ServiceMain.GetQueryResultSet(_Consulta, _Contexto.Owner.OWN_ID, _Contexto.Depot.DPT_ID, CCLDatagridControl1.CCLOrdenamientoById)
            CCLDatagridControl1.DataSource(ds, ds.Rows.Count)
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_DalvodexBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try

            ' Runs each time the grid's background worker completes, passing False for the owner
            ' and depot ID columns.
            CCLDatagridControl1.ModificarColumna("KPI_OWNER_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("KPI_DEPOT_ID", False, Nothing)
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub


    Private Sub CCLDatagridControl1_DalvodexConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            Me.LoadDatos(False)

        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Private Sub IndicadorTareasFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            LoadDatos(True)
        Catch ex As Exception
            ShowError(ex.Message)
        End Try
    End Sub
End Class
