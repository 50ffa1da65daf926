Imports FensaLia
Imports TorreVo
Imports System.Resources


''' <summary>
''' Lets the user maintain three kinds of security assignments on three tabs: users with their group
''' memberships, depots with their member users, and owners with their member users. Each tab
''' follows the same path: a top list is filled from a DAO, selecting a row loads its members into a
''' second list and into a Hashtable keyed by the id that detects duplicates, and toolbar buttons
''' add or remove members. All DAOs share one ContextMaintenance, so each handler stages its changes
''' and then commits them with a single Context.SaveChanges call. The boolCargando and boolNewUser
''' flags and the Tag values of the user text boxes coordinate the edit handlers so that loading,
''' creating and closing do not trigger validation or saves.
''' </summary>
Public Class SecurityFormBasic

    ''' <summary>
    ''' The values must equal the tab page indexes, because TabsMain_SelectedIndexChanged passes
    ''' TabMain.SelectedIndex straight to ConfigTabSelected, which takes a Tab.
    ''' </summary>
    Enum Tab
        TbUsers = 0
        TbDepots = 1
        TbOwners = 2
    End Enum

    ''' <summary>
    ''' One context is handed to every DAO below, so one SaveChanges call commits whatever any of
    ''' them has staged.
    ''' </summary>
    Private Context As ContextMaintenance
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private TscUserDao As TscUserDao
    Private TscGroupMembersDao As TscGroupMembersDao
    Private TscDepotMembersDao As TscDepotMembersDao
    Private TmtDepotsDao As TmtDepotsDao
    Private TmtOwnersDao As TmtOwnersDao
    Private TscOwnerMembersDao As TscOwnerMembersDao

    ''' <summary>
    ''' While True, the user-name TextChanged and Leave handlers do nothing. It is set while a
    ''' selection loads, while an error is shown, and while the pointer is over or clicks the Close
    ''' button.
    ''' </summary>
    Private boolCargando As Boolean = False
    ''' <summary>
    ''' While True, TxtUserName_TextChanged skips its existence check, so the generated name of a
    ''' new user is not reported as a duplicate of itself.
    ''' </summary>
    Private boolNewUser As Boolean = False

    ''' <summary>
    ''' Supplies ctx.UserName, which is passed to every DAO create, update, delete and unlink call.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext

    ''' <summary>
    ''' Holds the groups of the selected user, keyed by GRM_GROUP_ID. TlsUserGroupsNew_Click uses it
    ''' to skip groups the user already belongs to.
    ''' </summary>
    Private hUsersMembers As New Hashtable
    ''' <summary>
    ''' Holds the members of the selected depot, keyed by member user id, so that adding a user
    ''' twice is skipped.
    ''' </summary>
    Private hDepotMembers As New Hashtable
    ''' <summary>
    ''' Holds the members of the selected owner, keyed by member user id, with the same duplicate
    ''' check as the depot table.
    ''' </summary>
    Private hOwnerMembers As New Hashtable

    ''' <summary>
    ''' Runs only InitializeComponent. Context and the DAOs stay Nothing, so the data handlers work
    ''' only when the form is built with the other constructor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Builds the shared context and the DAOs, applies the localized texts, and then fills the
    ''' users tab. A failure while filling is shown to the user and does not abort construction.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx

        Context = New ContextMaintenance
        ' Turns off Entity Framework validation on save, so SaveChanges does not run entity
        ' validation before writing.
        Context.Configuration.ValidateOnSaveEnabled = False


        ' Every DAO receives the same Context instance. This is why the later handlers call
        ' SaveChanges on Context, not on a DAO.
        TscUserDao = New TscUserDao(Context)
        TscGroupMembersDao = New TscGroupMembersDao(Context)
        TscDepotMembersDao = New TscDepotMembersDao(Context)
        TmtDepotsDao = New TmtDepotsDao(Context)
        TmtOwnersDao = New TmtOwnersDao(Context)
        TscOwnerMembersDao = New TscOwnerMembersDao(Context)

        SetResources()

        Try
            ' Selecting the tab that is already current raises no change event. For that reason
            ' ConfigTabSelected is called directly to load the first list.
            TabMain.SelectTab(SecurityFormBasic.Tab.TbUsers)
            ConfigTabSelected(SecurityFormBasic.Tab.TbUsers)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally

        End Try


    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Setting the flag first stops the user-name Leave handler from validating or saving when
        ' focus leaves the text box as the form closes.
        boolCargando = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads every caption from the ResX resource set opened on My.Resources.langFile. A key
    ''' missing from that set gives Nothing, which leaves the control's text empty.
    ''' </summary>
    Private Sub SetResources()
        Using resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Text = resources.GetString("TscSecuityFormBasicNameFrm")
            BtnClose.Text = resources.GetString("AppCloseBtn")
            LblTitle.Text = resources.GetString("TscSecuityFormBasicNameFrm")
            TabPageUsers.Text = resources.GetString("TscUserNameTls")
            TabPageDepots.Text = resources.GetString("TmtDepotNameTls")
            TabPageOwners.Text = resources.GetString("TmtOwnerNameTls")
            LbUserSubtitle.Text = resources.GetString("TscUserNameTls")
            LbDepotSubtitle.Text = resources.GetString("TmtDepotNameTls")
            LbOwnerSubtitle.Text = resources.GetString("TmtOwnerNameTls")
            TlsUser.Text = resources.GetString("TscUserNameTls")
            TlsUserNew.Text = resources.GetString("TscUserNewTls")
            TlsUserDelete.Text = resources.GetString("TscUsersDeleteTls")
            LswUsers.Columns(0).Text = resources.GetString("TscUsersNameLbl")
            LswUsers.Columns(1).Text = resources.GetString("TscUsersDescriptionLbl")
            GrpDataUser.Text = resources.GetString("TscUsersDataGrp")
            LblUserName.Text = resources.GetString("TscUsersNameLbl")
            LblUserPassword.Text = resources.GetString("TscUsersPasswordLbl")
            LblUserDescription.Text = resources.GetString("TscUsersDescriptionLbl")
            TlsUserGroups.Text = resources.GetString("TscGroupMemberName2Tls")
            TlsUserGroupsNew.Text = resources.GetString("TscGroupMembers2NewTls")
            TlsUserGroupDelete.Text = resources.GetString("TscGroupMembers2DeleteTls")
            LswUserGroups.Columns(0).Text = resources.GetString("TscGroupsNameLbl")
            LswUserGroups.Columns(1).Text = resources.GetString("TscGroupsDescriptionLbl")
            TlsDepots.Text = resources.GetString("TmtDepotNameTls")
            LswDepots.Columns(0).Text = resources.GetString("TmtDepotsNameLbl")
            TlsDepotMembers.Text = resources.GetString("TscDepotMembersNameTls")
            TlsDepotMembersNew.Text = resources.GetString("TscDepotMembersNewTls")
            TlsDepotMembersDelete.Text = resources.GetString("TscDepotMembersDeleteTls")
            LswDepotMembers.Columns(0).Text = resources.GetString("TscUsersNameLbl")
            LswDepotMembers.Columns(1).Text = resources.GetString("TscUsersDescriptionLbl")
            TlsOwners.Text = resources.GetString("TmtOwnerNameTls")
            LswOwners.Columns(0).Text = resources.GetString("TmtOwnersNameLbl")
            TlsOwnerMembers.Text = resources.GetString("TscOwnerMembersNameTls")
            TlsOwnerMembersNew.Text = resources.GetString("TscOwnerMembersNewTls")
            TlsOwnerMembersDelete.Text = resources.GetString("TscOwnerMembersDeleteTls")
            LswOwnersMembers.Columns(0).Text = resources.GetString("TscUsersNameLbl")
            LswOwnersMembers.Columns(1).Text = resources.GetString("TscUsersDescriptionLbl")
            LblPathMenu.Text = resources.GetString("TscRolesPathMenuLbl")
        End Using
    End Sub

#Region "TAB USERS"

    ''' <summary>
    ''' Keeps the users tab consistent with its selection. The edit boxes, the delete button and the
    ''' group-add button are enabled only when a user is selected, and group delete also needs a
    ''' selected group.
    ''' </summary>
    Private Sub ActionsTabUsers()
        TlsUserDelete.Enabled = LswUsers.SelectedItems.Count > 0

        TxtUserName.Enabled = (LswUsers.SelectedItems.Count > 0)
        TxtUserPassword.Enabled = (LswUsers.SelectedItems.Count > 0)
        TxtUserDescription.Enabled = (LswUsers.SelectedItems.Count > 0)
        ' Clearing the disabled boxes raises their TextChanged events. The password and
        ' description handlers then set Tag to True, and the user-name handler ignores the change
        ' because the text is empty.
        If Not TxtUserName.Enabled Then
            TxtUserName.Text = ""
        End If
        If Not TxtUserPassword.Enabled Then
            TxtUserPassword.Text = ""
        End If
        If Not TxtUserDescription.Enabled Then
            TxtUserDescription.Text = ""
        End If

        TlsUserGroupsNew.Enabled = (LswUsers.SelectedItems.Count > 0)
        TlsUserGroupDelete.Enabled = (LswUsers.SelectedItems.Count > 0) AndAlso (LswUserGroups.SelectedItems.Count > 0)
        ' With no user selected, the group list is emptied so that it never shows the memberships
        ' of another user.
        If LswUsers.SelectedItems.Count = 0 Then
            LswUserGroups.Items.Clear()
        End If


    End Sub

    ''' <summary>
    ''' Returns the first selected item, or Nothing when nothing is selected. The loop exits on its
    ''' first pass.
    ''' </summary>
    Private Function GetUSelectedItemUser() As MyListViewItem
        For Each Item As MyListViewItem In LswUsers.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Unwraps the TSC_USERS entity stored in ValueItem of the selected row, or returns Nothing.
    ''' </summary>
    Private Function GetUSelectedUser() As TSC_USERS
        Dim Item As MyListViewItem = GetUSelectedItemUser()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, TSC_USERS)
        End If
        Return Nothing
    End Function

    Private Sub TxtUserNameFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserNameFilter.TextChanged
        SearchUsers()
    End Sub

    ''' <summary>
    ''' Rebuilds the user list from TscUserDao.GetListByName on every keystroke in the filter. Each
    ''' row keeps its entity in ValueItem, and its description goes into the second column.
    ''' </summary>
    Private Sub SearchUsers()
        Try
            Dim value As TSC_USERS, iempresa As MyListViewItem

            Cursor = Cursors.WaitCursor
            LswUsers.Items.Clear()
            For Each value In TscUserDao.GetListByName("N", TxtUserNameFilter.Text)
                iempresa = New MyListViewItem()
                iempresa.ValueItem = value
                iempresa.Text = value.USR_NAME
                iempresa.SubItems.Add(value.USR_DESCRIPTION)
                LswUsers.Items.Add(iempresa)
            Next value

        Catch ex As Exception
            ' Lookup errors are only written to debug output. The Finally block still refreshes
            ' the button states and restores the cursor.
            Debug.WriteLine(ex.Message)
        Finally
            ActionsTabUsers()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Probes names of the form Usuario__i for i from 1 to 9999 and returns the first one that
    ''' ExistsUser reports as free. For example, if Usuario__1 and Usuario__2 exist, the result is
    ''' Usuario__3. If all 9999 names exist, the loop ends and the function returns Nothing by
    ''' default.
    ''' </summary>
    Private Function GetAvailableUserName() As String
        Dim suffname As String = ""
        Dim exists As Boolean
        Dim i As Integer = 1
        Do
            suffname = "Usuario" + "__" + i.ToString()
            exists = False
            If TscUserDao.ExistsUser(suffname) = False Then
                Return suffname
            End If
            i = i + 1
        Loop While i <= 9999
    End Function

    ''' <summary>
    ''' Creates a user with a generated name and initial password, adds it to the list, selects it,
    ''' and commits. The Finally block clears both flags whether or not the creation succeeded.
    ''' </summary>
    Private Sub TlsUserNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsUserNew.Click
        Try
            ' Set before anything can change TxtUserName, so that the load caused by the selection
            ' does not run the duplicate-name check.
            Me.boolNewUser = True
            ' A Nothing Tag makes TxtUserName_Leave do nothing until the name is actually edited.
            TxtUserName.Tag = Nothing
            Dim NewUser As New TSC_USERS
            NewUser.USR_NAME = GetAvailableUserName()
            NewUser.USR_PASSWORD = SecurityForm.GenerateInitialPassword()
            TscUserDao.Create(NewUser, ctx.UserName)
            Dim lswitem As New MyListViewItem
            lswitem.ValueItem = NewUser
            lswitem.Text = NewUser.USR_NAME
            lswitem.SubItems.Add(NewUser.USR_DESCRIPTION)
            LswUsers.Items.Add(lswitem)
            ' Selecting the new row raises LswUsers_SelectedIndexChanged, which copies the new
            ' user's fields into the text boxes and loads its (empty) group list.
            lswitem.Selected = True
            Context.SaveChanges()
            Me.boolCargando = True
            TxtUserName.Focus()
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.boolNewUser = False
            Me.boolCargando = False
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Stages the deletion of each group membership shown for the selected user, then the deletion
    ''' of the user, and commits them together with a single SaveChanges call.
    ''' </summary>
    Private Sub TlsUserDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsUserDelete.Click
        Try
            Dim SelUser As TSC_USERS = GetUSelectedUser()

            ' Each view row is turned into a TSC_GROUP_MEMBERS carrying the same three ids,
            ' because the DAO's Delete takes the table entity, not the view row.
            For Each lswitem As MyListViewItem In LswUserGroups.Items
                Dim selGroup As VSC_GROUP_MEMBERS_V01 = DirectCast(lswitem.ValueItem, VSC_GROUP_MEMBERS_V01)
                Dim UserGroups As New TSC_GROUP_MEMBERS
                UserGroups.GRM_ID = selGroup.GRM_ID
                UserGroups.GRM_GROUP_ID = selGroup.GRM_GROUP_ID
                UserGroups.GRM_MEMBER_ID = selGroup.GRM_MEMBER_ID
                TscGroupMembersDao.Delete(UserGroups, ctx.UserName)
            Next
            TscUserDao.Delete(SelUser, ctx.UserName)
            ' GetUSelectedItemUser is evaluated before Remove runs, so it still returns the row
            ' being removed.
            LswUsers.Items.Remove(GetUSelectedItemUser())
            Context.SaveChanges()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected user's fields into the text boxes and reloads that user's groups from
    ''' TscGroupMembersDao, rebuilding hUsersMembers along the way. boolCargando is True during the
    ''' load so that the TextChanged handlers do not treat the loaded values as edits.
    ''' </summary>
    Private Sub LswUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswUsers.SelectedIndexChanged
        Try
            Dim selUser As TSC_USERS
            Dim lswitem As MyListViewItem
            Me.Cursor = Cursors.WaitCursor
            Me.boolCargando = True
            If LswUsers.SelectedItems.Count > 0 Then
                lswitem = GetUSelectedItemUser()
                selUser = lswitem.ValueItem
                If hUsersMembers.Count > 0 Then
                    hUsersMembers.Clear()
                End If
                TxtUserName.Text = selUser.USR_NAME
                TxtUserPassword.Text = selUser.USR_PASSWORD
                TxtUserDescription.Text = selUser.USR_DESCRIPTION
                LswUserGroups.Items.Clear()
                For Each value As VSC_GROUP_MEMBERS_V01 In TscGroupMembersDao.GetListByUser(selUser.USR_ID)
                    Dim newitem As New MyListViewItem
                    newitem.ValueItem = value
                    newitem.Text = value.GRP_NAME
                    newitem.SubItems.Add(value.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(newitem)
                    ' The Contains check means a group id repeated in the query result goes into
                    ' the Hashtable only once, while its row is still added to the list.
                    If Not hUsersMembers.Contains(value.GRM_GROUP_ID) Then
                        hUsersMembers.Add(value.GRM_GROUP_ID, value)
                    End If
                Next
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.boolCargando = False
            ActionsTabUsers()
            ' ActionsTabUsers has just enabled the name box. Disabling it again whenever a name
            ' was loaded means an existing user's name cannot be edited from the selection.
            If Not String.IsNullOrEmpty(TxtUserName.Text) Then
                TxtUserName.Enabled = False
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Commits a changed user name when focus leaves the box. It acts only when loading is not in
    ''' progress, when TextChanged has recorded a result in Tag, and when focus is really elsewhere.
    ''' </summary>
    Private Sub TxtUserName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserName.Leave
        Try

            If Not Me.boolCargando And (TxtUserName.Tag IsNot Nothing) And ActiveControl IsNot TxtUserName Then
                Dim lswitem As MyListViewItem = GetUSelectedItemUser()
                If lswitem IsNot Nothing Then
                    Dim selUser As TSC_USERS = GetUSelectedUser()
                    ' A name left blank is restored from the entity, so the entity never receives
                    ' an empty name.
                    If TxtUserName.Text.Trim() = "" Then
                        TxtUserName.Text = selUser.USR_NAME.Trim()
                    End If
                    ' A True Tag means TextChanged found the typed name free. The entity, the list
                    ' row and the database are updated, and the box is locked.
                    If (TxtUserName.Tag = True) Then
                        selUser.USR_NAME = TxtUserName.Text.Trim()
                        lswitem.Text = selUser.USR_NAME
                        ' In WinForms, SubItems(0) is the item's own text, so this line repeats
                        ' the previous assignment.
                        lswitem.SubItems(0).Text = selUser.USR_NAME
                        UpdateCurrentUser(selUser)
                        TxtUserName.Enabled = False
                    Else
                        Try
                            Me.boolCargando = True
                            Using resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                                CCLUtilidades.ShowError(resources.GetString("TscUserNameExists"))
                            End Using
                            ' Both calls are queued with BeginInvoke so that they run after the
                            ' current focus change has finished. The first releases mouse capture
                            ' from the newly active control, and the second puts focus back in the
                            ' rejected name box.
                            BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
                            BeginInvoke(New MethodInvoker(AddressOf TxtUserName.Select))
                        Finally
                            Me.boolCargando = False
                        End Try
                    End If
                End If
                ' This runs whenever the outer condition holds, including when the name was
                ' rejected and no update was staged.
                Context.SaveChanges()
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.boolCargando = False
        End Try
    End Sub


    ''' <summary>
    ''' Checks each non-empty edit of the name against the database and records the result in Tag:
    ''' True when the name is free, False when it is taken. TxtUserName_Leave relies on this value.
    ''' </summary>
    Private Sub TxtUserName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserName.TextChanged
        Try
            If Not Me.boolCargando And Not Me.boolNewUser And Not String.IsNullOrEmpty(TxtUserName.Text) Then
                If (TscUserDao.ExistsUser(TxtUserName.Text) = False) Then
                    TxtUserName.Tag = True
                Else
                    Using resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                        TxtUserName.Tag = False
                        ' Set to True while the error dialog is shown and focus is forced back, so
                        ' that the resulting focus and text events do not start another check or
                        ' save. The Finally block clears it.
                        Me.boolCargando = True
                        CCLUtilidades.ShowError(resources.GetString("TscUserNameExists"))
                        TxtUserName.Focus()
                    End Using
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.boolCargando = False
        End Try
    End Sub

    ''' <summary>
    ''' Always copies the box text into the selected entity. The DAO update and commit happen only
    ''' when TextChanged has marked the text as edited, and the mark is cleared afterwards.
    ''' </summary>
    Private Sub TxtUserPassword_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserPassword.Leave
        Try
            Cursor = Cursors.WaitCursor
            Dim lswitem As MyListViewItem = GetUSelectedItemUser()
            If lswitem IsNot Nothing Then
                Dim selUser As TSC_USERS = GetUSelectedUser()
                selUser.USR_PASSWORD = TxtUserPassword.Text
                If TxtUserPassword.Tag = True Then
                    UpdateCurrentUser(selUser)
                    TxtUserPassword.Tag = False
                    Context.SaveChanges()
                End If
            End If
        Catch ex As Exception
            ' On failure, focus is returned to the password box so that the user can correct the
            ' value.
            TxtUserPassword.Focus()
            Cursor = Cursors.Default
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtUserPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserPassword.TextChanged
        ' Marks the password as edited. The Leave handler reads and clears this mark.
        TxtUserPassword.Tag = True
    End Sub

    Private Sub TxtUserDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserDescription.TextChanged
        ' Marks the description as edited. TxtUSerDescripcion_LostFocus reads and clears this
        ' mark.
        TxtUserDescription.Tag = True
    End Sub

    ''' <summary>
    ''' Copies the description into the entity and into the list row's second column on every focus
    ''' loss. The update and commit happen only when the text was marked as edited.
    ''' </summary>
    Private Sub TxtUSerDescripcion_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUserDescription.LostFocus
        Dim item As MyListViewItem = GetUSelectedItemUser()
        If item IsNot Nothing Then
            Dim selUser As TSC_USERS = GetUSelectedUser()
            selUser.USR_DESCRIPTION = TxtUserDescription.Text
            item.SubItems(1).Text = selUser.USR_DESCRIPTION
            LswUsers.Invalidate()
            If (TxtUserDescription.Tag = True) Then
                UpdateCurrentUser(selUser)
                TxtUserDescription.Tag = False
                Context.SaveChanges()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stages an update of the user through the DAO, showing a wait cursor meanwhile. Errors go
    ''' back to the caller, and callers run SaveChanges themselves.
    ''' </summary>
    Private Sub UpdateCurrentUser(ByRef User As TSC_USERS)
        Try
            Cursor = Cursors.WaitCursor
            TscUserDao.Update(User, ctx.UserName)
        Catch ex As Exception
            Throw ex
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Returns the first selected group row, or Nothing.
    ''' </summary>
    Private Function GetUSelectedItemGroup() As MyListViewItem
        For Each Item As MyListViewItem In LswUserGroups.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Unwraps the VSC_GROUP_MEMBERS_V01 view row of the selected group, or returns Nothing.
    ''' </summary>
    Private Function GetUSelectedGroup() As VSC_GROUP_MEMBERS_V01
        Dim Item As MyListViewItem = GetUSelectedItemGroup()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, VSC_GROUP_MEMBERS_V01)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the group picker for the selected user and creates a membership for each chosen group
    ''' that the user does not already have. Each new membership is added to the list as a view row
    ''' built by hand, and the changes are committed at the end.
    ''' </summary>
    Private Sub TlsUserGroupsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsUserGroupsNew.Click
        Try

            Dim CurrentUser As TSC_USERS = GetUSelectedUser()
            Dim frm As New SeleccionarGruposForm(CurrentUser, ctx, "N")
            For Each group As TSC_GROUPS In frm.ShowDialog()
                ' Groups already in hUsersMembers are skipped, so picking a group the user already
                ' has creates no second membership.
                If Not hUsersMembers.Contains(group.GRP_ID) Then
                    Dim UserGroups As New TSC_GROUP_MEMBERS
                    UserGroups.GRM_GROUP_ID = group.GRP_ID
                    UserGroups.GRM_MEMBER_ID = CurrentUser.USR_ID
                    ' The object returned by Create replaces the local one, and its GRM_ID is
                    ' copied into the view row. TlsUserGroupDelete_Click later unlinks by that id.
                    UserGroups = TscGroupMembersDao.Create(UserGroups, ctx.UserName)
                    Dim Member As New VSC_GROUP_MEMBERS_V01
                    Member.GRM_ID = UserGroups.GRM_ID
                    Member.GRM_GROUP_ID = group.GRP_ID
                    Member.GRP_NAME = group.GRP_NAME
                    Member.GRP_DESCRIPTION = group.GRP_DESCRIPTION
                    Member.GRM_MEMBER_ID = CurrentUser.USR_ID
                    Member.USR_NAME = CurrentUser.USR_NAME
                    Member.USR_DESCRIPTION = CurrentUser.USR_DESCRIPTION
                    Dim lswitem As New MyListViewItem
                    lswitem.ValueItem = Member
                    lswitem.Text = Member.GRP_NAME
                    lswitem.SubItems.Add(Member.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(lswitem)
                    ' Registers the group id so that a later pick of the same group in this
                    ' session is also skipped.
                    hUsersMembers.Add(Member.GRM_GROUP_ID, CurrentUser)
                End If
            Next

            Context.SaveChanges()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected membership by its GRM_ID, removes its row and its Hashtable entry, and
    ''' commits.
    ''' </summary>
    Private Sub TlsUserGroupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsUserGroupDelete.Click
        Try
            Cursor = Cursors.WaitCursor


            Dim selGroup As VSC_GROUP_MEMBERS_V01 = GetUSelectedGroup()
            TscGroupMembersDao.Unlink(selGroup.GRM_ID, ctx.UserName)

            LswUserGroups.Items.Remove(GetUSelectedItemGroup())
            ' The key is removed so that the same group can be added again without reselecting the
            ' user.
            hUsersMembers.Remove(selGroup.GRM_GROUP_ID)
            Context.SaveChanges()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub LswUserGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswUserGroups.SelectedIndexChanged
        ActionsTabUsers()
    End Sub


#End Region

#Region "TAB DEPOTS"

    ''' <summary>
    ''' Enables member add only when a depot is selected, and member delete only when a member is
    ''' also selected. The member list is cleared when no depot is selected.
    ''' </summary>
    Private Sub ActionsTabDepots()
        TlsDepotMembersNew.Enabled = LswDepots.SelectedItems.Count > 0
        TlsDepotMembersDelete.Enabled = (LswDepots.SelectedItems.Count > 0) AndAlso (LswDepotMembers.SelectedItems.Count > 0)
        If LswDepots.SelectedItems.Count = 0 Then
            LswDepotMembers.Items.Clear()
        End If

    End Sub


    ''' <summary>
    ''' Returns the first selected depot row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemDepot() As MyListViewItem
        For Each Item As MyListViewItem In LswDepots.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Unwraps the TMT_DEPOTS entity of the selected row, or returns Nothing.
    ''' </summary>
    Private Function GetDSelectedDepot() As TMT_DEPOTS
        Dim Item As MyListViewItem = GetDSelectedItemDepot()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, TMT_DEPOTS)
        End If
        Return Nothing
    End Function

    Private Sub TxtDepotsNameFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDepotsNameFilter.TextChanged
        SearchDepots()
    End Sub

    ''' <summary>
    ''' Rebuilds the depot list from the name filter. Unlike SearchUsers, it does not refresh the
    ''' button states itself.
    ''' </summary>
    Private Sub SearchDepots()
        Try
            Dim value As TMT_DEPOTS, iempresa As MyListViewItem

            Cursor = Cursors.WaitCursor
            LswDepots.Items.Clear()
            For Each value In TmtDepotsDao.GetListByName(TxtDepotsNameFilter.Text)
                iempresa = New MyListViewItem()
                iempresa.ValueItem = value
                iempresa.Text = value.DPT_NAME
                ' The depot name goes into both the item text and the second column.
                iempresa.SubItems.Add(value.DPT_NAME)
                LswDepots.Items.Add(iempresa)
            Next value

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected depot's members into the member list and rebuilds hDepotMembers, keyed by
    ''' DPM_MEMBER_ID, so that additions can skip users who are already members.
    ''' </summary>
    Private Sub LswDepots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswDepots.SelectedIndexChanged
        Try
            If LswDepots.SelectedItems.Count > 0 Then
                Cursor = Cursors.WaitCursor
                Dim lswitem As MyListViewItem = GetDSelectedItemDepot()
                Dim selDepot As TMT_DEPOTS = lswitem.ValueItem
                If hDepotMembers.Count > 0 Then
                    hDepotMembers.Clear()
                End If
                LswDepotMembers.Items.Clear()

                For Each value As VSC_DEPOT_MEMBERS_V01 In TscDepotMembersDao.GetListByDepot(selDepot.DPT_ID)
                    Dim lswitem2 As New MyListViewItem
                    lswitem2.ValueItem = value
                    lswitem2.Text = value.USR_NAME
                    lswitem2.SubItems.Add(value.USR_DESCRIPTION)
                    If Not hDepotMembers.Contains(value.DPM_MEMBER_ID) Then
                        hDepotMembers.Add(value.DPM_MEMBER_ID, value)
                    End If
                    LswDepotMembers.Items.Add(lswitem2)
                Next
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first selected depot member row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemUser() As MyListViewItem

        For Each Item As MyListViewItem In LswDepotMembers.SelectedItems
            Return Item
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Unwraps the VSC_DEPOT_MEMBERS_V01 view row of the selected depot member, or returns Nothing.
    ''' </summary>
    Private Function GetDSelectedUser() As VSC_DEPOT_MEMBERS_V01
        Dim Item As MyListViewItem = GetDSelectedItemUser()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, VSC_DEPOT_MEMBERS_V01)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the user picker for the selected depot and links each chosen user who is not yet a
    ''' member. The view rows are built from the created record, the depot and the user, and the
    ''' changes are committed at the end.
    ''' </summary>
    Private Sub TlsDepotMembersNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsDepotMembersNew.Click
        Try
            Dim CurrentDepot As TMT_DEPOTS = GetDSelectedDepot()
            Dim frm As New SeleccionarAlmacenesForm(CurrentDepot, ctx)
            For Each usr As TSC_USERS In frm.ShowDialog()
                ' The check uses the user id, matching how LswDepots_SelectedIndexChanged keys the
                ' table with DPM_MEMBER_ID.
                If Not hDepotMembers.Contains(usr.USR_ID) Then
                    Dim member As New TSC_DEPOT_MEMBERS
                    member.DPM_DEPOT_ID = CurrentDepot.DPT_ID
                    member.DPM_MEMBER_ID = usr.USR_ID
                    member = TscDepotMembersDao.Create(member, ctx.UserName)
                    Dim Member2 As New VSC_DEPOT_MEMBERS_V01
                    Member2.DPM_ID = member.DPM_ID
                    Member2.DPM_DEPOT_ID = CurrentDepot.DPT_ID
                    Member2.DPT_NAME = CurrentDepot.DPT_NAME
                    Member2.DPM_MEMBER_ID = usr.USR_ID
                    Member2.USR_NAME = usr.USR_NAME
                    Member2.USR_DESCRIPTION = usr.USR_DESCRIPTION
                    Dim lswitem As New MyListViewItem
                    lswitem.ValueItem = Member2
                    lswitem.Text = Member2.USR_NAME
                    lswitem.SubItems.Add(Member2.USR_DESCRIPTION)
                    LswDepotMembers.Items.Add(lswitem)
                    ' This entry holds the user entity, while the entries loaded on selection hold
                    ' view rows. Only the key is ever read.
                    hDepotMembers.Add(usr.USR_ID, usr)
                End If
            Next
            Context.SaveChanges()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected depot membership by DPM_ID, removes its row and its key, and commits.
    ''' </summary>
    Private Sub TlsDepotMembersDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsDepotMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor


            Dim selMember As VSC_DEPOT_MEMBERS_V01 = GetDSelectedUser()
            TscDepotMembersDao.Unlink(selMember.DPM_ID, ctx.UserName)

            LswDepotMembers.Items.Remove(GetDSelectedItemUser())
            ' Removing the member id lets the same user be picked again for this depot.
            hDepotMembers.Remove(selMember.DPM_MEMBER_ID)
            Context.SaveChanges()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswDepotMembers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswDepotMembers.SelectedIndexChanged
        ActionsTabDepots()
    End Sub

#End Region

#Region "TAB OWNERS"

    ''' <summary>
    ''' Owner counterpart of ActionsTabDepots: member add needs a selected owner, and member delete
    ''' also needs a selected member.
    ''' </summary>
    Private Sub ActionsTabOwners()
        TlsOwnerMembersNew.Enabled = LswOwners.SelectedItems.Count > 0
        TlsOwnerMembersDelete.Enabled = (LswOwners.SelectedItems.Count > 0) AndAlso (LswOwnersMembers.SelectedItems.Count > 0)
        If LswOwners.SelectedItems.Count = 0 Then
            LswOwnersMembers.Items.Clear()
        End If

    End Sub


    ''' <summary>
    ''' Returns the first selected owner row, or Nothing.
    ''' </summary>
    Private Function GetOSelectedItemOwner() As MyListViewItem
        For Each Item As MyListViewItem In LswOwners.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Unwraps the TMT_OWNERS entity of the selected row, or returns Nothing.
    ''' </summary>
    Private Function GetOSelectedOwner() As TMT_OWNERS
        Dim Item As MyListViewItem = GetOSelectedItemOwner()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, TMT_OWNERS)
        End If
        Return Nothing
    End Function

    Private Sub TxtOnwersNameFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOnwersNameFilter.TextChanged
        SearchOwners()
    End Sub

    ''' <summary>
    ''' Rebuilds the owner list from the name filter. Rows get only the owner name and no second
    ''' column.
    ''' </summary>
    Private Sub SearchOwners()
        Try
            Dim value As TMT_OWNERS, iempresa As MyListViewItem

            Cursor = Cursors.WaitCursor
            LswOwners.Items.Clear()
            For Each value In TmtOwnersDao.GetListByName(TxtOnwersNameFilter.Text)
                iempresa = New MyListViewItem()
                iempresa.ValueItem = value
                iempresa.Text = value.OWN_NAME
                LswOwners.Items.Add(iempresa)
            Next value

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected owner's members and rebuilds hOwnerMembers, keyed by OWM_MEMBER_ID, for
    ''' the duplicate check when adding members.
    ''' </summary>
    Private Sub LswOwners_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswOwners.SelectedIndexChanged
        Try

            If LswOwners.SelectedItems.Count > 0 Then
                Cursor = Cursors.WaitCursor
                Dim lswitem As MyListViewItem = GetOSelectedItemOwner()
                Dim selOwner As TMT_OWNERS = lswitem.ValueItem

                If hOwnerMembers.Count > 0 Then
                    hOwnerMembers.Clear()
                End If
                LswOwnersMembers.Items.Clear()

                For Each value As VSC_OWNER_MEMBERS_V01 In TscOwnerMembersDao.GetListByOwner(selOwner.OWN_ID)
                    Dim lswitem2 As New MyListViewItem
                    lswitem2.ValueItem = value
                    lswitem2.Text = value.USR_NAME
                    lswitem2.SubItems.Add(value.USR_DESCRIPTION)
                    If Not hOwnerMembers.Contains(value.OWM_MEMBER_ID) Then
                        hOwnerMembers.Add(value.OWM_MEMBER_ID, value)
                    End If
                    LswOwnersMembers.Items.Add(lswitem2)
                Next
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabOwners()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first selected owner member row, or Nothing.
    ''' </summary>
    Private Function GetOSelectedItemUser() As MyListViewItem

        For Each Item As MyListViewItem In LswOwnersMembers.SelectedItems
            Return Item
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Unwraps the VSC_OWNER_MEMBERS_V01 view row of the selected owner member, or returns Nothing.
    ''' </summary>
    Private Function GetOSelectedUser() As VSC_OWNER_MEMBERS_V01
        Dim Item As MyListViewItem = GetOSelectedItemUser()
        If Item IsNot Nothing Then
            Return DirectCast(Item.ValueItem, VSC_OWNER_MEMBERS_V01)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the user picker for the selected owner, links each chosen user who is not yet a
    ''' member, adds the view rows, and commits once at the end.
    ''' </summary>
    Private Sub TlsOwnerMembersNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsOwnerMembersNew.Click
        Try
            Dim CurrentOwner As TMT_OWNERS = GetOSelectedOwner()
            Dim frm As New SeleccionarPropietariosForm(CurrentOwner, ctx)
            For Each usr As TSC_USERS In frm.ShowDialog()
                ' As on the depots tab, users already listed for this owner are skipped by user
                ' id.
                If Not hOwnerMembers.Contains(usr.USR_ID) Then
                    Dim member As New TSC_OWNER_MEMBERS
                    member.OWM_OWNER_ID = CurrentOwner.OWN_ID
                    member.OWM_MEMBER_ID = usr.USR_ID
                    member = TscOwnerMembersDao.Create(member, ctx.UserName)
                    Dim Member2 As New VSC_OWNER_MEMBERS_V01
                    Member2.OWM_ID = member.OWM_ID
                    Member2.OWM_OWNER_ID = CurrentOwner.OWN_ID
                    Member2.OWN_NAME = CurrentOwner.OWN_NAME
                    Member2.OWM_MEMBER_ID = usr.USR_ID
                    Member2.USR_NAME = usr.USR_NAME
                    Member2.USR_DESCRIPTION = usr.USR_DESCRIPTION
                    Dim lswitem As New MyListViewItem
                    lswitem.ValueItem = Member2
                    lswitem.Text = Member2.USR_NAME
                    lswitem.SubItems.Add(Member2.USR_DESCRIPTION)
                    LswOwnersMembers.Items.Add(lswitem)
                    hOwnerMembers.Add(usr.USR_ID, usr)
                End If
            Next
            Context.SaveChanges()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected owner membership by OWM_ID, removes its row and its key, and commits.
    ''' </summary>
    Private Sub TlsOwnerMembersDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsOwnerMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor


            Dim selMember As VSC_OWNER_MEMBERS_V01 = GetOSelectedUser()
            TscOwnerMembersDao.Unlink(selMember.OWM_ID, ctx.UserName)
            LswOwnersMembers.Items.Remove(GetOSelectedItemUser())
            hOwnerMembers.Remove(selMember.OWM_MEMBER_ID)
            Context.SaveChanges()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabOwners()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswOwnersMembers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswOwnersMembers.SelectedIndexChanged
        ActionsTabOwners()
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Refills the top list of the given tab from that DAO's full list and refreshes that tab's
    ''' buttons. Any text left in the tab's filter box is not applied to the reloaded list.
    ''' </summary>
    Private Sub ConfigTabSelected(ByVal IndexTab As Tab)

        Select Case IndexTab
            Case SecurityFormBasic.Tab.TbUsers

                LswUsers.Items.Clear()
                LswUsers.ShowItemToolTips = True
                For Each user As TSC_USERS In TscUserDao.GetList("N")
                    Dim lswitem As New MyListViewItem()
                    lswitem.ValueItem = user
                    lswitem.Text = user.USR_NAME
                    lswitem.SubItems.Add(user.USR_DESCRIPTION)
                    LswUsers.Items.Add(lswitem)
                Next
                ActionsTabUsers()

            Case SecurityFormBasic.Tab.TbDepots

                LswDepots.Items.Clear()
                LswDepots.ShowItemToolTips = True
                For Each ditm As TMT_DEPOTS In TmtDepotsDao.GetList
                    Dim lswitem As New MyListViewItem()
                    lswitem.ValueItem = ditm
                    lswitem.Text = ditm.DPT_NAME
                    ' As in SearchDepots, the depot name is placed in both columns.
                    lswitem.SubItems.Add(ditm.DPT_NAME)
                    LswDepots.Items.Add(lswitem)
                Next
                ActionsTabDepots()

            Case SecurityFormBasic.Tab.TbOwners

                LswOwners.Items.Clear()
                LswOwners.ShowItemToolTips = True
                For Each ditm As TMT_OWNERS In TmtOwnersDao.GetList
                    Dim lswitem As New MyListViewItem()
                    lswitem.ValueItem = ditm
                    lswitem.Text = ditm.OWN_NAME
                    lswitem.SubItems.Add(ditm.OWN_NAME)
                    LswOwners.Items.Add(lswitem)
                Next
                ActionsTabOwners()
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the newly selected tab each time it is shown, so each tab displays current data, and
    ''' any member selection from an earlier visit is dropped.
    ''' </summary>
    Private Sub TabsMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabMain.SelectedIndexChanged
        Try
            Cursor = Cursors.WaitCursor
            ConfigTabSelected(TabMain.SelectedIndex)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Hovering over Close sets boolCargando, so that leaving the user-name box to click the button
    ''' does not trigger validation.
    ''' </summary>
    Private Sub BtnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseHover
        Me.boolCargando = True
    End Sub

    ''' <summary>
    ''' Moving the pointer off Close clears the flag, which turns the user-name handlers back on.
    ''' </summary>
    Private Sub BtnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseLeave
        Me.boolCargando = False
    End Sub

    ''' <summary>
    ''' Set on MouseEnter as well as on MouseHover, so the flag is already set before the hover
    ''' delay has passed.
    ''' </summary>
    Private Sub BtnClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.MouseEnter
        Me.boolCargando = True
    End Sub
End Class
