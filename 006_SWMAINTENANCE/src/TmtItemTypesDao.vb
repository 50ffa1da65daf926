' Reads item-type rows through the MaintenanceContext passed in. GetList loads them all, while
' GetCmbList filters by owner and puts a "-" entry with ID 0 first for combo boxes.
Imports SW_MTCE_OBJECTS

Public Class TmtItemTypesDao
    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of VMT_ITEM_TYPES_VO1)
        Try
            Return (From o In Me.Context.VMT_ITEM_TYPES_VO1
                   Select o).ToList

        Catch ex As Exception

            Throw
        End Try
    End Function

    Public Function GetCmbList(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
        Try
            Dim Query = From o In Me.Context.VMT_ITEM_TYPES_VO1
                        Where o.ITT_OWNER_ID = OwnerId
                       Select o
            Dim returnList As New List(Of VMT_ITEM_TYPES_VO1)
            Dim AllData As New VMT_ITEM_TYPES_VO1
            AllData.ITT_DESCRIPTION = "-"
            AllData.ITT_ID = 0
            returnList.Add(AllData)
            ' The placeholder is added first, so selected index 0 maps to ID 0 and each real type
            ' sits one position later than in the query result.
            returnList.AddRange((Query.ToList))
            Return returnList
        Catch ex As Exception

            Throw
        End Try
    End Function

End Class
