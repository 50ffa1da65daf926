' Provides an Entity Framework DbContext over an existing mapped model: it opens the connection
' string named ContextMain from the configuration file, exposes one set per mapped table or view,
' and wraps three stored procedures as function imports. Every wrapper follows the same pattern.
' Input arguments become ObjectParameters, sent as a typed database null when the argument is
' Nothing. Output ObjectParameters are created by the caller and passed through unchanged, and the
' caller reads their Value after the call returns.
Imports System
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure
Imports System.Data.Objects
Imports System.ComponentModel.DataAnnotations.Schema

Public Class ContextMain
    Inherits DbContext

    Public Sub New()
        ' The "name=" form makes Entity Framework look the entry up in the configuration file, and
        ' construction fails if no entry with that name exists.
        MyBase.New("name=ContextMain")
    End Sub

    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' Throwing here means the model can never be built code-first. The context works only when
        ' the named connection string carries the model metadata, because in that case this method
        ' is not called.
        Throw New UnintentionalCodeFirstException()
    End Sub

    Public Property TMT_CITIES() As DbSet(Of TMT_CITIES)
    Public Property TMT_DEPOTS() As DbSet(Of TMT_DEPOTS)
    Public Property TMT_OWNERS() As DbSet(Of TMT_OWNERS)
    Public Property TMT_PLANTS() As DbSet(Of TMT_PLANTS)
    Public Property TMT_MENU_ITEMS() As DbSet(Of TMT_MENU_ITEMS)
    Public Property TMT_MENUITEM_TYPES() As DbSet(Of TMT_MENUITEM_TYPES)
    Public Property TMT_TERMINALS() As DbSet(Of TMT_TERMINALS)
    Public Property TSC_GROUP_MEMBERS() As DbSet(Of TSC_GROUP_MEMBERS)
    Public Property TSC_GROUP_RESOURCES() As DbSet(Of TSC_GROUP_RESOURCES)
    Public Property TSC_RESOURCES() As DbSet(Of TSC_RESOURCES)
    Public Property TSC_USERS() As DbSet(Of TSC_USERS)
    Public Property TRP_CONNECTION_LOGS() As DbSet(Of TRP_CONNECTION_LOGS)
    Public Property TRP_VERSION_CONTROL() As DbSet(Of TRP_VERSION_CONTROL)
    Public Property TMT_OWNER_DEPOTS() As DbSet(Of TMT_OWNER_DEPOTS)
    Public Property VSC_USERS_RATING_VO1() As DbSet(Of VSC_USERS_RATING_VO1)
    Public Property VMT_KPI_DEPOTS_VO1() As DbSet(Of VMT_KPI_DEPOTS_VO1)
    Public Property VMT_RATING_TASKS_VO1() As DbSet(Of VMT_RATING_TASKS_VO1)
    Public Property VMT_TASKS_RATING_VO1() As DbSet(Of VMT_TASKS_RATING_VO1)

    ''' <summary>
    ''' Checks an application version and type. The verdict comes back only through p_MSG, which
    ''' TrpVersionControlDao.ValidateVersion compares with "EXIT_SUCCESS".
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_LOGIN_VERSION_VLD(p_APP_VERSION As String, p_TYPE As String, p_MSG As ObjectParameter) As Integer
        ' A null argument still produces a parameter, built from the type alone, so the procedure
        ' receives a String-typed null instead of a missing argument.
        Dim p_APP_VERSIONParameter As ObjectParameter = If(p_APP_VERSION IsNot Nothing, New ObjectParameter("P_APP_VERSION", p_APP_VERSION), New ObjectParameter("P_APP_VERSION", GetType(String)))

        Dim p_TYPEParameter As ObjectParameter = If(p_TYPE IsNot Nothing, New ObjectParameter("P_TYPE", p_TYPE), New ObjectParameter("P_TYPE", GetType(String)))

        ' The integer returned is what ExecuteFunction reports for the call, not the procedure's
        ' outcome. The parameter order must match the function import declared in the model.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_LOGIN_VERSION_VLD", p_APP_VERSIONParameter, p_TYPEParameter, p_MSG)
    End Function

    ''' <summary>
    ''' Seven inputs are built here, and the five outputs (p_MSG, p_USR_ID, p_DATE, p_RESOURCES,
    ''' p_MESSAGES) must be constructed by the caller and read back after execution.
    ''' </summary>
    Public Overridable Function PK_SECURE_SP_LOGIN(p_USERNAME As String, p_PASSWORD As String, p_OWNER_ID As Nullable(Of Decimal), p_DEPOT_ID As Nullable(Of Decimal), p_TERMINAL As String, p_APPTYPE As String, p_APPVERSION As String, p_MSG As ObjectParameter, p_USR_ID As ObjectParameter, p_DATE As ObjectParameter, p_RESOURCES As ObjectParameter, p_MESSAGES As ObjectParameter) As Integer
        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Dim p_PASSWORDParameter As ObjectParameter = If(p_PASSWORD IsNot Nothing, New ObjectParameter("P_PASSWORD", p_PASSWORD), New ObjectParameter("P_PASSWORD", GetType(String)))

        ' Nullable decimals are tested with HasValue, so an empty owner or depot id is sent as a
        ' Decimal-typed null.
        Dim p_OWNER_IDParameter As ObjectParameter = If(p_OWNER_ID.HasValue, New ObjectParameter("P_OWNER_ID", p_OWNER_ID), New ObjectParameter("P_OWNER_ID", GetType(Decimal)))

        Dim p_DEPOT_IDParameter As ObjectParameter = If(p_DEPOT_ID.HasValue, New ObjectParameter("P_DEPOT_ID", p_DEPOT_ID), New ObjectParameter("P_DEPOT_ID", GetType(Decimal)))

        Dim p_TERMINALParameter As ObjectParameter = If(p_TERMINAL IsNot Nothing, New ObjectParameter("P_TERMINAL", p_TERMINAL), New ObjectParameter("P_TERMINAL", GetType(String)))

        Dim p_APPTYPEParameter As ObjectParameter = If(p_APPTYPE IsNot Nothing, New ObjectParameter("P_APPTYPE", p_APPTYPE), New ObjectParameter("P_APPTYPE", GetType(String)))

        Dim p_APPVERSIONParameter As ObjectParameter = If(p_APPVERSION IsNot Nothing, New ObjectParameter("P_APPVERSION", p_APPVERSION), New ObjectParameter("P_APPVERSION", GetType(String)))

        ' The argument list is inputs first, then outputs, in the same order as the method
        ' signature.
        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_SECURE_SP_LOGIN", p_USERNAMEParameter, p_PASSWORDParameter, p_OWNER_IDParameter, p_DEPOT_IDParameter, p_TERMINALParameter, p_APPTYPEParameter, p_APPVERSIONParameter, p_MSG, p_USR_ID, p_DATE, p_RESOURCES, p_MESSAGES)
    End Function

    ''' <summary>
    ''' Takes a user id, an old and a new value, and a username, and returns the procedure's message
    ''' through p_MSG.
    ''' </summary>
    Public Overridable Function PK_MAINTENANCE_SP_SET_USER_PASSOWRD(p_USR_ID As Nullable(Of Integer), p_OLD_PASS As String, p_NEW_PASS As String, p_USERNAME As String, p_MSG As ObjectParameter) As Integer
        ' An empty p_USR_ID becomes an Integer-typed null, so the procedure must be able to locate
        ' the user by username alone in that case.
        Dim p_USR_IDParameter As ObjectParameter = If(p_USR_ID.HasValue, New ObjectParameter("P_USR_ID", p_USR_ID), New ObjectParameter("P_USR_ID", GetType(Integer)))

        Dim p_OLD_PASSParameter As ObjectParameter = If(p_OLD_PASS IsNot Nothing, New ObjectParameter("P_OLD_PASS", p_OLD_PASS), New ObjectParameter("P_OLD_PASS", GetType(String)))

        Dim p_NEW_PASSParameter As ObjectParameter = If(p_NEW_PASS IsNot Nothing, New ObjectParameter("P_NEW_PASS", p_NEW_PASS), New ObjectParameter("P_NEW_PASS", GetType(String)))

        Dim p_USERNAMEParameter As ObjectParameter = If(p_USERNAME IsNot Nothing, New ObjectParameter("P_USERNAME", p_USERNAME), New ObjectParameter("P_USERNAME", GetType(String)))

        Return DirectCast(Me, IObjectContextAdapter).ObjectContext.ExecuteFunction("PK_MAINTENANCE_SP_SET_USER_PASSOWRD", p_USR_IDParameter, p_OLD_PASSParameter, p_NEW_PASSParameter, p_USERNAMEParameter, p_MSG)
    End Function

End Class
