' Designer-side half of a Windows Forms form. It owns the component container and releases it on
' disposal, and it declares the form's controls as WithEvents fields: combo boxes, labels,
' buttons, panels, group boxes, a table layout, a text box and two radio buttons. It also holds
' private state that the form's other code uses: a security context, two Boolean flags, an owner
' object, an item object and several typed lookup lists.
Imports System.ComponentModel
Imports FensaLia
Imports FensaLia.Common.Classes
Imports FensaLia.Common.Enumerations
Imports TrafficLight.TL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateTlyRackPositionsForm_Mod
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form cleanup still runs even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. Components is also Nothing when the designer added nothing that needs
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same disposing flag up so the base Form releases its own resources on
            ' both paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, and Friend
    ''' makes them reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents LblRackTypes As System.Windows.Forms.Label
    Friend WithEvents CmbRackTypes As System.Windows.Forms.ComboBox
    Friend WithEvents CmbUoms As System.Windows.Forms.ComboBox
    Friend WithEvents LblUomHeight As System.Windows.Forms.Label
    Friend WithEvents LblUomWidth As System.Windows.Forms.Label
    Friend WithEvents LblUomDepth As System.Windows.Forms.Label
    Friend WithEvents LblTotalDimensions As System.Windows.Forms.Label
    Friend WithEvents LblTotalDimensionsValue As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents LblUomTotalDimensions As System.Windows.Forms.Label
    Friend WithEvents LblTotalDepth As System.Windows.Forms.Label
    Friend WithEvents LblTotalDepthValue As System.Windows.Forms.Label
    Friend WithEvents LblItem As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents BtnOwners As System.Windows.Forms.Button
    Friend WithEvents LblItemValue As System.Windows.Forms.Label
    Friend WithEvents BtnItems As System.Windows.Forms.Button
    Friend WithEvents GrpAbstract As System.Windows.Forms.GroupBox
    Friend WithEvents LblTotalRackPositionsValue As System.Windows.Forms.Label
    Friend WithEvents LblTotalRackPositions As System.Windows.Forms.Label
    Friend WithEvents PnlResult As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents BtnOwnersSupr As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents BtnItemsSupr As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents BtnPickingArea As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSupplyArea As System.Windows.Forms.Button
    Friend WithEvents BtnInputArea As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbAreaSupply As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAreaInput As System.Windows.Forms.ComboBox
    Friend WithEvents GrpAllowedLpns As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAllowedLpns As System.Windows.Forms.Label
    Friend WithEvents TxtAllowedLpns As System.Windows.Forms.TextBox
    Friend WithEvents LblPIA As System.Windows.Forms.Label
    Friend WithEvents PnlPIA As System.Windows.Forms.Panel
    Friend WithEvents RbtPiaN As System.Windows.Forms.RadioButton
    Friend WithEvents RbtPiaYes As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Security context held for the form. Nothing in this class assigns it, so it is Nothing until
    ''' other code sets it.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Both flags start as False, the default for Boolean fields in Visual Basic.
    ''' </summary>
    Private FlatLoad As Boolean
    Private RangeValid As Boolean
    ''' <summary>
    ''' Both object fields start as Nothing, so code reading them must first check that they have
    ''' been assigned.
    ''' </summary>
    Private oOwner As TMT_OWNERS
    Private oItem As VMT_ITEMS_VO1

#Region "Asynchronous methods"

    ''' <summary>
    ''' These lists also start as Nothing rather than empty. Any code that enumerates them before
    ''' they are filled would throw a NullReferenceException.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Sections As List(Of TLY_SECTIONS_VL)
    Private RackPositionTypes As List(Of TLY_RACK_POSITIONS_TYPE_VL)
    Private PairOddList As List(Of TLY_RACK_POSITIONS_COL_VL)
    Private RackTypes As List(Of TLY_RACK_TYPES_VL)
    Private LocationStates As List(Of TLY_LOCATION_STATES_VL)
    Private Uoms As List(Of TIN_UOMS_VL)

#End Region

End Class
