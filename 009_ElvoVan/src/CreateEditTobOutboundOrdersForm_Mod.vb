' Partial Windows Forms form that holds the controls and working state for an order screen with
' paired store and delivery groups (address, city, phone), carrier and tracking fields, and
' document and invoice fields. Dispose frees the designer's component container, then the base
' form. The data-access objects, current order, its lines and chosen city records are instance
' state that the other parts of the class share.
Imports System.Data.SqlClient
Imports FensaLia
Imports MRG.Controls.UI
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class CreateEditTobOutboundOrdersForm_Mod

    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure MyBase.Dispose runs even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' components is Nothing when the designer added no components. When disposing is
            ' False, the managed container is left alone.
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
    ''' WithEvents lets methods in other parts of this partial class attach to these controls'
    ''' events with Handles clauses.
    ''' </summary>
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GrpStore As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents LblStore2 As Label
    Friend WithEvents CmbStores2 As ComboBox
    Friend WithEvents GrpDelivery As GroupBox
    Friend WithEvents LblStore2Address As Label
    Friend WithEvents LblStore2City As Label
    Friend WithEvents LblStore2Phone As Label
    Friend WithEvents LblStoreAddress As Label
    Friend WithEvents LblStoreCity As Label
    Friend WithEvents LblStorePhone As Label
    Friend WithEvents LblStoreCityValue As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents BtnStoreCitiesSupr As Button
    Friend WithEvents BtnStoreCities As Button
    Friend WithEvents TxtStorePhone As TextBox
    Friend WithEvents TxtStoreAddress As TextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents BtnStore2CitiesSupr As Button
    Friend WithEvents BtnStore2Cities As Button
    Friend WithEvents LblStore2CityValue As Label
    Friend WithEvents TxtStore2Phone As TextBox
    Friend WithEvents TxtStore2Address As TextBox
    Friend WithEvents LblNit As Label
    Friend WithEvents LblNitValue As Label
    Friend WithEvents TlsSubstitute As ToolStripMenuItem
    Friend WithEvents TabInfo As TabPage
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


    ''' <summary>
    ''' These fields are Public, so code that opens the form can set or read back the mode, the
    ''' order and its lines.
    ''' </summary>
    Public Action As Util.ActionForm
    Public Order As TOB_OUTBOUND_ORDERS
    Public OolItems As List(Of VOB_OUTBOUND_ORDERLINES_VO1)
    Private oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' There is one city record per store group, matching the two city value labels and their
    ''' select and clear buttons.
    ''' </summary>
    Private oStoreCities As TMT_CITIES
    Private oStore2Cities As TMT_CITIES
    Private FlatLoad As Boolean
    Private _Row As DataRow
    ''' <summary>
    ''' Dim at class level declares a Private field.
    ''' </summary>
    Dim OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)

End Class
