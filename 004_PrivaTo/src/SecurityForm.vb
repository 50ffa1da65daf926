' Declares a Windows Forms form with controls for listing resources and group resources: list
' views with column headers, tool strips whose buttons are named for adding and deleting, text
' boxes for name, description and a name filter, and layout panels. It also holds a security
' context, a maintenance context, a service, a set of data-access objects and five hashtables.
' Dispose releases the component container before the base form tears down.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SecurityForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' from finalization, and is skipped when no container was ever created.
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
    ''' WithEvents lets handlers bind to these controls through Handles clauses; each field stays
    ''' Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents LbGroupSubtitle As System.Windows.Forms.Label
    Friend WithEvents PnlResourcesRight2 As System.Windows.Forms.Panel
    Friend WithEvents PnlResourcesGroups As System.Windows.Forms.Panel
    Friend WithEvents LswGroupResources As PrivaTo.MyListView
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
    Friend WithEvents LswResources As PrivaTo.MyListView
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' ctx and Context are distinct fields of different types. The FensaLia qualifier keeps
    ''' SecurityContext from resolving against this namespace.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Context, ServiceMaintenance and the data-access fields below have no initializers, so each
    ''' is Nothing until assigned and any member access before that throws NullReferenceException.
    ''' </summary>
    Private Context As ContextMaintenance
    Private ServiceMaintenance As IServiceMaintenance
    Private TscUserDao As TscUserDao
    Private TscGroupDao As TscGroupDao
    Private TscGroupMembersDao As TscGroupMembersDao
    Private TscResourcesDao As TscResourcesDao
    Private TscDepotMembersDao As TscDepotMembersDao
    Private TscGroupResourcesDao As TscGroupResourcesDao
    Private TmtDepotsDao As TmtDepotsDao
    Private TmtOwnersDao As TmtOwnersDao
    Private TscOwnerMembersDao As TscOwnerMembersDao

#Region "SECTION BACKGROUNDWORKER"

#End Region

    ''' <summary>
    ''' These tables are created empty with each form instance and are not shared between instances.
    ''' Hashtable stores keys and values as Object, so any read needs a cast, and a missing key
    ''' returns Nothing instead of throwing.
    ''' </summary>
    Private hUsersMembers As New Hashtable
    Private hGroupsMembers As New Hashtable
    Private hGroupResources As New Hashtable
    Private hDepotMembers As New Hashtable
    Private hOwnerMembers As New Hashtable

End Class
