' Reads LPN state rows through the ContextReports given to the constructor. GetList returns every
' row, GetCList builds a drop-down list of non-deleted rows headed by a placeholder entry, and
' GetByKey finds one row by its code. The shared two-letter strings are state codes that callers
' can compare against.
Imports System.Data.Entity

Public Class TinLpnsStates

    Private Context As ContextReports

#Region "Constructor"

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

#End Region

#Region "READ"

    Public Function GetList() As List(Of TMT_LPNS_STATES)

        Try

            Return Context.TMT_LPNS_STATES.ToList()

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' Only rows whose LPS_DELETED is "N" are kept, sorted by description, so the result always has
    ''' one more entry than the matching rows.
    ''' </summary>
    Public Function GetCList() As List(Of TMT_LPNS_STATES_VL)

        Try

            Dim list = (From o In Context.TMT_LPNS_STATES
                       Where o.LPS_DELETED = "N"
                       Select o
                      Order By o.LPS_DESCRIPTION).ToList

            Dim nlist = New List(Of TMT_LPNS_STATES_VL)
            Dim model = New TMT_LPNS_STATES_VL
            ' The placeholder takes element 0 of Util.DropDownListFirstValue as its text and
            ' element 1 as its code, and is added before any table row.
            model.LPS_DESCRIPTION = Util.DropDownListFirstValue()(0)
            model.LPS_CODE = Util.DropDownListFirstValue()(1)
            nlist.Add((model))
            For Each l In list
                Dim nmodel = New TMT_LPNS_STATES_VL
                nmodel.LPS_CODE = l.LPS_CODE
                nmodel.LPS_DESCRIPTION = l.LPS_DESCRIPTION

                nlist.Add((nmodel))
            Next

            Return nlist

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function GetByKey(Key As String) As TMT_LPNS_STATES

        Try

            ' FirstOrDefault yields Nothing when no row has this code.
            Return (From l In Context.TMT_LPNS_STATES
                    Where l.LPS_CODE = Key
                   ).FirstOrDefault

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

    Public Shared Pregenerado As String = "PG"
    Public Shared ResideEnRecepcion As String = "RR"
    Public Shared ResideEnCuarentena As String = "RC"
    Public Shared ResideEnInventario As String = "RI"
    Public Shared TransitoInterno As String = "TI"
    Public Shared ResideEnWIP As String = "WI"
    Public Shared TransitoDeSalida As String = "TS"
    Public Shared ResideEnTiendas As String = "RT"

End Class
