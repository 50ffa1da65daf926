''' <summary>
''' Objects (fields such as SKU, lot or weight) that an EAN structure line may read.
''' </summary>
Public Class TmtEanStructureObjectsDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
        Return (From o In Context.VMT_EAN_STRUCTURE_OBJECTS_VO1 Order By o.STRO_ID Select o).ToList
    End Function

    ''' <summary>The objects by alias, after the "select one" entry.</summary>
    Public Function GetCmbList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
        Dim List As New List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
        List.Add(New VMT_EAN_STRUCTURE_OBJECTS_VO1 With {.STRO_ALIAS = DropDownListFirstValue(0), .STRO_ID = DropDownListFirstValue(1)})
        List.AddRange((From o In Context.VMT_EAN_STRUCTURE_OBJECTS_VO1 Order By o.STRO_ALIAS Select o).ToList)
        Return List
    End Function
End Class
