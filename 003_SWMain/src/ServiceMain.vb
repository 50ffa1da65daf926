' Implements IServiceMain as a thin service layer. Every method with a Using block opens its own
' ContextMain, hands it to one or more DAO objects and returns their result, so no context
' outlives a call or is shared between calls. TrpConnectionLogsCreate is the one method here that
' calls SaveChanges. QueryHashTables is the only method that reshapes data: it groups plants,
' depots and owners into lookup tables keyed by parent id. CopyObject needs no context and copies
' properties by name through reflection.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Data

Public Class ServiceMain
    Implements IServiceMain
    Private Function TmtMenuItemsGetList() As List(Of TMT_MENU_ITEMS) Implements IServiceMain.TmtMenuItemsGetList
        Try
            Using _ctx As New ContextMain
                Dim dao = New TmtMenuItemsDao(_ctx)
                Return dao.GetList()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds four lookup structures within one context and returns them in an outer Hashtable
    ''' under the keys "lc", "hi", "ha" and "hp". Callers must cast each entry back from Object.
    ''' </summary>
    Public Function QueryHashTables() As Hashtable Implements IServiceMain.QueryHashTables
        Try
            Using _ctx As New ContextMain
                Dim _dao1 = New TmtCitiesDao(_ctx)
                Dim _dao2 = New TmtPlantsDao(_ctx)
                Dim _dao3 = New TmtDepotsDao(_ctx)
                Dim _dao4 = New TmtOwnerDepotsDao(_ctx)

                ' Cities come back as the DAO's list and are not grouped. The plant, depot and
                ' owner-depot queries all pass the same argument "A".
                Dim l_ciudades = _dao1.GetListOnPlants("A")
                Dim h_plantas = New Hashtable
                For Each plant As TMT_PLANTS In _dao2.GetList("A")
                    ' The list is created the first time a parent id is seen. For example, plants
                    ' with PLT_CITY_ID 5, 5 and 7 give key 5 holding two plants and key 7 holding
                    ' one. Keys are boxed Long values, so lookups must use a Long, because a boxed
                    ' Integer 5 does not equal a boxed Long 5.
                    If Not h_plantas.ContainsKey(plant.PLT_CITY_ID) Then
                        h_plantas.Add(plant.PLT_CITY_ID, New List(Of TMT_PLANTS))
                    End If
                    ' Item returns Object, so add is resolved late-bound against the List stored
                    ' under that key.
                    h_plantas.Item(plant.PLT_CITY_ID).add(plant)
                Next

                Dim h_depot = New Hashtable
                For Each depot As TMT_DEPOTS In _dao3.GetList("A")
                    If Not h_depot.ContainsKey(depot.DPT_PLANT_ID) Then
                        h_depot.Add(depot.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                    End If
                    h_depot.Item(depot.DPT_PLANT_ID).add(depot)
                Next

                Dim h_owner = New Hashtable
                For Each ownerdepot As TMT_OWNER_DEPOTS In _dao4.GetList("A")
                    If Not h_owner.ContainsKey(ownerdepot.ODP_DEPOT_ID) Then
                        ' The values here are owners, not owner-depot rows. Each row adds its
                        ' TMT_OWNERS reference, so a depot linked to the same owner by two rows
                        ' lists that owner twice.
                        h_owner.Add(ownerdepot.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                    End If
                    h_owner.Item(ownerdepot.ODP_DEPOT_ID).add(ownerdepot.TMT_OWNERS)
                Next


                Dim hashtables = New Hashtable
                hashtables.Add("lc", l_ciudades)
                hashtables.Add("hi", h_plantas)
                hashtables.Add("ha", h_depot)
                hashtables.Add("hp", h_owner)
                Return hashtables
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Copies each readable source property onto the destination property with the same name,
    ''' compared case-sensitively, and returns dst itself. The types need not match. If GetValue or
    ''' SetValue throws, for example on a type mismatch, the error is ignored, that property keeps
    ''' its old value and copying continues.
    ''' </summary>
    Private Function CopyObject(src As Object, dst As Object) As Object Implements IServiceMain.CopyObject
        Dim p_src As PropertyInfo() = src.GetType().GetProperties()
        Dim p_dst As PropertyInfo() = dst.GetType().GetProperties()

        For Each readpi As PropertyInfo In p_src
            ' Skips any property whose type name contains "Collection". For example,
            ' TMT_CITIES.TMT_PLANTS has the runtime type name ICollection`1 and is not copied,
            ' while a single reference such as TMT_DEPOTS.TMT_PLANTS is copied.
            If readpi.CanRead And readpi.PropertyType.Name.Contains("Collection") = False Then
                For Each writepi As PropertyInfo In p_dst
                    If readpi.Name = writepi.Name AndAlso writepi.CanWrite Then
                        Try
                            writepi.SetValue(dst, readpi.GetValue(src))
                        Catch ex As Exception

                        End Try

                    End If
                Next
            End If
        Next
        Return dst
    End Function

    Function TrpConnectionLogsCreate(ByRef o_object As TRP_CONNECTION_LOGS, ByVal UName As String) As TRP_CONNECTION_LOGS Implements IServiceMain.TrpConnectionLogsCreate
        Try
            Using _ctx As New ContextMain
                Dim _dao = New TrpConnectionLogsDao(_ctx)
                Dim result = _dao.Create(o_object, UName)
                ' Commits whatever Create left pending in this context before the Using block
                ' disposes it.
                _ctx.SaveChanges()
                Return result
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function TscResourcesByUserList(UName As String) As List(Of String) Implements IServiceMain.TscResourcesByUserList
        Try
            Using _ctx As New ContextMain
                Dim dao = New TmtResourcesDao(_ctx)
                Return dao.GetListByUser(UName)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function GetCurrentRepositoyUrl() As String Implements IServiceMain.GetCurrentRepositoyUrl
        Try
            Using _ctx As New ContextMain
                Dim dao = New TrpVersionControlDao(_ctx)
                Return dao.GetCurrentRepositoyUrl()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function TrpVersionControlEnableVersion(AppVersion As String, Type As String) As Boolean Implements IServiceMain.TrpVersionControlEnableVersion
        Try
            Using _ctx As New ContextMain
                Dim dao = New TrpVersionControlDao(_ctx)
                Return dao.ValidateVersion(AppVersion, Type)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Consultas"

    ''' <summary>
    ''' The rating and KPI queries are served by TmtMenuItemsDao, each filtered by owner id and
    ''' depot id.
    ''' </summary>
    Function GetListUsersRating(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VSC_USERS_RATING_VO1) Implements IServiceMain.GetListUsersRating
        Try
            Using _ctx As New ContextMain
                Dim dao = New TmtMenuItemsDao(_ctx)
                Return dao.GetListUsersRating(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Function GetListTasksRating(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_TASKS_RATING_VO1) Implements IServiceMain.GetListTasksRating
        Try
            Using _ctx As New ContextMain
                Dim dao = New TmtMenuItemsDao(_ctx)
                Return dao.GetListTasksRating(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' There is no Try block here, so exceptions from the context or the DAO propagate unchanged.
    ''' </summary>
    Function GetListKpiDepots(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_KPI_DEPOTS_VO1) Implements IServiceMain.GetListKpiDepots
        Using _ctx As New ContextMain
            Dim dao = New TmtMenuItemsDao(_ctx)
            Return dao.GetListKpiDepots(OwnerId, DepotId)
        End Using
    End Function

    Public Function GetQueryResultSet(ByVal Query As String, ByVal owner_id As Long, ByVal depot_id As Long, SortExpression As String) As DataTable Implements IServiceMain.GetQueryResultSet
        Using _ctx As New ContextMain
            Dim dao = New TmtMenuItemsDao(_ctx)
            Return dao.GetQueryResultSet(Query, owner_id, depot_id, SortExpression)
        End Using
    End Function

#End Region

#Region "Usuarios"

    ''' <summary>
    ''' The Boolean result comes entirely from TmtUsersDao.Login. The nullable owner and depot ids
    ''' are passed through even when they are Nothing.
    ''' </summary>
    Function Login(ByVal p_USERNAME As String, ByVal p_PASSWORD As String, ByVal p_OWNER_ID As Decimal?, ByVal p_DEPOT_ID As Decimal?, ByVal p_TERMINAL As String, ByVal p_APPTYPE As String, ByVal p_APPVERSION As String) As Boolean Implements IServiceMain.Login
        Using _ctx As New ContextMain
            Dim dao = New TmtUsersDao(_ctx)
            Return dao.Login(p_USERNAME, p_PASSWORD, p_OWNER_ID, p_DEPOT_ID, p_TERMINAL, p_APPTYPE, p_APPVERSION)
        End Using
    End Function

    Function GetUser(ByVal User As String) As TSC_USERS Implements IServiceMain.GetUser
        Using _ctx As New ContextMain
            Dim dao = New TmtUsersDao(_ctx)
            Return dao.GetUser(User)
        End Using
    End Function

    ''' <summary>
    ''' The Boolean is the DAO's result. No SaveChanges is called here, so any persistence happens
    ''' inside the DAO.
    ''' </summary>
    Function SP_SET_USER_PASSWORD(ByVal p_USR_ID As Integer, ByVal p_OLD_PASS As String, ByVal p_NEW_PASS As String, ByVal p_USERNAME As String) As Boolean Implements IServiceMain.SP_SET_USER_PASSWORD
        Using _ctx As New ContextMain
            Dim dao = New TmtUsersDao(_ctx)
            Return dao.SP_SET_USER_PASSWORD(p_USR_ID, p_OLD_PASS, p_NEW_PASS, p_USERNAME)
        End Using
    End Function

#End Region

End Class
