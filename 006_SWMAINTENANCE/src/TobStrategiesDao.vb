' Data access for strategy records of one owner and depot. Reads filter, sort and page the
' VOB_STRATEGIES_VO1 set through the shared context. Create, update and delete call stored
' procedures and raise an exception carrying the returned "p_msg" text unless it reads
' EXIT_SUCCESS. GetList and GetListCount share one filter, so a page and its total agree.
Imports System.Data.Objects
Imports System.Linq.Expressions


Public Class TobStrategiesDao
    Private Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub
    Public Function GetList(OwnerId As Long, DepotId As Long, StrId As Long, StrName As String, StrDescription As String, StrState As String, StrDefault As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_STRATEGIES_VO1)
        Try
            ' Owner and depot must always match. Each string filter is dropped when its argument
            ' is Nothing, so passing Nothing for all four returns every strategy of the depot.
            Dim List = Context.VOB_STRATEGIES_VO1.Where(Function(o) o.STR_OWNER_ID = OwnerId And o.STR_DEPOT_ID = DepotId AndAlso (o.STR_NAME = StrName Or StrName = Nothing) AndAlso (o.STR_DESCRIPTION = StrDescription Or StrDescription = Nothing) AndAlso (o.STR_STATE = StrState Or StrState = Nothing) AndAlso (o.STR_DEFAULT = StrDefault Or StrDefault = Nothing)).Select(Function(o) o)
            If SortExpression IsNot Nothing Then
                ' Sorting is applied before Skip and Take, so pages follow the requested order.
                List = Util.OrderBy(List, SortExpression)
            End If

            ' Both zero means no paging. Otherwise Skip 20, Take 10 yields rows 21 to 30, while
            ' Skip 10 with Take 0 yields an empty list.
            If Take = 0 And Skip = 0 Then
                Return List.ToList()
            End If
            Return List.Skip(Skip).Take(Take).ToList()
        Catch e As Exception
            Throw
        End Try
    End Function
    Public Function GetListCount(OwnerId As Long, DepotId As Long, StrId As Long, StrName As String, StrDescription As String, StrState As String, StrDefault As String) As Integer
        Try
            ' Same filter as GetList, without sorting or paging, so the count matches the unpaged
            ' list.
            Dim List = Context.VOB_STRATEGIES_VO1.Where(Function(o) o.STR_OWNER_ID = OwnerId And o.STR_DEPOT_ID = DepotId AndAlso (o.STR_NAME = StrName Or StrName = Nothing) AndAlso (o.STR_DESCRIPTION = StrDescription Or StrDescription = Nothing) AndAlso (o.STR_STATE = StrState Or StrState = Nothing) AndAlso (o.STR_DEFAULT = StrDefault Or StrDefault = Nothing)).Select(Function(o) o)
            Return List.Count()
        Catch e As Exception
            Throw
        End Try
    End Function
    Public Function Create(ByVal o As VOB_STRATEGIES_VO1, UName As String)
        Try

            Dim PMsg = New ObjectParameter("p_msg", "")
            ' The procedure fills this output with the new strategy's id, which becomes the return
            ' value.
            Dim PStrId = New ObjectParameter("P_STR_ID", "")

            Context.PK_MNTCE_MAIN_SP_TOB_STRATEGIES_CREATE(o.STR_NAME, o.STR_DESCRIPTION, o.STR_OWNER_ID, o.STR_DEPOT_ID, o.STR_STATE, o.STR_DEFAULT, UName, PMsg, PStrId)

            ' The procedure reports failure only through this message, not through an exception of
            ' its own.
            If PMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(PMsg.Value)
            End If
            Return PStrId.Value
        Catch e As Exception
            Throw
        End Try
    End Function
    Public Sub Delete(StrId As Integer, UName As String)
        Try
            Dim PMsg = New ObjectParameter("p_msg", "")
            Context.PK_MNTCE_MAIN_SP_TOB_STRATEGIES_DELETED(StrId, UName, PMsg)
            If PMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(PMsg.Value)
            End If
        Catch e As Exception
            Throw
        End Try
    End Sub
    Public Sub Update(ByVal o As VOB_STRATEGIES_VO1, UName As String)
        Try

            Dim PMsg = New ObjectParameter("p_msg", "")

            Context.PK_MNTCE_MAIN_SP_TOB_STRATEGIES_UPDATE(o.STR_ID, o.STR_NAME, o.STR_DESCRIPTION, o.STR_STATE, o.STR_DEFAULT, UName, PMsg)

            If PMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(PMsg.Value)
            End If
        Catch e As Exception
            Throw
        End Try
    End Sub
End Class
