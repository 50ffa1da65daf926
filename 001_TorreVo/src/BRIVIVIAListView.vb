' The grid's list view for grouped data with totals, the group states it is given, and the comparer
' that orders its groups; plus the small tiles of the grouping panel.
Public Enum ListViewGroupState As Integer
    Normal = 0
    Collapsed = 1
    Hidden = 2
    NoHeader = 4
    Collapsible = 8
    Focused = 16
    Selected = 32
    SubSeted = 64
    SubSetLinkFocused = 128
End Enum

Public Class BRIVIVIAListView
    Inherits ListView

    Private _GroupState As ListViewGroupState = ListViewGroupState.Normal

    Public Sub New()
        MyBase.New()
        Me.DoubleBuffered = True
    End Sub

    ''' <summary>The state asked for the groups (Windows Forms draws every group expanded).</summary>
    Public ReadOnly Property GroupState() As ListViewGroupState
        Get
            Return _GroupState
        End Get
    End Property

    Public Sub SetGroupState(ByVal state As ListViewGroupState)
        _GroupState = state
        Me.Invalidate()
    End Sub
End Class

''' <summary>Orders list view groups by their header text, ascending or descending.</summary>
Public Class ListViewGroupSorter
    Implements IComparer

    Private ReadOnly _Orden As SortOrder

    Public Sub New(ByVal Orden As SortOrder)
        _Orden = Orden
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Resultado As Integer = String.Compare(CType(x, ListViewGroup).Header, CType(y, ListViewGroup).Header)
        If _Orden = SortOrder.Descending Then Return -Resultado
        Return Resultado
    End Function
End Class

''' <summary>A tile of the grouping panel naming one column; it shows whether it is selected.</summary>
Public Class BRIVIVIADatagridAgrupamientoControl
    Inherits Label

    Public Sub New()
        Me.AutoSize = True
        Me.BorderStyle = BorderStyle.FixedSingle
        Me.Padding = New Padding(3)
    End Sub

    Public Sub Seleccionar(ByVal Seleccionado As Boolean)
        Me.BackColor = If(Seleccionado, SystemColors.Highlight, SystemColors.Control)
        Me.ForeColor = If(Seleccionado, SystemColors.HighlightText, SystemColors.ControlText)
    End Sub
End Class

''' <summary>A tile of the grouping panel naming one value of the grouped column.</summary>
Public Class BRIVIVIADatagridAgrupamientoViewControl
    Inherits BRIVIVIADatagridAgrupamientoControl
End Class

''' <summary>The grouping panel: a tile for the column, or one for each of its values when grouped.</summary>
Public Class BRIVIVIAPanelAgrupamientoControl
    Inherits FlowLayoutPanel

    Public Sub Initialize(ByVal NombreColumna As String, ByVal AgruparColumna As Boolean, ByVal Datos As DataSet)
        Me.Controls.Clear()
        Dim Tabla As DataTable = CType(Datos, DatagridControlDataSet).Datos
        If Not AgruparColumna Then
            Me.Controls.Add(New BRIVIVIADatagridAgrupamientoControl With {.Text = Tabla.Columns(NombreColumna).Caption, .Name = NombreColumna})
            Return
        End If
        For Each Fila As DataRow In Tabla.DefaultView.ToTable(True, NombreColumna).Rows
            Me.Controls.Add(New BRIVIVIADatagridAgrupamientoViewControl With {.Text = Fila(0).ToString, .Name = Fila(0).ToString})
        Next
    End Sub
End Class
