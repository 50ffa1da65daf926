' Builds a drop-down source of unit-of-measure types from the ContextMaintenance context: a
' placeholder row first, then the types whose UOT_DELETED is "N", ordered by name ignoring case.
Imports Oracle.DataAccess.Client

Public Class TmtUomTypesDao

    Dim Context As ContextMaintenance


    Public Sub New(Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TMT_UOM_TYPES_VL)

        Try
            Dim queryReturn = (From o In Context.TMT_UOM_TYPES
                                Where o.UOT_DELETED = "N"
                                Order By o.UOT_NAME.ToLower
                                Select New With {o.UOT_NAME, o.UOT_ID})
            Dim ResultList As New List(Of TMT_UOM_TYPES_VL)
            Dim resultRow As New TMT_UOM_TYPES_VL
            ' The placeholder always lands at index 0, so the list holds at least one entry even
            ' when no type matches.
            resultRow.UOT_NAME = Util.DropDownListFirstValue(0)
            resultRow.UOT_ID = Util.DropDownListFirstValue(1)
            ResultList.Add(resultRow)
            For Each row In queryReturn
                ' A fresh instance per row is needed, since re-adding resultRow would fill the
                ' list with one shared object.
                resultRow = New TMT_UOM_TYPES_VL
                resultRow.UOT_ID = row.UOT_ID
                resultRow.UOT_NAME = row.UOT_NAME
                ResultList.Add(resultRow)
            Next
            Return ResultList
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
