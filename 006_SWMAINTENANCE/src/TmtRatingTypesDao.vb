' Reads and writes rating-type records. Lists and counts are LINQ queries over the
' VMT_RATING_TYPES_VO1 view on the supplied MaintenanceContext. Create, update and delete call
' stored procedures. Each procedure fills an output parameter named p_msg, and any value other
' than "EXIT_SUCCESS" is raised as an Exception carrying that text. GetList and GetListCount use
' the same filter, so a paging caller can pair a page with its total.
Imports System.Data.Entity.SqlServer
Imports System.Data.Objects
Imports SW_MAINTENANCE.TmtRatingTypesModels
Imports System.Data.Objects.SqlClient

Public Class TmtRatingTypesDao

    Private Context As MaintenanceContext
    ''' <summary>
    ''' The context is supplied by the caller and kept for every query and procedure call this
    ''' instance makes.
    ''' </summary>
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub


#Region "Maint CRUD"

    Public Function GetList(
         ByVal RtypId As Long, ByVal RtypOwnerId As Long,
        ByVal RtypDepotId As Long, ByVal RtypName As String, ByVal RtypDescription As String,
     ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VMT_RATING_TYPES_VO1)
        Try

            ' Owner and depot must match exactly, and the name must match too unless RtypName is
            ' Nothing, in which case the name condition is dropped.
            Dim MainObject = (From o In Context.VMT_RATING_TYPES_VO1
                Where (o.RTYP_OWNER_ID = RtypOwnerId AndAlso
                    o.RTYP_DEPOT_ID = RtypDepotId) AndAlso
                        (o.RTYP_NAME = RtypName Or
                    RtypName = Nothing)
                Select o)

            ' LINQ to Entities requires an ordered query before Skip, so RTYP_ID is the default
            ' order when no sort expression is given.
            If Not String.IsNullOrEmpty(SortExpression) Then
                MainObject = MainObject.OrderBy(SortExpression)
            Else
                MainObject = MainObject.OrderBy(Function(o) o.RTYP_ID)
            End If

            ' Both zero means no paging and returns every row; Skip 20 with Take 10 returns rows
            ' 21 to 30, while Take 0 with a nonzero Skip returns an empty list.
            If Take = 0 AndAlso Skip = 0 Then
                Return MainObject.ToList
            End If

            Return MainObject.Skip(Skip).Take(Take).ToList

        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try
    End Function

    Public Function GetListCount(
         ByVal RtypId As Long, ByVal RtypOwnerId As Long,
        ByVal RtypDepotId As Long, ByVal RtypName As String, ByVal RtypDescription As String) As Integer
        Try

            Dim MainObject = (From o In Context.VMT_RATING_TYPES_VO1
                Where (o.RTYP_OWNER_ID = RtypOwnerId AndAlso
                    o.RTYP_DEPOT_ID = RtypDepotId) AndAlso
                        (o.RTYP_NAME = RtypName Or
                    RtypName = Nothing)
                Select o)


            ' Sorting and paging are not applied here, so the count is the total across all pages.
            Return MainObject.Count

        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub Create(ByVal o As VMT_RATING_TYPES_VO1, ByVal UName As String)
        Try

            ' p_msg starts empty and is overwritten by the procedure with its result message.
            Dim ExecResult As New ObjectParameter("p_msg", "")

            Context.PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_CREATE(o.RTYP_OWNER_ID, o.RTYP_DEPOT_ID,
                                                        o.RTYP_NAME, o.RTYP_DESCRIPTION,
                                                        o.RTYP_COLOR_ARGB, o.RTYP_COLOR_NAME,
                                                        UName,
                                                        ExecResult)

            If ExecResult.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(ExecResult.Value)
            End If


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Sub Delete(ByVal RtypId As Integer, ByVal UName As String)
        Try

            Dim ExecResult As New ObjectParameter("p_msg", "")
            Context.PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_DELETE(RtypId, UName, ExecResult)
            If ExecResult.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(ExecResult.Value)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub Update(ByVal o As VMT_RATING_TYPES_VO1, ByVal UName As String)
        Try

            Dim ExecResult As New ObjectParameter("p_msg", "")
            ' Only the id, name, description and colours are sent, so an update cannot move a
            ' rating type to another owner or depot.
            Context.PK_MNTCE_MAIN_SP_TMT_RATING_TYPE_UPDATE(o.RTYP_ID,
                                                        o.RTYP_NAME, o.RTYP_DESCRIPTION,
                                                        o.RTYP_COLOR_ARGB, o.RTYP_COLOR_NAME,
                                                        UName,
                                                        ExecResult)
            If ExecResult.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(ExecResult.Value)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub


#End Region


End Class
