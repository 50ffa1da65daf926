' Builds a context menu that reassigns selected tasks to users and relays task actions to its host
' as events that carry a row object. The host sets the context properties, then calls Initialize.
' Initialize creates the data-access object from the connection string, loads the owner's and
' depot's users as sub-items under one parent entry, and adds two top-level action entries.
' Clicking a user sub-item joins the INVT_TASK_ID values of DatosSeleccionados into a comma list
' and sends it, with the chosen user id and UserName, to the data-access object, then raises
' BRIVIVIAClick_AddUserTask. Three property classes at the end hold the user lists handed to the
' assign-task form.
Imports System.ComponentModel

Public Class BRIVIVIAContextMenuAsignUserControl
    Inherits System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These values go into each item's Tag so the shared click handler can recognise entries this
    ''' class built. Numbering starts at 1, so MenuPersonalizadoPrincipal is 2 and
    ''' MenuPersonalizadoDetalle is 3.
    ''' </summary>
    Public Enum TipoBoton As Integer
        Personalizado = 1
        MenuPersonalizadoPrincipal
        MenuPersonalizadoDetalle
        BotonDesplegablePersonalizadoPrincipal
        BotonDesplegablePersonalizadoDetalle
    End Enum

    ''' <summary>
    ''' Initialize overwrites this and uses it to create the data-access object. _Click_AddUserTask
    ''' also hands the current value to the assign-task form.
    ''' </summary>
    Private _ConnectionString As String = Nothing
    Public Property ConnectionString() As String
        Get
            Return _ConnectionString
        End Get
        Set(ByVal val As String)
            _ConnectionString = val
        End Set
    End Property
    ''' <summary>
    ''' This default is passed unchanged to the assign-task form in _Click_AddUserTask. A host can
    ''' replace it any time before that click.
    ''' </summary>
    Private _NameProcedureChangeUser As String = "PK_MAINTENANCE.SP_USER_TASK_CHANGE"
    Public Property NameProcedureChangeUser() As String
        Get
            Return _NameProcedureChangeUser
        End Get
        Set(ByVal val As String)
            _NameProcedureChangeUser = val
        End Set
    End Property
    ''' <summary>
    ''' OwnerId and DepotId together choose which users Initialize loads into the menu. Both stay 0
    ''' until set.
    ''' </summary>
    Private _OwnerId As Long = 0
    Public Property OwnerId() As Long
        Get
            Return _OwnerId
        End Get
        Set(ByVal val As Long)
            _OwnerId = val
        End Set
    End Property
    Private _DepotId As Long = 0
    Public Property DepotId() As Long
        Get
            Return _DepotId
        End Get
        Set(ByVal val As Long)
            _DepotId = val
        End Set
    End Property
    Private _OwnerName As String = Nothing
    Public Property OwnerName() As String
        Get
            Return _OwnerName
        End Get
        Set(ByVal val As String)
            _OwnerName = val
        End Set
    End Property
    Private _DepotName As String = Nothing
    Public Property DepotName() As String
        Get
            Return _DepotName
        End Get
        Set(ByVal val As String)
            _DepotName = val
        End Set
    End Property
    ''' <summary>
    ''' Sent as the third argument of UpdateUserTask on every reassignment made from a user
    ''' sub-item.
    ''' </summary>
    Private _UserName As String = Nothing
    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal val As String)
            _UserName = val
        End Set
    End Property
    ''' <summary>
    ''' TaskId and TaskType are only read as constructor arguments of the assign-task form.
    ''' </summary>
    Private _TaskId As Long = 0
    Public Property TaskId() As Long
        Get
            Return _TaskId
        End Get
        Set(ByVal val As Long)
            _TaskId = val
        End Set
    End Property
    Private _TaskType As String = String.Empty
    Public Property TaskType() As String
        Get
            Return _TaskType
        End Get
        Set(ByVal val As String)
            _TaskType = val
        End Set
    End Property
    ''' <summary>
    ''' These are the rows being reassigned. The table needs an INVT_TASK_ID column and must be set
    ''' before a user sub-item is clicked; otherwise the handler fails and shows the error message
    ''' instead.
    ''' </summary>
    Private dtDatosSeleccionados As DataTable
    Public Property DatosSeleccionados() As DataTable
        Get
            Return dtDatosSeleccionados
        End Get
        Set(ByVal val As DataTable)
            dtDatosSeleccionados = val
        End Set
    End Property
    ''' <summary>
    ''' This list and the two below are only read here as constructor arguments of the assign-task
    ''' form.
    ''' </summary>
    Private _VRP_TMCONNECTED_USERS_VO2 As List(Of CCLVRP_TMCONNECTED_USERS_VO2)
    Public Property VRP_TMCONNECTED_USERS_VO2() As List(Of CCLVRP_TMCONNECTED_USERS_VO2)
        Get
            Return _VRP_TMCONNECTED_USERS_VO2
        End Get
        Set(ByVal val As List(Of CCLVRP_TMCONNECTED_USERS_VO2))
            _VRP_TMCONNECTED_USERS_VO2 = val
        End Set
    End Property
    Private _VRP_TMCONNECTED_USERS_VO3 As List(Of CCLVRP_TMCONNECTED_USERS_VO3)
    Public Property VRP_TMCONNECTED_USERS_VO3() As List(Of CCLVRP_TMCONNECTED_USERS_VO3)
        Get
            Return _VRP_TMCONNECTED_USERS_VO3
        End Get
        Set(ByVal val As List(Of CCLVRP_TMCONNECTED_USERS_VO3))
            _VRP_TMCONNECTED_USERS_VO3 = val
        End Set
    End Property
    Private _VRP_CONNECTED_USERS_VO2 As List(Of CCLVRP_CONNECTED_USERS_VO2)
    Public Property VRP_CONNECTED_USERS_VO2() As List(Of CCLVRP_CONNECTED_USERS_VO2)
        Get
            Return _VRP_CONNECTED_USERS_VO2
        End Get
        Set(ByVal val As List(Of CCLVRP_CONNECTED_USERS_VO2))
            _VRP_CONNECTED_USERS_VO2 = val
        End Set
    End Property
    ''' <summary>
    ''' Each event passes the clicked item as sender plus a Row argument. The small forwarders
    ''' supply the Row property, while the user reassignment path passes Nothing.
    ''' </summary>
    Public Event BRIVIVIAClick_AddUserTask(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_Priority(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_PriorityIncrement(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_PriorityDecrement(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_EnabledTask(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_CompleteTask(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Public Event BRIVIVIAClick_CancelTask(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal Row As Object)
    Private _BRIVIVIAProcedureAddUserTask As String = Nothing
    Public Property BRIVIVIAProcedureAddUserTask() As String
        Get
            Return _BRIVIVIAProcedureAddUserTask
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedureAddUserTask = value
        End Set
    End Property
    Private _BRIVIVIAProcedurePriorityIncrement As String = Nothing
    Public Property BRIVIVIAProcedurePriorityIncrement() As String
        Get
            Return _BRIVIVIAProcedurePriorityIncrement
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedurePriorityIncrement = value
        End Set
    End Property
    Private _BRIVIVIAProcedurePriority As String = Nothing
    Public Property BRIVIVIAProcedurePriority() As String
        Get
            Return _BRIVIVIAProcedurePriority
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedurePriority = value
        End Set
    End Property
    Private _BRIVIVIAProcedurePriorityDecrement As String = Nothing
    Public Property BRIVIVIAProcedurePriorityDecrement() As String
        Get
            Return _BRIVIVIAProcedurePriorityDecrement
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedurePriorityDecrement = value
        End Set
    End Property
    Private _BRIVIVIAProcedureEnabledTask As String = Nothing
    Public Property BRIVIVIAProcedureEnabledTask() As String
        Get
            Return _BRIVIVIAProcedureEnabledTask
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedureEnabledTask = value
        End Set
    End Property
    Private _BRIVIVIAProcedureCompleteTask As String = Nothing
    Public Property BRIVIVIAProcedureCompleteTask() As String
        Get
            Return _BRIVIVIAProcedureCompleteTask
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedureCompleteTask = value
        End Set
    End Property
    Private _BRIVIVIAProcedureCancelTask As String = Nothing
    Public Property BRIVIVIAProcedureCancelTask() As String
        Get
            Return _BRIVIVIAProcedureCancelTask
        End Get
        Set(ByVal value As String)
            _BRIVIVIAProcedureCancelTask = value
        End Set
    End Property
    ''' <summary>
    ''' The host sets this before the menu is used. Every click forwarder hands the current value to
    ''' its event.
    ''' </summary>
    Dim _Row As Object = Nothing
    Public Property Row() As Object
        Get
            Return _Row
        End Get
        Set(ByVal value As Object)
            _Row = value
        End Set
    End Property


    ''' <summary>
    ''' Adds a sub-item under the top-level item whose Name equals NombreItemPrincipal and wires it
    ''' to _ClickBotonesMenuItem. The parent must already exist: a key lookup for an unknown name
    ''' returns Nothing, so the Add call throws and the exception reaches the caller.
    ''' </summary>
    Sub AddItemMenu(ByVal NombreItemPrincipal As String, ByVal NombreSubItem As String, ByVal TituloSubItem As String, Optional ByVal Imagen As Image = Nothing, Optional ByVal Checked As Boolean = False)
        Try
            Dim Item1New As New ToolStripMenuItem
            If Imagen IsNot Nothing Then
                Item1New.Image = Imagen
            End If

            ' Fuchsia pixels in the supplied image are drawn transparent.
            Item1New.ImageTransparentColor = Color.Fuchsia
            Item1New.Name = NombreSubItem
            Item1New.Size = New System.Drawing.Size(191, 22)
            Item1New.Text = TituloSubItem
            ' The detail tag is what lets _ClickBotonesMenuItem accept this item's clicks.
            Item1New.Tag = TipoBoton.MenuPersonalizadoDetalle
            Item1New.Checked = Checked
            DirectCast(Me.Items(NombreItemPrincipal), ToolStripMenuItem).DropDownItems.Add(Item1New)
            ' The handler is attached only after the item is in the menu, so an item whose Add
            ' failed never gets one.
            AddHandler Item1New.Click, AddressOf _ClickBotonesMenuItem
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' This top-level overload adds straight to Items and attaches no click handler. Callers wire
    ''' one themselves, as Initialize does for the action entries.
    ''' </summary>
    Sub AddItemMenu(ByVal NombreItemPrincipal As String, ByVal TituloItemPrincipal As String, Optional ByVal Imagen As Image = Nothing, Optional ByVal Checked As Boolean = False)
        Try
            Dim Item1New As New ToolStripMenuItem
            If Imagen IsNot Nothing Then
                Item1New.Image = Imagen
            End If

            Item1New.ImageTransparentColor = Color.Fuchsia
            Item1New.Name = NombreItemPrincipal
            Item1New.Size = New System.Drawing.Size(191, 22)
            Item1New.Text = TituloItemPrincipal
            Item1New.Tag = TipoBoton.MenuPersonalizadoPrincipal
            Item1New.Checked = Checked
            Me.Items.Add(Item1New)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Same as the sub-item overload of AddItemMenu, except no handler is attached, so clicks on
    ''' these items never reach _ClickBotonesMenuItem.
    ''' </summary>
    Sub AgregarItemMenu(ByVal NombreItemPrincipal As String, ByVal NombreSubItem As String, ByVal TituloSubItem As String, Optional ByVal Imagen As Image = Nothing, Optional ByVal Checked As Boolean = False)
        Try
            Dim Item1New As New ToolStripMenuItem
            If Imagen IsNot Nothing Then
                Item1New.Image = Imagen
            End If

            Item1New.ImageTransparentColor = Color.Fuchsia
            Item1New.Name = NombreSubItem
            Item1New.Size = New System.Drawing.Size(191, 22)
            Item1New.Text = TituloSubItem
            Item1New.Tag = TipoBoton.MenuPersonalizadoDetalle
            Item1New.Checked = Checked
            DirectCast(Me.Items(NombreItemPrincipal), ToolStripMenuItem).DropDownItems.Add(Item1New)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Opens the assign-task form modally with the current context. ShowDialog blocks, so the event
    ''' is raised only after the form closes, whatever the result.
    ''' </summary>
    Private Sub _Click_AddUserTask(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim _BRIVIVIAAssingTaskForm As New BRIVIVIAAssingTaskForm(ConnectionString, NameProcedureChangeUser, OwnerId, OwnerName, DepotId, DepotName, _TaskId, _TaskType, VRP_TMCONNECTED_USERS_VO2, VRP_TMCONNECTED_USERS_VO3, VRP_CONNECTED_USERS_VO2, Nothing)
        _BRIVIVIAAssingTaskForm.ShowDialog()
        RaiseEvent BRIVIVIAClick_AddUserTask(sender, e, Row)
    End Sub
    ''' <summary>
    ''' Each of these forwarders relays a click to the host together with the current Row.
    ''' </summary>
    Private Sub _Click_Priority(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_Priority(sender, e, Row)
    End Sub
    Private Sub _Click_PriorityIncrement(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_PriorityIncrement(sender, e, Row)
    End Sub
    Private Sub _Click_PriorityDecrement(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_PriorityDecrement(sender, e, Row)
    End Sub
    Private Sub _Click_EnabledTask(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_EnabledTask(sender, e, Row)
    End Sub
    Private Sub _Click_CompleteTask(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_CompleteTask(sender, e, Row)
    End Sub
    Private Sub _Click_CancelTask(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BRIVIVIAClick_CancelTask(sender, e, Row)
    End Sub
    Protected Overrides Sub OnOpening(e As System.ComponentModel.CancelEventArgs)

        MyBase.OnOpening(e)

    End Sub
    Private Sub ContextMenuAsignUserBRIVIVIAControl_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Opening
        Try
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
    Dim daoContextMenuUser As BRIVIVIAContextMenuAsignUserDao

    ''' <summary>
    ''' Must run before the menu is used: it stores the context, creates the data-access object that
    ''' _ClickBotonesMenuItem depends on, then builds the items. The parent entry is added before
    ''' its children so their lookup by name succeeds.
    ''' </summary>
    Sub Initialize(ByVal ConnectionString As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserName As String)
        Try
            Me.ConnectionString = ConnectionString
            Me.OwnerId = OwnerId
            Me.DepotId = DepotId
            Me.UserName = UserName
            daoContextMenuUser = New BRIVIVIAContextMenuAsignUserDao(Me.ConnectionString)
            ' Four arguments ending in a Boolean fit only the top-level overload. This creates the
            ' parent entry that the user sub-items below are attached to by name.
            AddItemMenu("AsignarUsuarios", "Asignar Usuario", Nothing, False)

            For Each dtRow As DataRow In daoContextMenuUser.GetListUsersVO1(OwnerId, DepotId).Rows
                ' Each sub-item's Name encodes the user id between asterisks, for example
                ' "Usuarios*7*OPER1". _ClickBotonesMenuItem later splits it to recover "7"; the
                ' visible text is only USR_NAME.
                AddItemMenu("AsignarUsuarios", "Usuarios*" & dtRow("USR_ID") & "*" & dtRow("USR_NAME"), dtRow("USR_NAME"))
            Next

            AddItemMenu("TlsEnabledTask", "Activar Tarea", Nothing, False)
            ' The key lookup finds the entry just added. The handler is wired here because the
            ' top-level overload attaches none.
            AddHandler Items("TlsEnabledTask").Click, AddressOf _Click_EnabledTask

            AddItemMenu("TlsCompleteTask", "Cerrar", Nothing, False)
            AddHandler Items("TlsCompleteTask").Click, AddressOf _Click_CompleteTask

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Shared click handler for sub-items built by the sub-item overload of AddItemMenu. Errors are
    ''' caught and shown by message rather than thrown, so a failed update raises no event and
    ''' leaves the menu usable.
    ''' </summary>
    Private Sub _ClickBotonesMenuItem(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim NombreBoton As String = DirectCast(sender, ToolStripMenuItem).Name

            ' Tag holds a boxed TipoBoton value, so items added by other code with another tag are
            ' ignored.
            If DirectCast(sender, ToolStripMenuItem).Tag = TipoBoton.MenuPersonalizadoPrincipal Or DirectCast(sender, ToolStripMenuItem).Tag = TipoBoton.MenuPersonalizadoDetalle Then
                If NombreBoton.Contains("Usuarios*") Then
                    Dim _strTasksID As String = String.Empty
                    ' Builds the comma list of task ids: rows with INVT_TASK_ID 15 and 22 give
                    ' "15,22", since a comma is added only before the second and later ids. An
                    ' empty table yields an empty string, which is still sent.
                    For iFila As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        Dim drDatosSeleccionados As DataRow = DatosSeleccionados.Rows(iFila)
                        If _strTasksID <> String.Empty Then _strTasksID += ","
                        _strTasksID &= drDatosSeleccionados("INVT_TASK_ID")
                    Next
                    ' Splitting on "*" gives "Usuarios", "7", "OPER1", so index 1 is the user id
                    ' as text. This holds even if the user name itself contains asterisks.
                    daoContextMenuUser.UpdateUserTask(_strTasksID, NombreBoton.Split("*")(1), UserName)
                    ' Row is Nothing on this path, unlike the forwarders, so handlers must not
                    ' depend on it here.
                    RaiseEvent BRIVIVIAClick_AddUserTask(sender, e, Nothing)
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class

''' <summary>
''' CLASS VORP_CONNECTED_USERS_VO2
''' </summary>
Public Class CCLVRP_CONNECTED_USERS_VO2
    ''' <summary>
    ''' Plain carrier for one connected user. Its values are only stored and returned.
    ''' </summary>
    Private _USR_ID As Long = 0
    Public Property USR_ID() As Long
        Get
            Return _USR_ID
        End Get
        Set(ByVal val As Long)
            _USR_ID = val
        End Set
    End Property

    Private _USR_NAME As String = Nothing
    Public Property USR_NAME() As String
        Get
            Return _USR_NAME
        End Get
        Set(ByVal val As String)
            _USR_NAME = val
        End Set
    End Property


    ''' <summary>
    ''' Assigning Nothing to a Long yields 0, so QTY_TASKS starts at 0 like USR_ID.
    ''' </summary>
    Private _QTY_TASKS As Long = Nothing
    Public Property QTY_TASKS() As Long
        Get
            Return _QTY_TASKS
        End Get
        Set(ByVal val As Long)
            _QTY_TASKS = val
        End Set
    End Property

    Private _USR_DESCRIPTION As String = Nothing
    Public Property USR_DESCRIPTION() As String
        Get
            Return _USR_DESCRIPTION
        End Get
        Set(ByVal val As String)
            _USR_DESCRIPTION = val
        End Set
    End Property


    Private _LOG_LOG_TYPE As String = Nothing
    Public Property LOG_LOG_TYPE() As String
        Get
            Return _LOG_LOG_TYPE
        End Get
        Set(ByVal val As String)
            _LOG_LOG_TYPE = val
        End Set
    End Property


End Class
''' <summary>
''' CLASS VORP_TMCONNECTED_USERS_VO2
''' </summary>
Public Class CCLVRP_TMCONNECTED_USERS_VO2

    ''' <summary>
    ''' Same shape as CCLVRP_CONNECTED_USERS_VO2, but TTT_NAME replaces USR_DESCRIPTION. Lists of it
    ''' go to the assign-task form.
    ''' </summary>
    Private _USR_ID As Long = 0
    Public Property USR_ID() As Long
        Get
            Return _USR_ID
        End Get
        Set(ByVal val As Long)
            _USR_ID = val
        End Set
    End Property


    Private _USR_NAME As String = Nothing
    Public Property USR_NAME() As String
        Get
            Return _USR_NAME
        End Get
        Set(ByVal val As String)
            _USR_NAME = val
        End Set
    End Property


    Private _TTT_NAME As String = Nothing
    Public Property TTT_NAME() As String
        Get
            Return _TTT_NAME
        End Get
        Set(ByVal val As String)
            _TTT_NAME = val
        End Set
    End Property

    ''' <summary>
    ''' Nothing assigned to a Long starts this count at 0.
    ''' </summary>
    Private _QTY_TASKS As Long = Nothing
    Public Property QTY_TASKS() As Long
        Get
            Return _QTY_TASKS
        End Get
        Set(ByVal val As Long)
            _QTY_TASKS = val
        End Set
    End Property


    Private _LOG_LOG_TYPE As String = Nothing
    Public Property LOG_LOG_TYPE() As String
        Get
            Return _LOG_LOG_TYPE
        End Get
        Set(ByVal val As String)
            _LOG_LOG_TYPE = val
        End Set
    End Property


End Class
''' <summary>
''' CLASS VORP_TMCONNECTED_USERS_VO3
''' </summary>
Public Class CCLVRP_TMCONNECTED_USERS_VO3

    ''' <summary>
    ''' The smallest of the three carriers: id, name, LOG_LOG_TYPE and a total task count, each
    ''' starting as Nothing or 0.
    ''' </summary>
    Private _USR_ID As Long = 0
    Public Property USR_ID() As Long
        Get
            Return _USR_ID
        End Get
        Set(ByVal val As Long)
            _USR_ID = val
        End Set
    End Property


    Private _USR_NAME As String = Nothing
    Public Property USR_NAME() As String
        Get
            Return _USR_NAME
        End Get
        Set(ByVal val As String)
            _USR_NAME = val
        End Set
    End Property

    Private _LOG_LOG_TYPE As String = Nothing
    Public Property LOG_LOG_TYPE() As String
        Get
            Return _LOG_LOG_TYPE
        End Get
        Set(ByVal val As String)
            _LOG_LOG_TYPE = val
        End Set
    End Property


    Private _TOTAL_QTY_TASKS As Long = 0
    Public Property TOTAL_QTY_TASKS() As Long
        Get
            Return _TOTAL_QTY_TASKS
        End Get
        Set(ByVal val As Long)
            _TOTAL_QTY_TASKS = val
        End Set
    End Property


End Class
