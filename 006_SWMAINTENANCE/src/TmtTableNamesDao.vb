''' <summary>
''' Names of the tables and views of the database schema and of their columns, for choosing
''' restriction objects and attributes.
''' </summary>
Public Class TmtTableNamesDao
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>The tables and views of the schema, by name, after the "select one" entry.</summary>
    Public Function GetByCList() As List(Of ComboItemTextDto)
        Dim List As New List(Of ComboItemTextDto)
        List.Add(New ComboItemTextDto(DropDownListFirstValue(1), DropDownListFirstValue(0)))
        For Each Name In Context.Database.SqlQuery(Of String)("SELECT OBJECT_NAME FROM USER_OBJECTS WHERE OBJECT_TYPE IN ('TABLE', 'VIEW') ORDER BY 1").ToList
            List.Add(New ComboItemTextDto(Name, Name))
        Next
        Return List
    End Function

    ''' <summary>The columns of a table or view, in their order, after the "select one" entry.</summary>
    Public Function GetCListColumns(ObjectName As String) As List(Of ComboItemTextDto)
        Dim List As New List(Of ComboItemTextDto)
        List.Add(New ComboItemTextDto(DropDownListFirstValue(1), DropDownListFirstValue(0)))
        For Each Name In Context.Database.SqlQuery(Of String)("SELECT COLUMN_NAME FROM USER_TAB_COLUMNS WHERE TABLE_NAME = UPPER(:name) ORDER BY COLUMN_ID", New Oracle.DataAccess.Client.OracleParameter("name", ObjectName)).ToList
            List.Add(New ComboItemTextDto(Name, Name))
        Next
        Return List
    End Function
End Class
