''' <summary>
''' Returns plants that are not deleted, optionally only those whose PLT_STATE equals State, sorted
''' by lowercased name so letter case does not affect the order.
''' </summary>
Public Class TmtPlantsDao

    Dim Context As MaintenanceContext

    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub
    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_PLANTS)
        Try
            Dim q As IQueryable(Of TMT_PLANTS)

            q = Context.TMT_PLANTS.Where(Function(o) o.PLT_DELETED = "N" _
                                        AndAlso (o.PLT_STATE = State Or State = Nothing))

            q = q.OrderBy(Function(o) o.PLT_NAME.ToLower)

            Return q.ToList

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
