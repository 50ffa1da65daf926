' Builds the location state list for a drop-down: a placeholder entry first, then each state not
' marked deleted, sorted by name ignoring case, keeping only code and name.
Imports System.Data.Entity
Public Class TlyLocationStatesDao

    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TLY_LOCATION_STATES_VL)
        Try
            Dim QSTATES = (From o In Context.TLY_LOCATION_STATES Where o.RLS_DELETED = "N" Order By o.RLS_NAME.ToLower).Select(Function(o) New With {.RLS_CODE = o.RLS_CODE, _
                                                                                           .RLS_NAME = o.RLS_NAME}).ToList()
            Dim LSTATES As New List(Of TLY_LOCATION_STATES_VL)
            Dim OSTATE As New TLY_LOCATION_STATES_VL
            ' The placeholder takes its name from index 0 and its code from index 1, so it heads
            ' the list even when no state is found.
            OSTATE.RLS_NAME = DropDownListFirstValue()(0)
            OSTATE.RLS_CODE = DropDownListFirstValue()(1)
            LSTATES.Add(OSTATE)
            For Each REPORT As Object In QSTATES
                Dim STATE1 As New TLY_LOCATION_STATES_VL With {
                    .RLS_CODE = REPORT.RLS_CODE,
                    .RLS_NAME = REPORT.RLS_NAME
                    }
                LSTATES.Add(STATE1)
            Next
            GetCList = LSTATES
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
