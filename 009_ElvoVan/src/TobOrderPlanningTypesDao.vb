' Returns order planning types as drop-down items, keeping only rows whose OPT_DELETED is "N",
' sorted by OPT_NAME, after a leading placeholder item.
Imports System.Data.Entity

Public Class TobOrderPlanningTypesDao

    Private Context As ContextOutbound
    Public Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub


    Public Function GetDropDownList() As List(Of DropDownListItem)
        Try
            ' The query is deferred and only runs against the context when the loop below
            ' enumerates it.
            Dim result = From o In Context.TOB_ORDERPLANNING_TYPES _
                         Where o.OPT_DELETED = "N" _
                         Order By o.OPT_NAME _
                         Select New With {o.OPT_ID, o.OPT_NAME}

            Dim list As New List(Of DropDownListItem)
            ' The placeholder with value 0 always comes first, so the list holds one item even
            ' when no rows match.
            list.Add(New DropDownListItem(0, ""))
            For Each item In result
                Dim ddItem As New DropDownListItem()
                ddItem.Value = item.OPT_ID
                ddItem.Display = item.OPT_NAME
                list.Add(ddItem)
            Next

            Return list

        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class
