' Holds the designer-managed half of a Windows Forms form that implements CCLIDatagridControl: it
' releases the component container on disposal and declares the form's controls and working state.
' Several tab pages each pair with a CCLDatagridControl grid, next to a category tree combo and
' brand and provider combo boxes. The other fields hold grid position and sort state, item value
' objects, contexts, a cancellation source with a progress reporter, and a set of Boolean flags,
' all shared with the other parts of this partial class.
Imports TorreVo
Imports System.Data.Entity.Validation
Imports System.Threading
Imports TorreVo.CCLDatagridControl
Imports SW_MTCE_OBJECTS.VMT_ITEMS_VO2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form disposal still runs if disposing the
        ' container throws, so the window's own resources are still released.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), and
            ' only if the designer created a container; otherwise only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these grids and tab pages are declared WithEvents, other parts of the class can
    ''' attach handlers to them with Handles clauses.
    ''' </summary>
    Friend WithEvents CCLDatagridControlUnidadMedida As TorreVo.CCLDatagridControl
    Friend WithEvents tpInventario As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlInventario As TorreVo.CCLDatagridControl
    Friend WithEvents tpMovimiento As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlMovimiento As TorreVo.CCLDatagridControl
    Friend WithEvents tpAuditoria As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlAuditoria As TorreVo.CCLDatagridControl
    Friend WithEvents tpConfiguracionInventario As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlConfiguracionInventario As TorreVo.CCLDatagridControl
    Friend WithEvents tpComponentes As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlComponentes As TorreVo.CCLDatagridControl
    Friend WithEvents tpMaximosMinimos As Windows.Forms.TabPage
    Friend WithEvents CCLDatagridControlMaximosMinimos As TorreVo.CCLDatagridControl
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents CmbCategory As TorreVo.CCLComboBoxTreeViewControl
    Friend WithEvents GbFrm As Windows.Forms.GroupBox
    Friend WithEvents tpItemInboundWorks As Windows.Forms.TabPage
    Friend WithEvents CclDatagridControlItemInboundWorks As TorreVo.CCLDatagridControl
    Friend WithEvents LblBrand As Windows.Forms.Label
    Friend WithEvents CmbBrand As Windows.Forms.ComboBox
    Friend WithEvents LblProvider As Windows.Forms.Label
    Friend WithEvents CmbProvider As Windows.Forms.ComboBox
    Friend WithEvents lblMensaje As Windows.Forms.Label

    Dim ctx As FensaLia.SecurityContext
    Private service As IService
    ''' <summary>
    ''' These Long fields and the sort direction keep their values between calls, so grid position
    ''' and ordering persist while the form is open.
    ''' </summary>
    Private Range As Long
    Private CurrentIndex As Long
    Private EstimatedRowCount As Long
    Private SortGlyphDirection As SortOrder

    ''' <summary>
    ''' SelectedColumnIndex and SortExpression are public fields, so code outside the form can read
    ''' and set them directly.
    ''' </summary>
    Public SelectedColumnIndex As Integer

    Public SortExpression As String
    Private baseForm As BaseForm
    Private o As VMT_ITEMS_VO1
    Private newEans As VMT_EANS_VO1
    Private newUoms As VMT_ITEM_UOMS_VO1
    Private newREPLENISH As VIN_REPLENISH_LOCATIONS_VO2
    Private action As Util.ActionForm
    Private cmbTypeCodeCreate As ComboBox
    Private txtCodeCreate As TextBox
    Private cmbUoms As ComboBox
    Private txtUoms As TextBox

    Private entry As Boolean
    Private intEntry As Integer

    Private changeTab As Boolean
    Private actionUnitMeassure As Util.ActionForm
    Private Id_Mai As Long
    Private _Row As DataRow

    Private _CCLDatagridControlMateriales As TorreVo.CCLDatagridControl

    Private ITEM_CYCLE_COUNTING As List(Of VMT_ITEM_CYCLE_COUNTING_VO1)

    Private context As MaintenanceContext
    Private ListProviders As List(Of VMT_PROVIDERS_VO1)

    ''' <summary>
    ''' Progress(Of Integer) captures the synchronization context of the thread that creates it, so
    ''' reports raised from background work are delivered on that thread.
    ''' </summary>
    Dim myToken As CancellationTokenSource
    Dim myProgress As Progress(Of Integer)
    Private Counter As Integer

    ''' <summary>
    ''' As class fields, these ten flags and the one below start as False until code elsewhere sets
    ''' them.
    ''' </summary>
    Dim boolSeleccionarCodigos As Boolean
    Dim boolSeleccionarUnidadMedida As Boolean
    Dim boolSeleccionarCaracteristicas As Boolean
    Dim boolSeleccionarMaximosMinimos As Boolean
    Dim boolSeleccionarItemInboundWorks As Boolean
    Dim boolSeleccionarInventario As Boolean
    Dim boolSeleccionarMovimiento As Boolean
    Dim boolSeleccionarAuditoria As Boolean
    Dim boolSeleccionarConfiguracionInventario As Boolean
    Dim boolSeleccionarComponentes As Boolean

    Dim boolMmodificandoTexto As Boolean
End Class
