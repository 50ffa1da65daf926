''' <summary>
''' Converts between a grid row (DataRow) and a row object of the same column names, for the forms
''' that one caller opens with a DataRow and another with the row object.
''' </summary>
Public Module EntityRows

    ''' <summary>
    ''' A new T with each property copied from the column of the same name (DBNull left out).
    ''' </summary>
    Public Function RowToObject(Of T As New)(Row As DataRow) As T
        If Row Is Nothing Then Return Nothing
        Dim o As New T
        For Each p In GetType(T).GetProperties()
            If p.CanWrite AndAlso Row.Table.Columns.Contains(p.Name) AndAlso Not IsDBNull(Row(p.Name)) Then
                Dim target = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                p.SetValue(o, Convert.ChangeType(Row(p.Name), target))
            End If
        Next
        Return o
    End Function

    ''' <summary>
    ''' A DataRow (of a one-row table) holding the object's scalar properties, empty values as "" or 0
    ''' as the query grids give them.
    ''' </summary>
    Public Function ObjectToRow(o As Object) As DataRow
        If o Is Nothing Then Return Nothing
        Dim dt As New DataTable
        Dim props = o.GetType().GetProperties().Where(Function(p) p.PropertyType.IsValueType OrElse p.PropertyType Is GetType(String)).ToList
        For Each p In props
            dt.Columns.Add(p.Name, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
        Next
        Dim r = dt.NewRow()
        For Each p In props
            r(p.Name) = If(p.GetValue(o), If(p.PropertyType Is GetType(String), "", Activator.CreateInstance(dt.Columns(p.Name).DataType)))
        Next
        dt.Rows.Add(r)
        Return r
    End Function

End Module
