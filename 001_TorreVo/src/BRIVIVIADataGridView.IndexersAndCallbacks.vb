Partial Class CCLDataGridView

    ' The grid's own default property (ColumnsBRIVIVIA) hides DataGridView.Item; these give back
    ' the cell at a column and row, as Me(column, row) reads it.
    Default Public Overloads Property ColumnsBRIVIVIA(ByVal columnIndex As Integer, ByVal rowIndex As Integer) As DataGridViewCell
        Get
            Return MyBase.Item(columnIndex, rowIndex)
        End Get
        Set(ByVal value As DataGridViewCell)
            MyBase.Item(columnIndex, rowIndex) = value
        End Set
    End Property

    Default Public Overloads Property ColumnsBRIVIVIA(ByVal columnName As String, ByVal rowIndex As Integer) As DataGridViewCell
        Get
            Return MyBase.Item(columnName, rowIndex)
        End Get
        Set(ByVal value As DataGridViewCell)
            MyBase.Item(columnName, rowIndex) = value
        End Set
    End Property

End Class

Public Delegate Sub SetWaitCursorCallback(ByVal control As Control, ByVal visible As Boolean)
Public Delegate Sub SetNavegationCallback(ByVal control As CCLDatagridControl)
