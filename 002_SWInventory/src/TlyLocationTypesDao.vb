''' <summary>
''' Supplies location types as drop-down entries: a placeholder first, then each undeleted type in
''' order of description.
''' </summary>
Public Class TlyLocationTypesDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The location types as list values, headed by the drop-down's first value.
    ''' </summary>
    Public Function GetCList() As List(Of TLY_LOCATION_TYPES_VL)
        Dim CList As New List(Of TLY_LOCATION_TYPES_VL)
        ' The placeholder takes its description from index 0 and its code from index 1 of
        ' DropDownListFirstValue(), which is called once for each field.
        CList.Add(New TLY_LOCATION_TYPES_VL With {.LCT_DESCRIPTION = DropDownListFirstValue()(0), .LCT_CODE = DropDownListFirstValue()(1)})
        ' ToList runs the query before the loop starts, and the rows keep the database sort on
        ' LCT_DESCRIPTION.
        For Each o In (From t In Context.TLY_LOCATION_TYPES Where t.LCT_DELETED = "N" Order By t.LCT_DESCRIPTION Select New With {t.LCT_CODE, t.LCT_DESCRIPTION}).ToList
            CList.Add(New TLY_LOCATION_TYPES_VL With {.LCT_CODE = o.LCT_CODE, .LCT_DESCRIPTION = o.LCT_DESCRIPTION})
        Next
        Return CList
    End Function
End Class
