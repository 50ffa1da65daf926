' Prepares the order form and fills it with data without blocking the window. The constructor
' points every DAO at one shared ContextOutbound. It then either starts a new order or fetches the
' existing one by owner, depot and id taken from the passed row. Form load shows a wait cursor and
' starts a background worker, which fetches the order id or lines, the state descriptions and the
' outbound types. The completion handler binds those results on the UI thread, calls LoadData, and
' sets FlatLoad only when every step succeeds.
Imports System.ComponentModel
Imports FensaLia
Imports System.Transactions
Imports TorreVo
Imports ElvoVan.Util
Imports Waybills
Imports Invl = ElvoVan.InvalidValueException

Partial Public Class CreateEditTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    Dim ServiceOutbound As IServiceOutbound = New ElvoVan.ServiceOutbound
    Dim AccessEditOutboundOrder As String = "AceptarAcceso"
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Maps each state code to its description. Hashtable.Add throws on a duplicate code, and that
    ''' error reaches RunWorkerCompleted through e.Error.
    ''' </summary>
    Dim States As New Hashtable
    Dim hItems As New Hashtable
    Dim numDia As Integer = 0
    Dim numMes As Integer = 0
    Dim numAnio As Integer = 0
    Dim boolValidandoFechas As Boolean = False

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional Row As DataRow = Nothing)
        MyBase.New()
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        _Row = Row
        Context = New ContextOutbound
        TobOutboundOrdersDao = New TobOutboundOrdersDao(Context)
        TobOutboundOrderLinesDao = New TobOutboundOrderLinesDao(Context)
        TmtCustomersDao = New TmtCustomersDao(Context)
        TmtOutboundTypesDao = New TmtOutboundTypesDao(Context)
        TmtOutboundOrderStaresDao = New TmtOutboundOrderStaresDao(Context)
        TmtStoresDao = New TmtStoresDao(Context)
        TmtCitiesDao = New TmtCitiesDao(Context)
        TmtAdittionalInformationDao = New TmtAdittionalInformationDao(Context)
        Select Case Action
            Case ActionForm.CREAR
                Order = New TOB_OUTBOUND_ORDERS
                Order.OBO_ORDER_DATE = Now
                Order.OBO_STATE = "PE"
            Case ActionForm.EDITAR
                ' Editing requires a non-null Row whose OBO_OWNER_ID, OBO_DEPOT_ID and OBO_ID
                ' columns convert to Long, or the constructor throws.
                Order = TobOutboundOrdersDao.GetByKey(CLng(_Row("OBO_OWNER_ID")), CLng(_Row("OBO_DEPOT_ID")), CLng(_Row("OBO_ID")))
        End Select
        Me.SetResources()
        FlatLoad = False
    End Sub
    Private Sub CreateEditTobOutboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            Me.StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is running, so a
        ' repeated start is ignored.
        If BackgroundWorker1.IsBusy Then
            'da clic cuando esta ocupado
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Action = ActionForm.CREAR Then
                ' A new order gets its id here, in the worker, so OBO_ID stays unset until loading
                ' finishes.
                Order.OBO_ID = TobOutboundOrdersDao.GetUID()
                OolItems = New List(Of VOB_OUTBOUND_ORDERLINES_VO1)
            Else
                OolItems = TobOutboundOrderLinesDao.GetListVO1(Order.OBO_ID)
            End If
            For Each ostate As TMT_OUTBOUNDORDER_STATES_VL In TmtOutboundOrderStaresDao.GetCList()
                States.Add(ostate.OOS_CODE, ostate.OOS_DESCRIPTION)
            Next
            ' The types are filtered by the owner and depot of the security context.
            OutboundTypes = TmtOutboundTypesDao.GetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        Catch ex As Exception
            ' Errors go to debug output and are passed on to RunWorkerCompleted in e.Error.
            Debug.Write(ex.Message)
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing sends a worker failure to the same message box as a binding failure.
            If e.Error IsNot Nothing Then Throw e.Error
            CmbOutboundTypes.DataSource = OutboundTypes.ToArray
            CmbOutboundTypes.DisplayMember = "OBT_DESCRIPTION"
            CmbOutboundTypes.ValueMember = "OBT_ID"
            ' With no types the list is left with no selection, which ValidateForm refuses.
            If CmbOutboundTypes.Items.Count > 0 Then CmbOutboundTypes.SelectedIndex = 0
            DataGridView1.DataSource = OolItems.ToArray
            ApplyCustomStyleDG1()
            LoadData()
            ' Set only after every fill step succeeds. It stays False if any step throws, and ActionSave
            ' then saves nothing.
            FlatLoad = True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block restores the cursor set in Load, whether or not loading succeeded.
            TxtOrder.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
