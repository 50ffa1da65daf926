Imports System.Runtime.CompilerServices

''' <summary>
''' Lets the DAOs sort a query by a sort expression ("NAME DESC") as q.OrderBy(expression),
''' through Util.OrderBy.
''' </summary>
Public Module UtilExtensions
    <Extension>
    Public Function OrderBy(Of T)(ByVal source As IQueryable(Of T), ByVal sortExpression As String) As IQueryable(Of T)
        Return Util.OrderBy(source, sortExpression)
    End Function

    ''' <summary>Lets the forms style a grid column as Grid.ApplyCustomStyleDColumn(...), through
    ''' Util.ApplyCustomStyleDColumn.</summary>
    <Extension>
    Public Sub ApplyCustomStyleDColumn(ByVal Dgv As DataGridView, ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer, Optional ByVal IsReadOnly As Boolean = True, Optional ByVal Color As Color = Nothing, Optional ByVal IsNumber As Boolean = False, Optional ByVal IsMoney As Boolean = False)
        Util.ApplyCustomStyleDColumn(Dgv, ColumnName, Header, Width, Index, IsReadOnly, Color, IsNumber, IsMoney)
    End Sub

    ''' <summary>The forms' unqualified GetResxMessage: a member of a module of this namespace comes
    ''' before those of imported ones (TorreVo's CCLUtilidades has one that reads TorreVo's own
    ''' language file), so every form reads this part's texts through Util.GetResxMessage.</summary>
    Public Function GetResxMessage(ByVal Key As String) As String
        Return Util.GetResxMessage(Key)
    End Function
End Module
