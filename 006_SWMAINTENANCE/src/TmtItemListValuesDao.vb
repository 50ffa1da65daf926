' Reads list-value rows through the MaintenanceContext given to the constructor, either all of
' them or only those of one owner and list. GetCmbList puts a "-" entry whose ID is 0 ahead of the
' matches for combo binding.
Imports SW_MTCE_OBJECTS

Public Class TmtItemListValuesDao
    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of VMT_ITEMLIST_VALUES_VO1)
        Try
            Return (From o In Me.Context.VMT_ITEMLIST_VALUES_VO1
                   Select o).ToList

        Catch ex As Exception

            Throw
        End Try
    End Function

    Public Function GetCmbList(OwnerId As Integer, ListId As Integer) As List(Of VMT_ITEMLIST_VALUES_VO1)
        Try
            Dim Query = From o In Me.Context.VMT_ITEMLIST_VALUES_VO1
                                           Where o.ILV_OWNER_ID = OwnerId And o.ILV_LIST_ID = ListId
                                           Select o
            Dim returnList As New List(Of VMT_ITEMLIST_VALUES_VO1)
            Dim AllData As New VMT_ITEMLIST_VALUES_VO1
            AllData.ILV_DESCRIPTION = "-"
            AllData.ILV_ID = 0
            returnList.Add(AllData)
            ' The query runs here, after the placeholder, so three matching rows give four entries
            ' with ID 0 at index 0.
            returnList.AddRange((Query.ToList))
            Return returnList
        Catch ex As Exception

            Throw
        End Try
    End Function

End Class
