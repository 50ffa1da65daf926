' Builds the owner-depot maintenance form for the owner and depot in the given security context.
' The constructor loads the owner-depot list, fills the strategy, location type, task type and
' process order type combo boxes from the maintenance service, hides the grid's columns, and then
' calls LoadData. StartWorker1 starts the background worker only when it is idle.
Imports FensaLia
Imports SW_MAINTENANCE.MaintenanceContext
Imports System.ComponentModel

Partial Public Class QueryOwnerDepotsForm
   Inherits System.Windows.Forms.Form

   Private ServiceMaintenance As IService = New Service()
   Private oOwnerDepot As New TMT_OWNER_DEPOTS
    '--------------------------
   Private lVo1TaskTypesConfig As New List(Of VMT_TASKTYPES_CONFIG_VO1)
   Private TrueColor As System.Drawing.Color = Drawing.Color.LightGreen
   Private FalseColor As Drawing.Color = Drawing.Color.IndianRed
   Private LocationId As Long = 0
    Private LocationIdCrsDock As Long = 0
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim hTaskTypes As New Hashtable

   ''' <summary>
   ''' InitializeComponent must run first so the combo boxes and grid exist before they are bound.
   ''' ctx must be set before SetResources and before the service calls that read ctx.Owner.OWN_ID
   ''' and ctx.Depot.DPT_ID.
   ''' </summary>
   Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
      ' Llamada necesaria para el diseñador.
      InitializeComponent()
      ' Cargue los recursos del formulario en función del idioma actual
      ctx = _ctx
      Action = Util.ActionForm.EDIT
      SetResources()
      Me.Context = New SW_MAINTENANCE.MaintenanceContext
      Me.TmtTaskTypesConfigDao = New TmtTaskTypesConfigDao(Me.Context)
      Me.oOwnerDepot = New TMT_OWNER_DEPOTS
      o = Me.ServiceMaintenance.OwnerDepotGetList(Me.ctx.Owner.OWN_ID, Me.ctx.Depot.DPT_ID)
      ' A "-" entry with STR_ID 0 is added before the service results, so index 0 of the combo
      ' means no strategy is chosen.
      Dim lStrategies As New List(Of VOB_STRATEGIES_VO1)
      Dim STRGY1 As New VOB_STRATEGIES_VO1
      STRGY1.STR_NAME = "-"
      STRGY1.STR_ID = 0
      lStrategies.Add(STRGY1)
      ' Only strategies for the PK task type code are loaded here, scoped to the current owner and
      ' depot.
      lStrategies.AddRange(ServiceMaintenance.TmtStrategiesGetListStrategies(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLUtilidades.TaskTypes.PK.ToString))
      CmbPckStrategy.DataSource = lStrategies
      CmbPckStrategy.DisplayMember = "STR_NAME"
      CmbPckStrategy.ValueMember = "STR_ID"

      Dim lTmtStrategies As New List(Of VMT_STRATEGIES_VO1)
      Dim STRGY As New VMT_STRATEGIES_VO1
      STRGY.STR_NAME = "-"
      STRGY.STR_ID = 0
      lTmtStrategies.Add(STRGY)
      ' This list is filtered by the PW task type and uses the VMT strategy type, not VOB.
      lTmtStrategies.AddRange(ServiceMaintenance.TmtStrategiesGetListTmtStrategies(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLUtilidades.TaskTypes.PW.ToString))
      CmbPtwStrategy.DataSource = lTmtStrategies
      CmbPtwStrategy.DisplayMember = "STR_NAME"
      CmbPtwStrategy.ValueMember = "STR_ID"

      Dim lVobStrategies As New List(Of VOB_STRATEGIES_VO1)
      Dim STRGY2 As New VOB_STRATEGIES_VO1
      STRGY2.STR_NAME = "-"
      STRGY2.STR_ID = 0
      lVobStrategies.Add(STRGY2)

      '6900 - TOMA DE VOLUMETRIA EN CheckOut - Correccion en la Configuracion
        lVobStrategies.AddRange(ServiceMaintenance.TmtStrategiesGetListStrategies(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLUtilidades.TaskTypes.PC.ToString))

      ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException if the service returns an
      ' empty list. The same holds for each combo below that sets SelectedIndex to 0.
      CmbLocationType.DataSource = Me.ServiceMaintenance.TlyLocationTypeCmbList
      CmbLocationType.DisplayMember = "LCT_DESCRIPTION"
      CmbLocationType.ValueMember = "LCT_CODE"
      CmbLocationType.SelectedIndex = 0

      ' The same location type list is bound separately to the cross-dock and process stage
      ' combos.
      CmbLocationTypeCrsDock.DataSource = Me.ServiceMaintenance.TlyLocationTypeCmbList
      CmbLocationTypeCrsDock.DisplayMember = "LCT_DESCRIPTION"
        CmbLocationTypeCrsDock.ValueMember = "LCT_CODE"
        CmbLocationTypeCrsDock.SelectedIndex = 0


        '// Lista desplegable de tareas
        'Se listan todos los tipos de tareas.
        cmbTipoTareaDespacho.DataSource = Me.ServiceMaintenance.TobGetListTaskTypes
        cmbTipoTareaDespacho.DisplayMember = "OTT_NAME"
        cmbTipoTareaDespacho.ValueMember = "OTT_ID"
        cmbTipoTareaDespacho.SelectedIndex = 0
        'FIN // Lista desplegable de tareas


        CmbProcesstage_type.DataSource = Me.ServiceMaintenance.TlyLocationTypeCmbList
        CmbProcesstage_type.DisplayMember = "LCT_DESCRIPTION"
        CmbProcesstage_type.ValueMember = "LCT_CODE"
        CmbProcesstage_type.SelectedIndex = 0

        ' Process order types are scoped to the current owner and depot, unlike the location type
        ' lists.
        CmbProcessorder_type.DataSource = Me.ServiceMaintenance.TobProcessOrderTypeCmbList(Me.ctx.Owner.OWN_ID, Me.ctx.Depot.DPT_ID)
        CmbProcessorder_type.DisplayMember = "POT_NAME"
        CmbProcessorder_type.ValueMember = "POT_ID"
        CmbProcessorder_type.SelectedIndex = 0

        ApplyCustomStyleDG1()

      ' LoadData runs last, after every combo is bound and the grid columns are hidden.
      LoadData()

   End Sub

    Private Sub ApplyCustomStyleDG1()


        ' Only the columns that exist at this point are hidden. Columns added later stay visible.
        Dim l_Column1 As DataGridViewColumn
        For Each l_Column1 In DataGridView1.Columns
            l_Column1.Visible = False
        Next
    End Sub
    Public Sub StartWorker1()
        ' Calling RunWorkerAsync while the worker is busy throws InvalidOperationException. A call
        ' made while it is running therefore does nothing.
        If BackgroundWorker1.IsBusy Then
        Else
            ' Starts running the BackgroundWorker1.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    '-------------------------------------------------------

End Class
