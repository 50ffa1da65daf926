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
End Module
