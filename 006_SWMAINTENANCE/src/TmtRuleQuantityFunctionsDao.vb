''' <summary>
''' Returns the undeleted rule quantity functions of one task type, placed after a first entry whose
''' name and id come from Util.DropDownListFirstValue, so the list can fill a drop-down with a
''' leading default item.
''' </summary>
Public Class TmtRuleQuantityFunctionsDao

    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub
    Public Function GetCList(ByVal TaskTypeId As Long) As List(Of TMT_RULE_QUANTITY_FUNCTIONS)
        Try
            Dim Query = From o In Context.TMT_RULE_QUANTITY_FUNCTIONS Where o.RQF_DELETED = "N" AndAlso o.RQF_TASK_TYPE_ID = TaskTypeId Select o
            Dim list As New List(Of TMT_RULE_QUANTITY_FUNCTIONS)

            ' The placeholder always comes first, even when the query returns no rows. CLng fails
            ' if the second value is not numeric.
            Dim oTcoType As New TMT_RULE_QUANTITY_FUNCTIONS
            oTcoType.RQF_NAME = Util.DropDownListFirstValue()(0)
            oTcoType.RQF_ID = CLng(Util.DropDownListFirstValue()(1))
            list.Add(oTcoType)

            ' The query runs here. It has no ordering, so rows keep whatever order the database
            ' returns.
            For Each row In Query
                list.Add(row)
            Next
            Return list
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
