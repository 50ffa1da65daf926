' Declares the controls and per-form state of a Windows Forms dialog that works on waybill
' records, as one part of a partial class. Disposal releases the designer's component container
' and then the base form. The WithEvents controls cover a header, save and close buttons, a
' packing-slip grid with its toolbar, and a traffic-control tab with plate buttons. The private
' fields pair data-access objects with the records being edited, lookup lists for payment and
' content types, and collections of packing slips and cases.
Imports ElvoVan.Handling
Imports System.Data.Entity
Imports ElvoVan.ReportsForms
Imports Microsoft.Reporting.WinForms
Imports BarcodeLib
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateEditTobWaybillsForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the component container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are left alone and only the base cleanup runs.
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
    ''' Declaring the controls WithEvents lets event handlers attach to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents LblCost As Label
    Friend WithEvents LblSerial As Label
    Friend WithEvents LblIdValue As Label
    Friend WithEvents TxtSerial As TextBox
    Friend WithEvents LblId As Label
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnClose As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PnlHeader As Panel
    ''' <summary>
    ''' Grid for packing slips, edited through the toolbar buttons declared with it to add or delete
    ''' slips and cases.
    ''' </summary>
    Friend WithEvents DgvPackingSlip As DataGridView
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripSplitButton1 As ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents TlsDelete As ToolStripButton
    Friend WithEvents TlsAddPackingSlip As ToolStripButton
    Friend WithEvents TlsCases As ToolStripLabel
    Friend WithEvents TabTrafficControl As TabPage
    Friend WithEvents GrpTrafficControl As GroupBox
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents BtnPlateSupr As Button
    Friend WithEvents BtnPlate As Button
    Friend WithEvents LblPlateValue As Label
    Friend WithEvents LblPlate As Label
    Friend WithEvents TlsDeleteCases As ToolStripButton
    Friend WithEvents TlsAddCases As ToolStripButton

    ''' <summary>
    ''' Security and outbound contexts are kept for the life of the form, alongside one data-access
    ''' object per table or view used.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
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
    Private TobWaybillsPackingslipDao As TobWaybillsPackingslipDao
    Private VobOutbounPackingslipDao As VobOutbounPackingslipDao
    Private TmtTrafficControlDao As TmtTrafficControlDao

    Private Action As Util.ActionForm
    Private o As VOB_WAYBILLS_VO1
    Private oWayBills As TOB_WAYBILLS
    Private oOutboundOrdersVo1 As VOB_OUTBOUND_ORDERS_VO1
    Private WaybillsLines As List(Of VOB_WAYBILLS_LINES_VO1)
    ''' <summary>
    ''' Three separate city records are kept, so each of the three city roles can be set on its own.
    ''' </summary>
    Private oCitiesSrc As TMT_CITIES
    Private oCitiesDelivery As TMT_CITIES
    Private oCitiesDst As TMT_CITIES


    Private oTrafficControl As VMT_TRAFFIC_CONTROL_VO1

    Private oCustomer As VMT_CUSTOMERS_VO1
    Private oPackingOrder As TOB_PACKING_ORDERS
    Private Flat As Boolean
    Private PackingIds As String
    ''' <summary>
    ''' WithEvents lets the worker's events bind through Handles clauses, so work can run off the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Private PayType As List(Of TOB_WAYBILLS_PAYMENTTYPES_VL)
    Private ContentType As List(Of TOB_WAYBILLS_CONTENTTYPES_VL)

    Private SuggestSerial As Long

    ''' <summary>
    ''' Hashtable is not generic, so keys and values are stored as Object and must be cast when read
    ''' back.
    ''' </summary>
    Private lPackingSlip As List(Of VOB_WAYBILLS_PACKINGSLIPS_VO1)
    Private htPackingSlip As Hashtable
    Private htCases As Hashtable
End Class
