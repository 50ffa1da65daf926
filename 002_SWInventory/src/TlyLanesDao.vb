' Builds the lane list for a drop-down: a leading placeholder entry from DropDownListFirstValue,
' then the lanes not marked deleted, optionally narrowed to one section and one state, sorted by
' description ignoring case.
Imports System.Data.Entity

Public Class TlyLanesDao

    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetCList(Optional SectionId As Long = Nothing, Optional State As String = Nothing) As List(Of TLY_LANES_VL)
        Try
            ' SectionId is a Long, so Nothing means 0 and passing 0 also lists every section; a
            ' Nothing State skips the state test.
            Dim QLANES = (From o In Context.TLY_LANES Where o.LAN_DELETED = "N" And (o.LAN_SECTION_ID = SectionId Or SectionId = Nothing) _
                         And (State IsNot Nothing AndAlso String.Compare(o.LAN_STATE, State) = 0 Or (State Is Nothing)) _
                         Order By o.LAN_DESCRIPTION.ToLower).Select(Function(o) New With {.LAN_ID = o.LAN_ID, _
                                                                                           .LAN_DESCRIPTION = o.LAN_DESCRIPTION}).ToList()
            Dim LLANES As New List(Of TLY_LANES_VL)
            Dim OLANE As New TLY_LANES_VL
            ' Index 0 of DropDownListFirstValue is the placeholder text and index 1 its id, so the
            ' placeholder heads the list even when no lane matches.
            OLANE.LAN_DESCRIPTION = DropDownListFirstValue()(0)
            OLANE.LAN_ID = DropDownListFirstValue()(1)
            LLANES.Add(OLANE)
            For Each REPORT As Object In QLANES
                Dim LAN As New TLY_LANES_VL With {
                    .LAN_ID = REPORT.LAN_ID,
                    .LAN_DESCRIPTION = REPORT.LAN_DESCRIPTION
                    }
                LLANES.Add(LAN)
            Next
            GetCList = LLANES
        Catch ex As Exception
            Throw
        End Try
    End Function


End Class
