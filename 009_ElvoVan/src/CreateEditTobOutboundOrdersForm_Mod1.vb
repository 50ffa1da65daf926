' Declares the controls and private state of a Windows form, and releases its designer component
' container when the form is disposed. The class is partial, implements
' TorreVo.CCLIDatagridControl and holds a TorreVo.CCLDatagridControl instance. Besides the
' controls, it keeps data-access objects, the public Action, Order and OolItems members, and lists
' of outbound types and units of measure.
Imports Util
Imports FensaLia
Imports ElvoVan.DaoHelper
Imports TorreVo
Imports System.ComponentModel
Imports Waybills

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateEditTobOutboundOrdersForm_Mod1
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call, where disposing is True,
            ' and only if it exists; the Nothing check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnStoreCitiesSupr As System.Windows.Forms.Button
    Friend WithEvents BtnStoreCities As System.Windows.Forms.Button
    Friend WithEvents TxtStorePhone As System.Windows.Forms.TextBox
    Friend WithEvents TxtStoreAddress As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnStore2CitiesSupr As System.Windows.Forms.Button
    Friend WithEvents BtnStore2Cities As System.Windows.Forms.Button
    Friend WithEvents LblStore2CityValue As System.Windows.Forms.Label
    Friend WithEvents TxtStore2Phone As System.Windows.Forms.TextBox
    Friend WithEvents TxtStore2Address As System.Windows.Forms.TextBox
    Friend WithEvents LblNit As System.Windows.Forms.Label
    Friend WithEvents LblNitValue As System.Windows.Forms.Label
    Friend WithEvents TlsSubstitute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabInfo As System.Windows.Forms.TabPage
    Friend WithEvents lblCarrierType As Label
    Friend WithEvents txtTrackingNumber As TextBox
    Friend WithEvents cmbTransporte As ComboBox
    Friend WithEvents lblTrackingNumber As Label
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents LblDocument2 As Label
    Friend WithEvents TxtDocument2 As TextBox
    Friend WithEvents TxtInvoice As TextBox
    Friend WithEvents LblInvoice As Label
    Friend WithEvents LblRoot As Label
    Friend WithEvents CCLDatagridControl1 As TorreVo.CCLDatagridControl

#Region "Atributos"
    ''' <summary>
    ''' These DAO fields have no initializers, so each stays Nothing until it is assigned.
    ''' </summary>
    Private ctx As SecurityContext
    Private Context As ContextOutbound
    Private TobOutboundOrdersDao As TobOutboundOrdersDao
    Private TobOutboundOrderLinesDao As TobOutboundOrderLinesDao
    Private TmtCustomersDao As TmtCustomersDao
    Private TmtOutboundTypesDao As TmtOutboundTypesDao
    Private TmtOutboundOrderStaresDao As TmtOutboundOrderStaresDao
    Private TmtStoresDao As TmtStoresDao
    Private TmtCitiesDao As TmtCitiesDao
    Private TmtAdittionalInformationDao As TmtAdittionalInformationDao
    Private TinUomsDao As TinUomsDao

    ''' <summary>
    ''' These members are Public, so code outside the form can read and assign them directly.
    ''' </summary>
    Public Action As Util.ActionForm
    Public Order As TOB_OUTBOUND_ORDERS
    Public OolItems As List(Of VOB_OUTBOUND_ORDERLINES_VO1)

    Private oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' The two city references are separate fields, so each can be set or cleared on its own.
    ''' </summary>
    Private oStoreCities As TMT_CITIES
    Private oStore2Cities As TMT_CITIES
    Private FlatLoad As Boolean
    Private _Row As DataRow

    Private OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)
    Private UoMList As List(Of TIN_UOMS)
    ''' <summary>
    ''' The three Integer fields start at 0 until they are assigned.
    ''' </summary>
    Private numDia As Integer
    Private numMes As Integer
    Private numAnio As Integer

    Private boolValidandoFechas As Boolean

#End Region

End Class
