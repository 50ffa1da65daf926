''' <summary>
''' The state list of TLY_STATE_TYPES, headed by an entry with an empty code that stands for any
''' state in the filters.
''' </summary>
Public Class TlyStateTypesDao
    Private Context As MtceObjectsContext

    Public Sub New(Context As MtceObjectsContext)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TLY_STATE_TYPES_VL)
        Dim list As New List(Of TLY_STATE_TYPES_VL)
        list.Add(New TLY_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = "-"})
        list.AddRange(From o In Context.TLY_STATE_TYPES Order By o.CODE)
        Return list
    End Function
End Class
