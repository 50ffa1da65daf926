''' <summary>
''' Copies a sequence of objects into a DataTable by passing it to a new ObjectShredder; the
''' one-argument overload supplies no target table and no load option.
''' </summary>
Public Module CustomLINQtoDataSetMethods
    Public Function CopyToDataTable(Of T)(ByVal source As _
     IEnumerable(Of T)) As DataTable
        Return New ObjectShredder(Of T)().Shred(source, Nothing, Nothing)
    End Function
    Public Function CopyToDataTable(Of T)(ByVal source As _
     IEnumerable(Of T), ByVal table As DataTable, _
     ByVal options As LoadOption?) As DataTable
        Return New ObjectShredder(Of T)().Shred(source, table, options)
    End Function
End Module
