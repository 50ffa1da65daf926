' Designer-side half of a Windows Forms form that releases its component container on disposal and
' declares its controls. The controls are grouped into label printing, validity, cross-dock
' location, task and dispatch options, and process stage and order type. Alongside them it holds
' the form's working state: security and maintenance contexts, a task-type configuration
' data-access object and record, an action value, owner-depot and item view objects, a load flag
' and two location descriptions.
Imports System.CodeDom
Imports SW_TESTING

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class QueryOwnerDepotsForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws, so
        ' the form itself is still released.
        Try
            ' Components are released only on explicit disposal, and only when a container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrbPrintLabels As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPrintLabels As System.Windows.Forms.Label
    Friend WithEvents ChkPrintLabels As System.Windows.Forms.CheckBox
    Friend WithEvents GrbValidity As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblValidity As System.Windows.Forms.Label
    Friend WithEvents TxtValidity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The cross-dock location group pairs a location type combo with a code text box and a button.
    ''' </summary>
    Friend WithEvents GrbLocationCrsDock As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblLocationTypeCrsDock As System.Windows.Forms.Label
    Friend WithEvents TxtCodeLocationCsrDock As System.Windows.Forms.TextBox
    Friend WithEvents BtnCrsDock As System.Windows.Forms.Button
    Friend WithEvents CmbLocationTypeCrsDock As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkCartonizacionCxS As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTipoTareaDespacho As System.Windows.Forms.ComboBox
    Friend WithEvents ChkEnableTaskPicking As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEnableTaskPallet As System.Windows.Forms.CheckBox
    Friend WithEvents LblEnableTaskPicking As System.Windows.Forms.Label
    Friend WithEvents LblEnableTaskPallet As System.Windows.Forms.Label
    ''' <summary>
    ''' This row repeats that layout for process stage type, with a separate combo for process order
    ''' type.
    ''' </summary>
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents LblProcesstage_type As Label
    Friend WithEvents TxtProcesstage_type As TextBox
    Friend WithEvents BtnProcesstage_type As Button
    Friend WithEvents CmbProcesstage_type As ComboBox
    Friend WithEvents CmbProcessorder_type As ComboBox
    Friend WithEvents LblProcessorder_type As Label

    ''' <summary>
    ''' None of these fields has an initializer, so each is Nothing until assigned.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    Private TmtTaskTypesConfigDao As TmtTaskTypesConfigDao
    Private oTaskTypesConfig As TMT_TASKTYPES_CONFIG
    Private Action As PrivaTo.Util.ActionForm


    ''' <summary>
    ''' At class level, Dim declares private fields.
    ''' </summary>
    Dim o As VMT_OWNER_DEPOTS_VO1

    ''' <summary>
    ''' FlatLoad starts as False.
    ''' </summary>
    Dim FlatLoad As Boolean
    Dim item As VMT_ITEMS_VO1

    Private LocationDescription As String

    ''' <summary>
    ''' This is kept apart from LocationDescription so the cross-dock location has its own
    ''' description.
    ''' </summary>
    Private LocationDescriptionCrsDock As String
End Class
