Imports FensaLia
Imports TorreVo
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateEditTobWaybillsForm_Last
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel5 As Panel
    Friend WithEvents BtnCustomersSupr As Button
    Friend WithEvents BtnCustomers As Button
    Friend WithEvents PnlHeader As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents GrpFrom As GroupBox
    Friend WithEvents GrpTo As GroupBox
    Friend WithEvents GrpPlant As GroupBox
    Friend WithEvents PnlItems As Panel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents TlsDgvCount As ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TlsView As ToolStripSplitButton
    Friend WithEvents OrdenarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MostrarTodoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents OrdenarToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ShowDeletedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TlsDelete As ToolStripButton
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblPayType As Label
    Friend WithEvents LblPlant As Label
    Friend WithEvents LblContentType As Label
    Friend WithEvents LblPlantValue As Label
    Friend WithEvents CmbPayType As ComboBox
    Friend WithEvents CmbContetType As ComboBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblOwnerAddress As Label
    Friend WithEvents LblOwner As Label
    Friend WithEvents LblOwnerUid As Label
    Friend WithEvents LblOwnerValue As Label
    Friend WithEvents TxtOwnerUid As TextBox
    Friend WithEvents TxtOwnerAddress As TextBox
    Friend WithEvents LblOwnerPhone As Label
    Friend WithEvents TxtOwnerPhone As TextBox
    Friend WithEvents LblOwnerDiv As Label
    Friend WithEvents TxtOwnerDiv As TextBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents LblStoreDelivery As Label
    Friend WithEvents LblAddressDelivery As Label
    Friend WithEvents LblCustomer As Label
    Friend WithEvents LblCustomerValue As Label
    Friend WithEvents TxtCustomerDiv As TextBox
    Friend WithEvents TxtCustomerUid As TextBox
    Friend WithEvents LblCustomerDiv As Label
    Friend WithEvents LblCustomerUid As Label
    Friend WithEvents TxtAddressDelivery As TextBox
    Friend WithEvents LbPhoneDelivery As Label
    Friend WithEvents CmbStoresDelivery As ComboBox
    Friend WithEvents GrpDelivery As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TxtPhoneDelivery As TextBox
    Friend WithEvents LblCityDelivery As Label
    Friend WithEvents LblCityDeliveryValue As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnCitiesDeliverySupr As Button
    Friend WithEvents BtnCitiesDelivery As Button
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblNote As Label
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents LblId As Label
    Friend WithEvents LblIdValue As Label
    Friend WithEvents TxtReference As TextBox
    Friend WithEvents TxtCost As TextBox
    Friend WithEvents LblCost As Label
    Friend WithEvents LblReference As Label
    Friend WithEvents LblContent As Label
    Friend WithEvents TxtContent As TextBox
    Friend WithEvents LblCitySrc As Label
    Friend WithEvents LblCitySrcValue As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents BtnCitiesSrcSupr As Button
    Friend WithEvents BtnCitiesSrc As Button
    Friend WithEvents LblPackingSlip As Label
    Friend WithEvents TabWayBills As TabControl
    Friend WithEvents TabPlants As TabPage
    Friend WithEvents TabFrom As TabPage
    Friend WithEvents TabTo As TabPage
    Friend WithEvents LblPackingSlipValue As Label
    Friend WithEvents TxtNote As TextBox
    Friend WithEvents TabPackingSlip As TabPage
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents BtnPackingSlipSupr As Button
    Friend WithEvents BtnPackingSlip As Button
    Friend WithEvents LblReceiver As Label
    Friend WithEvents LblPackingSlipDateValue As Label
    Friend WithEvents LblOrderId As Label
    Friend WithEvents LblIssuer As Label
    Friend WithEvents LblIssuerValue As Label
    Friend WithEvents LblReceiverValue As Label
    Friend WithEvents LblPackingSlipDate As Label
    Friend WithEvents LblOrderIdValue As Label
    Friend WithEvents GrpPackingSlip As GroupBox
    Friend WithEvents GrpOrder As GroupBox
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents GrpStoreDst As GroupBox
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents LblCityDst As Label
    Friend WithEvents LblStoreDst As Label
    Friend WithEvents LblAddressDst As Label
    Friend WithEvents CmbStoreDst As ComboBox
    Friend WithEvents LblCityDstValue As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents BtnCitiesDstSupr As Button
    Friend WithEvents BtnCitiesDst As Button
    Friend WithEvents LblPhoneDst As Label
    Friend WithEvents TxtPhoneDst As TextBox
    Friend WithEvents TxtAddressDst As TextBox
    Friend WithEvents TlsAdd As ToolStripSplitButton
    Friend WithEvents PackingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProcessToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LblOrderValue As Label
    Friend WithEvents LblOrderCustomerValue As Label
    Friend WithEvents LblOrderStoreValue As Label
    Friend WithEvents LblOrderNoteValue As Label
    Friend WithEvents LblOrderNote As Label
    Friend WithEvents LblOrder As Label
    Friend WithEvents LblOrderCustomer As Label
    Friend WithEvents LblOrderStore As Label
    Friend WithEvents LblSerial As Label
    Friend WithEvents TxtSerial As TextBox

#Region "Declarations"

    Private ctx As SecurityContext
    Private Context As ContextOutbound
    Private TobWayBillsDao As TobWayBillsDao
    Private TobWayBillsLinesDao As TobWayBillsLinesDao
    Private TobWayBillsContentTypesDao As TobWaybillsContentTypesDao
    Private TobWayBillsPaimentTypesDao As TobWaybillsPaimentTypesDao
    Private TmtCitiesDao As TmtCitiesDao
    Private TmtOwnersDao As TmtOwnersDao
    Private TmtPlantsDao As TmtPlantsDao
    Private TmtStoresDao As TmtStoresDao
    Private TmtCustomersDao As TmtCustomersDao
    Private TinPackingSlipDao As TinPackingSlipDao
    Private TobOutboundOrdersDao As TobOutboundOrdersDao

    Private Action As Util.ActionForm

    Private o As VOB_WAYBILLS_VO1
    Private oWayBills As TOB_WAYBILLS
    Private oOutboundOrdersVo1 As VOB_OUTBOUND_ORDERS_VO1
    Private oPackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1
    Private WaybillsLines As List(Of VOB_WAYBILLS_LINES_VO1)
    Private oCitiesSrc As TMT_CITIES
    Private oCitiesDelivery As TMT_CITIES
    Private oCitiesDst As TMT_CITIES
    Private oCustomer As VMT_CUSTOMERS_VO1
    Private oPackingOrder As TOB_PACKING_ORDERS
    Private Flat As Boolean

    Private PayType As List(Of TOB_WAYBILLS_PAYMENTTYPES_VL)
    Private ContentType As List(Of TOB_WAYBILLS_CONTENTTYPES_VL)

    Private SuggestSerial As Long
#End Region

End Class
