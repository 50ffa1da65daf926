Imports System.ComponentModel

''' <summary>
''' A combo box whose list is a tree: the host inserts nodes (name, value, parent value), builds the
''' tree from a root value, and reads the chosen node's value and text. Clicking the control raises
''' Click (the host fills the nodes there) and then drops the tree down in a BRIVIVIATreeViewDialog.
''' </summary>
Public Class CCLComboBoxTreeViewControl
    Inherits UserControl

    Private ReadOnly txtTexto As New TextBox With {.ReadOnly = True, .Dock = DockStyle.Fill, .BackColor = SystemColors.Window}
    Private ReadOnly btnDesplegar As New Button With {.Dock = DockStyle.Right, .Width = 20, .FlatStyle = FlatStyle.Flat}
    Private ReadOnly dlgArbol As New BRIVIVIATreeViewDialog With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
    Private ReadOnly dtNodos As New DataTable("Nodos")

    Private _SelectedNode As TreeNode = Nothing
    Private _SelectedValue As String = String.Empty
    Private _SelectedText As String = String.Empty

    Public Sub New()
        dtNodos.Columns.Add("nombre", GetType(String))
        dtNodos.Columns.Add("valor", GetType(String))
        dtNodos.Columns.Add("padre", GetType(String))
        btnDesplegar.Image = My.Resources.FlechaCombo
        Me.Controls.Add(txtTexto)
        Me.Controls.Add(btnDesplegar)
        Me.Height = CCLHeightMin
        AddHandler txtTexto.Click, AddressOf Desplegar
        AddHandler btnDesplegar.Click, AddressOf Desplegar
        AddHandler dlgArbol.tvComboBox.NodeMouseClick, AddressOf tvComboBox_NodeMouseClick
        AddHandler dlgArbol.tvComboBox.KeyDown, AddressOf tvComboBox_KeyDown
        AddHandler dlgArbol.Deactivate, Sub() CCLTreeViewVisible = False
    End Sub

    Public Property CCLDefaultNodeName As String = "Seleccione..."
    Public Property CCLDefaultNodeValue As String = "-1"
    Public Property CCLHeightMax As Integer = 260
    Public Property CCLHeightMin As Integer = 21
    Public Property CCLWidthMax As Integer = 260
    ''' <summary>The width the drop-down tree gains over the control's own width.</summary>
    Public Property CCLTreeViewWithIncrement As Integer = 100
    Public Property CCLTreeViewSize As Size = New Size(340, 260)

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property CCLSelectedNode As TreeNode
        Get
            Return _SelectedNode
        End Get
        Set(ByVal value As TreeNode)
            Seleccionar(value)
        End Set
    End Property

    Public Property CCLSelectedText As String
        Get
            Return _SelectedText
        End Get
        Set(ByVal value As String)
            _SelectedText = value
            txtTexto.Text = value
        End Set
    End Property

    ''' <summary>The chosen node's value; setting it chooses the node that has it (Nothing when none is chosen).</summary>
    Public Property CCLSelectedValue As String
        Get
            If _SelectedNode Is Nothing AndAlso String.IsNullOrEmpty(_SelectedValue) Then Return Nothing
            Return _SelectedValue
        End Get
        Set(ByVal value As String)
            Dim Nodos() As TreeNode = If(String.IsNullOrEmpty(value), New TreeNode() {}, dlgArbol.tvComboBox.Nodes.Find(value, True))
            If Nodos.Length > 0 Then
                Seleccionar(Nodos(0))
            Else
                _SelectedNode = Nothing
                _SelectedValue = If(value, String.Empty)
                CCLSelectedText = String.Empty
            End If
        End Set
    End Property

    ''' <summary>Shows or hides the drop-down tree under the control.</summary>
    <Browsable(False)>
    Public Property CCLTreeViewVisible As Boolean
        Get
            Return dlgArbol.Visible
        End Get
        Set(ByVal value As Boolean)
            If value = dlgArbol.Visible Then Return
            If value AndAlso Me.IsHandleCreated Then
                Dim Ancho As Integer = Math.Max(Math.Min(Me.Width + CCLTreeViewWithIncrement, Math.Max(CCLWidthMax, CCLTreeViewSize.Width)), Me.Width)
                Dim Alto As Integer = Math.Max(Math.Min(CCLTreeViewSize.Height, CCLHeightMax), CCLHeightMin)
                dlgArbol.Bounds = New Rectangle(Me.PointToScreen(New Point(0, Me.Height)), New Size(Ancho, Alto))
                dlgArbol.Show(Me.FindForm())
                dlgArbol.tvComboBox.SelectedNode = _SelectedNode
                dlgArbol.tvComboBox.Focus()
            ElseIf Not value Then
                dlgArbol.Hide()
            End If
        End Set
    End Property

    Public Sub NodesClear()
        dtNodos.Rows.Clear()
        dlgArbol.tvComboBox.Nodes.Clear()
        _SelectedNode = Nothing
    End Sub

    Public Sub InsertNode(ByVal Nombre As String, ByVal Valor As Object, ByVal Padre As String)
        dtNodos.Rows.Add(Nombre, Convert.ToString(Valor), Padre)
    End Sub

    ''' <summary>Adds under Nodo (the tree itself when Nothing) the nodes whose parent is Raiz, and theirs below them.</summary>
    Public Sub CreateNodes(ByVal Raiz As String, ByVal Nodo As TreeNode)
        Dim Nodos As TreeNodeCollection = If(Nodo Is Nothing, dlgArbol.tvComboBox.Nodes, Nodo.Nodes)
        For Each Fila As DataRow In dtNodos.Select("padre = '" & Raiz.Replace("'", "''") & "'")
            Dim Nuevo As TreeNode = Nodos.Add(CStr(Fila("valor")), CStr(Fila("nombre")))
            Nuevo.Tag = Fila("valor")
            If CStr(Fila("valor")) <> Raiz Then CreateNodes(CStr(Fila("valor")), Nuevo)
        Next
    End Sub

    Public Sub ExpandAllNodes()
        dlgArbol.tvComboBox.ExpandAll()
    End Sub

    Private Sub Seleccionar(ByVal Nodo As TreeNode)
        _SelectedNode = Nodo
        _SelectedValue = If(Nodo Is Nothing, String.Empty, CStr(Nodo.Tag))
        CCLSelectedText = If(Nodo Is Nothing, String.Empty, Nodo.Text)
    End Sub

    Private Sub Desplegar(sender As Object, e As EventArgs)
        OnClick(e)
        CCLTreeViewVisible = Not CCLTreeViewVisible
    End Sub

    Private Sub tvComboBox_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
        If e.X < e.Node.Bounds.Left Then Return
        Seleccionar(e.Node)
        CCLTreeViewVisible = False
    End Sub

    Private Sub tvComboBox_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso dlgArbol.tvComboBox.SelectedNode IsNot Nothing Then
            Seleccionar(dlgArbol.tvComboBox.SelectedNode)
            CCLTreeViewVisible = False
        ElseIf e.KeyCode = Keys.Escape Then
            CCLTreeViewVisible = False
        End If
    End Sub
End Class

''' <summary>A bar that shows or hides the host's header panel (CCLPanelEncabezado) when clicked.</summary>
Public Class CCLSplitterControl
    Inherits UserControl

    Private ReadOnly btnMinimizar As New Button With {.Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat, .TabStop = False}
    Private _PanelEncabezado As Panel = Nothing

    Public Sub New()
        btnMinimizar.FlatAppearance.BorderSize = 0
        Me.Controls.Add(btnMinimizar)
        Me.Height = 12
        AddHandler btnMinimizar.Click, Sub(s, e) Alternar()
        MostrarFlecha()
    End Sub

    <Browsable(False)>
    Public Property CCLPanelEncabezado As Panel
        Get
            Return _PanelEncabezado
        End Get
        Set(ByVal value As Panel)
            _PanelEncabezado = value
            MostrarFlecha()
        End Set
    End Property

    Private Sub Alternar()
        If _PanelEncabezado Is Nothing Then Return
        _PanelEncabezado.Visible = Not _PanelEncabezado.Visible
        MostrarFlecha()
    End Sub

    ''' <summary>An arrow up while the panel shows (click hides it), down while it is hidden.</summary>
    Private Sub MostrarFlecha()
        btnMinimizar.Image = If(_PanelEncabezado Is Nothing OrElse _PanelEncabezado.Visible, My.Resources.Ascendente, My.Resources.Descendente)
    End Sub
End Class

Namespace PublicValues
    ''' <summary>What a create/edit form is opened for (the same values as each part's Util.ActionForm).</summary>
    Public Enum ActionForm As Integer
        AddAction = 0
        EditAction = 1
    End Enum
End Namespace
