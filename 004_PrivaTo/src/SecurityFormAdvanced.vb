' Declares the designer-managed half of a Windows Forms form that shows resources and group
' resources in list views, with toolbars, a name filter box, a resource type combo box and name
' and description text boxes. It also holds fields for a security context, a maintenance context
' and data access objects for users, groups, members, resources, depots and owners. None of these
' fields is assigned here, so each stays Nothing until another part of the class sets it. Dispose
' releases the designer's component container before the base form cleans up.
Imports FensaLia
Imports PrivaTo.SWSecurity
Imports PrivaTo.GlobalFunctions
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SecurityFormAdvanced
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components is Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs last so the form's own handles are released after its components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LbGroupSubtitle As System.Windows.Forms.Label
    Friend WithEvents PnlResourcesRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlResourcesGroups As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both resource lists, this one and LswResources, use MyListView instead of the standard
    ''' ListView.
    ''' </summary>
    Friend WithEvents LswGroupResources As MyListView
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsGroupResources As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsGroupResourcesNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsGroupResourcesDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents PnlResourcesRight1 As System.Windows.Forms.Panel
    Friend WithEvents GrpDataResources As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtResourcesName As System.Windows.Forms.TextBox
    Friend WithEvents LblResourcesName As System.Windows.Forms.Label
    Friend WithEvents TxtResourcesDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblResourcesDescription As System.Windows.Forms.Label
    Friend WithEvents PnlResourcesLeft As System.Windows.Forms.Panel
    Friend WithEvents TxtResourcesNameFilter As System.Windows.Forms.TextBox
    Friend WithEvents PnlResources As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents TlsResources As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlsResourcesNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlsResourceDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LbResourceSubtitle As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PnlOwnersRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlOwnersMemebers As System.Windows.Forms.Panel
    Friend WithEvents LswResources As MyListView
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbResourceTypes As System.Windows.Forms.ComboBox
    Friend WithEvents chkLooked As System.Windows.Forms.CheckBox

    Dim ctx As SecurityContext

#Region "DB Variables"

    Dim Context As ContextMaintenance

    ''' <summary>
    ''' Each field has the same name as its type, so inside this class the bare name refers to the
    ''' field.
    ''' </summary>
    Dim TscUserDao As TscUserDao
    Dim TscGroupDao As TscGroupDao
    Dim TscGroupMembersDao As TscGroupMembersDao
    Dim TscResourcesDao As TscResourcesDao
    Dim TscDepotMembersDao As TscDepotMembersDao
    Dim TscGroupResourcesDao As TscGroupResourcesDao
    Dim TmtDepotsDao As TmtDepotsDao
    Dim TmtOwnersDao As TmtOwnersDao
    Dim TscOwnerMembersDao As TscOwnerMembersDao
#End Region

#Region "Variables"

    ''' <summary>
    ''' No initializer, so the list is Nothing until it is created elsewhere.
    ''' </summary>
    Private Resources As List(Of String)
#End Region

#Region "Hashes"
#End Region

End Class
