' Holds the designer-managed half of a partial Windows Forms class: the disposal override and the
' fields for its controls. The controls are tab pages, tool strips with labels, separators and
' buttons, panels, a table layout, list views with their column headers, text boxes with labels,
' and save, cancel and close buttons. Every control field is declared WithEvents, so handlers
' anywhere in the class can attach through Handles clauses. Two plain private fields at the end
' hold a SecurityContext and a ContextMaintenance, reachable from every member of the class,
' including its other partial parts.
Imports System.ComponentModel
Imports FensaLia

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SecurityForm_
	Inherits System.Windows.Forms.Form

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Try/Finally makes sure the base Form disposal still runs if disposing the component
		' container throws, so the window handle and child controls are released either way.
		Try
			' When disposing is False the call comes from finalization, and other managed objects
			' must not be touched. The container is also Nothing when no designer component needed
			' one, so both conditions are checked before use.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' The base class disposes the child controls in the form's Controls collection, which
			' is why the individual control fields below are not disposed one by one here.
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' With WithEvents, assigning a new control to one of these fields moves any Handles-bound
	''' handlers to the new instance and detaches them from the old one. Setting a field to Nothing
	''' silently drops those handlers.
	''' </summary>
	Friend WithEvents Label14 As Label
	Friend WithEvents Label15 As Label
	Friend WithEvents TabPage4 As TabPage
	Friend WithEvents Panel12 As Panel
	Friend WithEvents Panel13 As Panel
	Friend WithEvents ToolStrip7 As ToolStrip
	Friend WithEvents ToolStripLabel7 As ToolStripLabel
	Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
	Friend WithEvents Panel14 As Panel
	Friend WithEvents ToolStrip8 As ToolStrip
	Friend WithEvents ToolStripLabel8 As ToolStripLabel
	Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
	Friend WithEvents ToolStripButton3 As ToolStripButton
	Friend WithEvents ToolStripButton4 As ToolStripButton
	''' <summary>
	''' The two text boxes on this tab pair a name field with a filter field. The same pattern
	''' repeats with the P-prefixed boxes on the next tab.
	''' </summary>
	Friend WithEvents ATxtNombre As TextBox
	Friend WithEvents Label20 As Label
	Friend WithEvents ATxtUNameFilter As TextBox
	Friend WithEvents Label22 As Label
	Friend WithEvents TabPage5 As TabPage
	Friend WithEvents ToolStrip10 As ToolStrip
	Friend WithEvents ToolStripLabel10 As ToolStripLabel
	Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
	Friend WithEvents ToolStripButton5 As ToolStripButton
	Friend WithEvents ToolStripButton6 As ToolStripButton
	Friend WithEvents Panel15 As Panel
	Friend WithEvents ToolStrip9 As ToolStrip
	Friend WithEvents ToolStripLabel9 As ToolStripLabel
	Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
	Friend WithEvents PTxtNombre As TextBox
	Friend WithEvents Label19 As Label
	Friend WithEvents PTxtPropFilter As TextBox
	Friend WithEvents Label21 As Label
	Friend WithEvents Label23 As Label
	Friend WithEvents ColumnHeader5 As ColumnHeader
	Friend WithEvents ColumnHeader6 As ColumnHeader
	Friend WithEvents ColumnHeader7 As ColumnHeader
	Friend WithEvents ColumnHeader8 As ColumnHeader
	Friend WithEvents ColumnHeader9 As ColumnHeader
	Friend WithEvents ColumnHeader10 As ColumnHeader
	Friend WithEvents ColumnHeader11 As ColumnHeader
	Friend WithEvents ColumnHeader12 As ColumnHeader
	Friend WithEvents ColumnHeader13 As ColumnHeader
	Friend WithEvents ColumnHeader14 As ColumnHeader
	Friend WithEvents ColumnHeader15 As ColumnHeader
	Friend WithEvents ColumnHeader16 As ColumnHeader
	Friend WithEvents ColumnHeader17 As ColumnHeader
	Friend WithEvents ColumnHeader18 As ColumnHeader
	Friend WithEvents ColumnHeader19 As ColumnHeader
	Friend WithEvents ColumnHeader20 As ColumnHeader
	Friend WithEvents ColumnHeader21 As ColumnHeader
	Friend WithEvents ColumnHeader22 As ColumnHeader
	Friend WithEvents Panel3 As Panel
	Friend WithEvents BtnSave As Button
	Friend WithEvents BtnClose As Button
	Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
	Friend WithEvents UTxtDescripcion As TextBox
	Friend WithEvents LblDescription As Label
	Friend WithEvents LblPassword As Label
	Friend WithEvents LblName As Label
	Friend WithEvents TxtUPassword As TextBox
	Friend WithEvents TxtUNombre As TextBox
	Friend WithEvents LblUserAction As Label
	Friend WithEvents BtnUserCancel As Button
	Friend WithEvents Panel4 As Panel
	Friend WithEvents BtnUserSave As Button
	Friend WithEvents Panel5 As Panel
	Friend WithEvents LblPathMenu As Label
	Friend WithEvents ColumnHeader23 As ColumnHeader
	Friend WithEvents ColumnHeader24 As ColumnHeader
	Friend WithEvents ColumnHeader35 As ColumnHeader
	Friend WithEvents ColumnHeader36 As ColumnHeader
	Friend WithEvents ColumnHeader37 As ColumnHeader
	Friend WithEvents ColumnHeader38 As ColumnHeader
	Friend WithEvents ColumnHeader39 As ColumnHeader
	Friend WithEvents ColumnHeader40 As ColumnHeader
	Friend WithEvents ColumnHeader41 As ColumnHeader
	Friend WithEvents ColumnHeader42 As ColumnHeader
	Friend WithEvents ColumnHeader43 As ColumnHeader
	Friend WithEvents ColumnHeader44 As ColumnHeader
	Friend WithEvents ColumnHeader45 As ColumnHeader
	Friend WithEvents ColumnHeader46 As ColumnHeader
	Friend WithEvents ColumnHeader47 As ColumnHeader
	Friend WithEvents ColumnHeader48 As ColumnHeader
	Friend WithEvents ColumnHeader49 As ColumnHeader
	Friend WithEvents ColumnHeader50 As ColumnHeader
	Friend WithEvents ColumnHeader51 As ColumnHeader
	Friend WithEvents ColumnHeader52 As ColumnHeader
	Friend WithEvents ColumnHeader53 As ColumnHeader
	Friend WithEvents ColumnHeader54 As ColumnHeader
	Friend WithEvents ColumnHeader55 As ColumnHeader
	Friend WithEvents ColumnHeader56 As ColumnHeader
	Friend WithEvents UPanelUsuarios As Panel
	''' <summary>
	''' The user and group list views each have their own named column headers, unlike the numbered
	''' ColumnHeader fields above.
	''' </summary>
	Friend WithEvents UListViewUsers As ListView
	Friend WithEvents CUserName As ColumnHeader
	Friend WithEvents CUserDescription As ColumnHeader
	Friend WithEvents ToolStrip2 As ToolStrip
	Friend WithEvents TlsUsers As ToolStripLabel
	Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
	Friend WithEvents TlsUserNew As ToolStripButton
	Friend WithEvents TlsUserDelete As ToolStripButton
	Friend WithEvents ColumnHeader57 As ColumnHeader
	Friend WithEvents ColumnHeader58 As ColumnHeader
	Friend WithEvents ColumnHeader59 As ColumnHeader
	Friend WithEvents ColumnHeader60 As ColumnHeader
	Friend WithEvents UListViewGroups As ListView
	Friend WithEvents CUserGroupName As ColumnHeader
	Friend WithEvents CUserGroupDescription As ColumnHeader

	''' <summary>
	''' These two fields lack WithEvents, so any events they raise cannot be bound with Handles
	''' clauses and must be attached with AddHandler if needed. Their names differ by more than
	''' case, which matters because Visual Basic identifiers are case-insensitive.
	''' </summary>
	Private ctx As SecurityContext
	Private Context As ContextMaintenance

End Class
