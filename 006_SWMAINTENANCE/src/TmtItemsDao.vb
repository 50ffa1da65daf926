' Looks up one item of an owner by SKU through the MaintenanceContext given to the constructor.
Imports SW_MTCE_OBJECTS

Public Class TmtItemsDao
    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function VmtItemsGetList(MaiOwnerId As Long, MaiSku As String) As VMT_ITEMS_VO1
        Try
            Dim Query = From o In Me.Context.VMT_ITEMS_VO1
                        Where o.MAI_OWNER_ID = MaiOwnerId AndAlso (o.MAI_SKU = MaiSku Or MaiSku = Nothing)
                        Select o
            ' Returns the first match, or the type's default when nothing matches, so an empty
            ' result is not an error.
            Return Query.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
