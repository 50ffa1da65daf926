' Builds a fixed three-entry list of state types, each pairing a code with a description read from
' the embedded language resource.
Imports System.Resources
Public Class TmtStatesDao

    Dim Context As ContextReports

    Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetTlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
        Try
            Dim stateTypeList As New List(Of TLY_STATE_TYPES_VL)
            ' The resource set is disposed when this block ends, and the order is fixed: the blank
            ' entry, then A, then I.
            Using rs = New ResXResourceSet(My.Resources.langFile)
                Dim defaultOne As New TLY_STATE_TYPES_VL
                ' The empty code marks the first entry apart from the two real state codes.
                defaultOne.CODE = ""
                defaultOne.DESCRIPTION = rs.GetString("DdlFirstValueName")
                stateTypeList.Add(defaultOne)

                Dim ac As New TLY_STATE_TYPES_VL
                ac.CODE = "A"
                ac.DESCRIPTION = rs.GetString("TmtStateTypesAcValue")
                stateTypeList.Add(ac)

                Dim ina As New TLY_STATE_TYPES_VL
                ina.CODE = "I"
                ina.DESCRIPTION = rs.GetString("TmtStateTypesInValue")
                stateTypeList.Add(ina)
            End Using
            Return stateTypeList
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
