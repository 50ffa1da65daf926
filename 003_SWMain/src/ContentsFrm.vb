''' <summary>
''' Help contents: the main window's menu as a tree of the options the user may open; a double
''' click on an option opens it as the menu would.
''' </summary>
Public Class ContentsFrm
    Inherits Form

    Friend WithEvents TreeContents As New TreeView With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Contenido"
        Controls.Add(TreeContents)
    End Sub

    Private Sub ContentsFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim parent As Form = If(MdiParent, AppModule._MenuFrm)
        If parent.MainMenuStrip IsNot Nothing Then AddItems(parent.MainMenuStrip.Items, TreeContents.Nodes)
        TreeContents.ExpandAll()
    End Sub

    Private Sub AddItems(Items As ToolStripItemCollection, Nodes As TreeNodeCollection)
        For Each it As ToolStripItem In Items
            Dim mi = TryCast(it, ToolStripMenuItem)
            ' The maximized child's icon and buttons join the menu without a text: not an option.
            If mi Is Nothing OrElse Not mi.Available OrElse String.IsNullOrEmpty(mi.Text) Then Continue For
            Dim n = Nodes.Add(mi.Text.Replace("&", ""))
            n.Tag = mi
            AddItems(mi.DropDownItems, n.Nodes)
        Next
    End Sub

    Private Sub TreeContents_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeContents.NodeMouseDoubleClick
        Dim mi = CType(e.Node.Tag, ToolStripMenuItem)
        If mi.DropDownItems.Count = 0 Then mi.PerformClick()
    End Sub
End Class
