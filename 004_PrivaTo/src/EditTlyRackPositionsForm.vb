' Declares the designer-managed half of a Windows Forms dialog and its private working state. The
' fields cover the check boxes, buttons, panels, labels, combo box, text box and radio buttons the
' dialog shows. They also hold a security context, two Boolean flags, an owner and item record, a
' DataTable, an ID string, and lists of state, rack position type, rack type, location state and
' unit-of-measure rows. Dispose releases the component container before the base form tears itself
' down.
Imports FensaLia
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container can be Nothing when the designer adds no non-control components.
            ' disposing is False on the finalizer path, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its handle and child controls even
            ' if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control instance to one of these fields moves any
    ''' Handles-clause handlers over to it automatically.
    ''' </summary>
    Friend WithEvents ChkRackTypes As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMultireference As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTypeRackPosition As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOwner As System.Windows.Forms.CheckBox
    Friend WithEvents ChkItem As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAreaPicking As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUoms As System.Windows.Forms.CheckBox
    Friend WithEvents ChkHeightSize As System.Windows.Forms.CheckBox
    Friend WithEvents ChkWithSize As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDepthSize As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents ChkAreaSupply As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAreaInput As System.Windows.Forms.CheckBox
    Friend WithEvents CmbUoms As System.Windows.Forms.ComboBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents BtnPickingArea As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSupplyArea As System.Windows.Forms.Button
    Friend WithEvents BtnInputArea As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GrpAllowedLpns As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAllowedLpns As System.Windows.Forms.Label
    Friend WithEvents TxtAllowedLpns As System.Windows.Forms.TextBox
    Friend WithEvents ChkQtyLpns As System.Windows.Forms.CheckBox
    Friend WithEvents PnlPIA As System.Windows.Forms.Panel
    Friend WithEvents RbtPiaN As System.Windows.Forms.RadioButton
    Friend WithEvents RbtPiaYes As System.Windows.Forms.RadioButton
    Friend WithEvents ChkPIA As System.Windows.Forms.CheckBox
    Friend WithEvents LblPIA As System.Windows.Forms.Label

    Private ctx As SecurityContext
    Private FlatLoad As Boolean
    Private RangeValid As Boolean
    Private oOwner As TMT_OWNERS
    Private oItem As VMT_ITEMS_VO1
    Private dtSelect As DataTable
    Private ListIDs As String
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private RackPositionTypes As List(Of TLY_RACK_POSITIONS_TYPE_VL)
    Private RackTypes As List(Of TLY_RACK_TYPES_VL)
    Private LocationStates As List(Of TLY_LOCATION_STATES_VL)
    Private Uoms As List(Of TIN_UOMS_VL)
End Class
