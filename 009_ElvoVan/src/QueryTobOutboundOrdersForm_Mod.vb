Imports System.ComponentModel
Imports TorreVo
Imports ElvoVan.MRO_MODULES
Imports ElvoVan.RestClientSw

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class QueryTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container holds only designer-created components and stays Nothing when none
            ' were added. It is disposed only on an explicit Dispose call, never from the
            ' finalizer path where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still released even when disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblStore As Label
    Friend WithEvents CmbStores As ComboBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents CmbCity As ComboBox
    Friend WithEvents LblCity As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents BtnCustomersSupr As Button
    Friend WithEvents BtnCustomers As Button
    Friend WithEvents LblCustomerValue As Label
    Friend WithEvents LblCustomer As Label
    Friend WithEvents CCLDatagridControl1 As CCLDatagridControl
    Friend WithEvents BtnSearch As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents PanelDetail As Panel
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents Panel2 As Panel

    Private ctx As FensaLia.SecurityContext

    ''' <summary>
    ''' Generic service to consume the api methods used for the OutboundOrders
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound

    ''' <summary>
    ''' Service Customers
    ''' </summary>
    Private oCustomer As VMT_CUSTOMERS_VO1

    ''' <summary>
    ''' Variable para que muestra la opcion de impresion de labels.
    ''' </summary>
    Private OutboundOrdersPrintLabels As String
    Private boolInboundOrdersPrintLabels As Boolean
    Private InboundProcessOrdersLbl As String
    Private boolInboundProcessOrders As Boolean
    Private OutboundOrdersPrintInvoiceVtuLabels As String
    Private boolOutboundOrdersPrintInvoiceVtuLabels As Boolean
    Private OutboundOrdersCancel As String
    Private boolCancelOrdersLabels As Boolean
    Private ReleaseOrderBookinng As String
    Private boolReleaseOrderBookinng As Boolean
    Private OutboundOrdersPos As String
    Private boolOutboundOrdersPos As Boolean


    ''' <summary>
    ''' Lista de recursos.
    ''' </summary>
    Private Resources As List(Of String)

    ''' <summary>
    ''' Because this field is WithEvents, assigning a new worker to it moves the Handles-bound
    ''' handlers from the old instance to the new one. Setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As BackgroundWorker

    ''' <summary>
    ''' Lista temporal de tipos de documento
    ''' </summary>
    Private OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)


    ''' <summary>
    ''' Lista temporal de estados de documento
    ''' </summary>
    Private OutboundStates As List(Of TMT_OUTBOUNDORDER_STATES_VL)

    ''' <summary>
    ''' Lista temporal de ciudades
    ''' </summary>
    Private Cities As List(Of TMT_CITIES_VL)

    ''' <summary>
    ''' Listado de rangos usados por el aplicativo
    ''' </summary>
    Private ListRange As List(Of TMT_GET_RESULTS_VL)

    ''' <summary>
    ''' Indice de la columna seleccionada para ordamiento
    ''' </summary>
    Private SelectedColumnIndex As Integer

    ''' <summary>
    ''' Dirección del ordenamiento de columna.
    ''' </summary>
    Private SortGlyphDirection As SortOrder

End Class
