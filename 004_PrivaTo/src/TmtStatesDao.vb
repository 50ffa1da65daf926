Imports System.Resources
''' <summary>
''' The record states offered in the state combos, with their texts from the language file.
''' </summary>
Public Class TmtStatesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Three entries in this order: the empty code ("select"), then "A", then "I".
    ''' </summary>
    Public Function GetTlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
        Dim stateTypeList As New List(Of TLY_STATE_TYPES_VL)
        Using rs = New ResXResourceSet(My.Resources.langFile)
            stateTypeList.Add(New TLY_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = rs.GetString("DdlFirstValueName")})
            stateTypeList.Add(New TLY_STATE_TYPES_VL With {.CODE = "A", .DESCRIPTION = rs.GetString("TmtStateTypesAcValue")})
            stateTypeList.Add(New TLY_STATE_TYPES_VL With {.CODE = "I", .DESCRIPTION = rs.GetString("TmtStateTypesInValue")})
        End Using
        Return stateTypeList
    End Function
End Class
