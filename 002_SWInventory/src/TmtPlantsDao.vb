''' <summary>
''' Reads plants through the inventory context given at construction, either as a list of undeleted
''' plants ordered by name or as a single plant by id.
''' </summary>
Public Class TmtPlantsDao
    Private Context As ContextInventory
    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub


    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_PLANTS)
        Try
            ' Only rows whose deleted flag is "N" are kept. Leaving State unset removes the state
            ' filter. Sorting on the lower-cased name keeps "alpha" and "Beta" in alphabetical
            ' order regardless of case.
            Dim v = From o In Context.TMT_PLANTS
                    Where o.PLT_DELETED = "N" _
                    AndAlso (o.PLT_STATE = State Or State = Nothing)
                    Order By o.PLT_NAME.ToLower


            Return v.ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetById(PlantId As Long) As TMT_PLANTS

        Try
            Dim v = From o In Context.TMT_PLANTS
                    Where o.PLT_ID = PlantId
                    Select o

            ' Deleted plants are found too; returns Nothing for an unknown id.
            Return v.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
