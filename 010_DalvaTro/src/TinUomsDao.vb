' Builds a drop-down list of units for one owner: one query fetches the non-deleted rows,
' optionally narrowed to one state. A placeholder entry goes first, and the rows follow it in
' description order.
Imports System.Data.Entity

Public Class TinUomsDao

    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TIN_UOMS_VL)
        Try
            ' When State is Nothing the state test is skipped, so every state passes. Sorting on
            ' the lowercased description makes the order ignore case.
            Dim QUOMS = (From o In Context.TIN_UOMS Where o.UOM_DELETED = "N" And o.UOM_OWNER_ID = OwnerId _
                         And (State IsNot Nothing AndAlso String.Compare(o.UOM_STATE, State) = 0 Or (State Is Nothing)) _
                         Order By o.UOM_DESCRIPTION.ToLower).Select(Function(o) New With {.UOM_ID = o.UOM_ID, _
                                                                                           .UOM_DESCRIPTION = o.UOM_DESCRIPTION}).ToList()
            Dim LUOMS As New List(Of TIN_UOMS_VL)
            Dim OUOM As New TIN_UOMS_VL
            ' Element 0 of DropDownListFirstValue fills the description and element 1 the ID, so
            ' the list keeps this entry even when no rows match.
            OUOM.UOM_DESCRIPTION = DropDownListFirstValue()(0)
            OUOM.UOM_ID = DropDownListFirstValue()(1)
            LUOMS.Add(OUOM)
            For Each REPORT As Object In QUOMS
                Dim UOMR As New TIN_UOMS_VL With {
                    .UOM_ID = REPORT.UOM_ID,
                    .UOM_DESCRIPTION = REPORT.UOM_DESCRIPTION
                    }
                LUOMS.Add(UOMR)
            Next
            GetCList = LUOMS
        Catch ex As Exception
            Throw
        End Try
    End Function


End Class
