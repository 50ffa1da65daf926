''' <summary>
''' Data access for depot records held in a ContextInventory given to the constructor. GetList
''' returns depots not marked deleted, optionally narrowed to one state, while GetById looks up a
''' single depot by id.
''' </summary>
Public Class TmtDepotsDao

    Private Context As ContextInventory
    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_DEPOTS)
        Try
            ' A Nothing State matches every depot, so the state filter is skipped. Sorting on the
            ' lower-cased name makes the order ignore letter case.
            Dim Query = From o In Context.TMT_DEPOTS
                        Where o.DPT_DELETED = "N" AndAlso (o.DPT_STATE = State Or State = Nothing)
                        Order By o.DPT_NAME.ToLower

            Return Query.ToList

        Catch ex As Exception

            Throw ex
        End Try

    End Function

    Public Function GetById(DepotId As Long) As TMT_DEPOTS

        Try
            Dim Query = From o In Context.TMT_DEPOTS
                        Where o.DPT_ID = DepotId
                        Select o

            ' Gives Nothing when no depot has this id. Deleted depots are not filtered out here.
            Return Query.FirstOrDefault

        Catch ex As Exception

            Throw
        End Try

    End Function

End Class
