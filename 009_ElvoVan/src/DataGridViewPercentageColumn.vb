Namespace Global.DataGridViewPercentageColumn

    ''' <summary>
    ''' A grid column whose cells draw their value, a fraction of the task (0 to 1), as a bar with the
    ''' percentage over it; the drawing is TorreVo's percentage cell.
    ''' </summary>
    Public Class DataGridViewPercentageColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            MyBase.New()
            Me.CellTemplate = New TorreVo.DataGridViewPercentageCell()
        End Sub

    End Class

End Namespace
