' Builds a fixed option list for state types from resource texts, with no database query.
Imports SW_MAINTENANCE
Public Class TmtStatesDao
    Private Context As MaintenanceContext
    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub
    ''' <summary>
    ''' Gets the states Tly types.
    ''' </summary>
    Public Function GetTlyStateTypes() As List(Of ComboItemDto)
        Try
            Dim list As New List(Of ComboItemDto)

            ' The entry with an empty Value goes first, ahead of "A" and "I".
            Dim firstList As New ComboItemDto
            firstList.Value = ""
            firstList.Display = GetResxMessage("DdlFirstValueName")
            list.Add(firstList)

            Dim ComboItemDto As New ComboItemDto
            ComboItemDto.Value = "A"
            ' The wording comes from resource keys, so text changes belong in the resources, not
            ' here.
            ComboItemDto.Display = GetResxMessage("TmtStateTypesAcValue")
            list.Add(ComboItemDto)

            Dim ComboItemDto1 As New ComboItemDto
            ComboItemDto1.Value = "I"
            ComboItemDto1.Display = GetResxMessage("TmtStateTypesInValue")
            list.Add(ComboItemDto1)

            Return list

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
