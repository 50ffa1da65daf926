''' <summary>
''' Declares the contract that a main service implements: lookups of menus, resources by user name
''' and users, repository URL and version-enable checks, connection logging, rating and KPI lists
''' filtered by owner and depot ids, ad hoc query results, login and password change. Only the
''' signatures are fixed here, so each caller depends on whichever implementation it is given.
''' </summary>
Public Interface IServiceMain

    Function QueryHashTables() As Hashtable
    ''' <summary>
    ''' The result is typed Object, so callers must cast it to the type they expect.
    ''' </summary>
    Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object
    Function TmtMenuItemsGetList() As List(Of TMT_MENU_ITEMS)
    Function TscResourcesByUserList(UName As String) As List(Of String)
    Function GetCurrentRepositoyUrl() As String
    Function TrpVersionControlEnableVersion(AppVersion As String, Type As String) As Boolean
    ''' <summary>
    ''' The log object is passed ByRef and also returned, so an implementation may replace the
    ''' caller's variable as well as handing back a result.
    ''' </summary>
    Function TrpConnectionLogsCreate(ByRef o_object As TRP_CONNECTION_LOGS, ByVal UName As String) As TRP_CONNECTION_LOGS
    Function GetListUsersRating(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VSC_USERS_RATING_VO1)
    Function GetListTasksRating(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_TASKS_RATING_VO1)
    Function GetListKpiDepots(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_KPI_DEPOTS_VO1)
    ''' <summary>
    ''' The query text and sort expression are plain strings, and the result comes back as an
    ''' untyped DataTable.
    ''' </summary>
    Function GetQueryResultSet(ByVal Query As String, ByVal owner_id As Long, ByVal depot_id As Long, SortExpression As String) As DataTable
    ''' <summary>
    ''' Owner and depot ids are nullable Decimal, so a login may be attempted without either id.
    ''' </summary>
    Function Login(ByVal p_USERNAME As String, ByVal p_PASSWORD As String, ByVal p_OWNER_ID As Decimal?, ByVal p_DEPOT_ID As Decimal?, ByVal p_TERMINAL As String, ByVal p_APPTYPE As String, ByVal p_APPVERSION As String) As Boolean
    Function GetUser(ByVal User As String) As TSC_USERS
    Function SP_SET_USER_PASSWORD(ByVal p_USR_ID As Integer, ByVal p_OLD_PASS As String, ByVal p_NEW_PASS As String, ByVal p_USERNAME As String) As Boolean

End Interface
