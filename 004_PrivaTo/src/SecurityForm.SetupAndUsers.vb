' Sets up a security administration form whose data-access objects all share one Entity Framework
' context. The constructor builds that context and the objects over it, loads localized captions
' and opens the users tab. Edits made through any of these objects stay pending in the shared
' context until the save button commits them together in one SaveChanges call; the close button
' leaves them unsaved. The users-tab helpers enable or clear controls from the current list
' selection and return the selected user.
Imports FensaLia
Imports System.Data.Entity
Imports Oracle.DataAccess.Client

Partial Public Class SecurityForm
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()

        ' The passed context is kept in ctx, but every data-access object below is built on the
        ' new ContextMaintenance in Context, so saves here go through Context alone.
        ctx = _ctx
        Context = New ContextMaintenance
        ' Debug.WriteLine writes only in builds where DEBUG is defined, so these two lines just
        ' report the context's lazy-loading and change-detection settings during development.
        System.Diagnostics.Debug.WriteLine(Context.Configuration.LazyLoadingEnabled)
        System.Diagnostics.Debug.WriteLine(Context.Configuration.AutoDetectChangesEnabled)
        ' With validation on save turned off, the SaveChanges call in BtnSave_Click sends tracked
        ' changes without first running Entity Framework's entity validation.
        Context.Configuration.ValidateOnSaveEnabled = False

        '' Definimos el contexto
        ' Definir UserDao
        TscUserDao = New TscUserDao(Context)
        ' Definir GroupDao
        TscGroupDao = New TscGroupDao(Context)
        ' Definir GroupMembersDao
        TscGroupMembersDao = New TscGroupMembersDao(Context)
        ' Definir ResourcesDao
        TscResourcesDao = New TscResourcesDao(Context)
        ' Definir DepotMembersDao
        TscDepotMembersDao = New TscDepotMembersDao(Context)
        ' Definir GroupResourcesDao
        TscGroupResourcesDao = New TscGroupResourcesDao(Context)
        ' Definir DepotsDao
        TmtDepotsDao = New TmtDepotsDao(Context)
        ' Definir OwnersDao
        TmtOwnersDao = New TmtOwnersDao(Context)
        ' Definir OwnerMembersDao
        TscOwnerMembersDao = New TscOwnerMembersDao(Context)

        ' Must run after InitializeComponent, because it writes captions into controls and list
        ' view columns that the designer creates; columns 0 and 1 must already exist or the
        ' indexing throws.
        SetResources()


        ' Errors while selecting the first tab are shown to the user instead of being thrown, so
        ' the form is still built even if tab setup fails.
        Try
            TabMain.SelectTab(0)
            ConfigTabSelected(Tab.TbUsers)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally

        End Try

    End Sub


    ''' <summary>
    ''' RunWorkerAsync returns at once, so the wait cursor set here is reset by Finally almost
    ''' immediately rather than lasting until the worker ends.
    ''' </summary>
    Private Sub SecurityForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            StartWorker1()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException when the worker is already running; the
    ''' IsBusy check turns a repeated call into a no-op instead.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' When the worker was started from the UI thread, this handler runs back on that thread, which
    ''' is why it may set the form cursor directly.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Cursor = Cursors.WaitCursor
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Commits everything tracked by the shared Context, from every tab, in one call. If
    ''' SaveChanges throws, the error is shown, DialogResult is not set and the form stays open with
    ''' the edits still pending, so the user can correct and retry.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            Cursor = Cursors.WaitCursor
            Context.SaveChanges()
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' No SaveChanges here, so any tracked edits are left unsaved when the form closes with Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub SetResources()

        ' The Using block disposes the resource set once all captions are read; GetString returns
        ' Nothing for a missing key, which leaves that control's text empty rather than throwing.
        Using resx As New Resources.ResXResourceSet(My.Resources.langFile)

            Me.Text = resx.GetString("TscRolesNameFrm")

            BtnSave.Text = resx.GetString("AppSaveBtn")
            BtnClose.Text = resx.GetString("AppCloseBtn")

            LblTitle.Text = resx.GetString("TscTitleLbl")
            ' Titulo de pestaña
            TabPageUsers.Text = resx.GetString("TscUserNameTls")
            TabPageGroups.Text = resx.GetString("TscGroupNameTls")
            TabPageResources.Text = resx.GetString("TscResourceNameTls")
            TabPageDepots.Text = resx.GetString("TmtDepotNameTls")
            TabPageOwners.Text = resx.GetString("TmtOwnerNameTls")
            ' SubTitulos
            LbUserSubtitle.Text = resx.GetString("TscUserNameTls")
            LbGroupSubtitle.Text = resx.GetString("TscGroupNameTls")
            LbResourceSubtitle.Text = resx.GetString("TscResourceNameTls")
            LbDepotSubtitle.Text = resx.GetString("TmtDepotNameTls")
            LbOwnerSubtitle.Text = resx.GetString("TmtOwnerNameTls")
            ' Usuarios
            TlsUser.Text = resx.GetString("TscUserNameTls")
            TlsUserNew.Text = resx.GetString("TscUserNewTls")
            TlsUserDelete.Text = resx.GetString("TscUsersDeleteTls")
            LswUsers.Columns(0).Text = resx.GetString("TscUsersNameLbl")
            LswUsers.Columns(1).Text = resx.GetString("TscUsersDescriptionLbl")
            GrpDataUser.Text = resx.GetString("TscUsersDataGrp")
            LblUserName.Text = resx.GetString("TscUsersNameLbl")
            LblUserPassword.Text = resx.GetString("TscUsersPasswordLbl")
            LblUserDescription.Text = resx.GetString("TscUsersDescriptionLbl")
            TlsUserGroups.Text = resx.GetString("TscGroupMemberName2Tls")
            TlsUserGroupsNew.Text = resx.GetString("TscGroupMembers2NewTls")
            TlsUserGroupDelete.Text = resx.GetString("TscGroupMembers2DeleteTls")
            LswUserGroups.Columns(0).Text = resx.GetString("TscGroupsNameLbl")
            LswUserGroups.Columns(1).Text = resx.GetString("TscGroupsDescriptionLbl")
            ' Grupos
            TlsGroups.Text = resx.GetString("TscGroupNameTls")
            TlsGroupsText.Text = resx.GetString("TscGroupNameTls")
            TlsGroupsNew.Text = resx.GetString("TscGroupsNewTls")
            TlsGroupsDelete.Text = resx.GetString("TscGroupsDeleteTls")
            LswGroups.Columns(0).Text = resx.GetString("TscGroupsNameLbl")
            LswGroups.Columns(1).Text = resx.GetString("TscGroupsDescriptionLbl")
            GrpDataGroups.Text = resx.GetString("TscGroupsDataGrp")
            LblGroupsName.Text = resx.GetString("TscGroupsNameLbl")
            LblGroupsDescription.Text = resx.GetString("TscGroupsDescriptionLbl")
            TlsGroupMemebers.Text = resx.GetString("TscGroupMemberNameTls")
            TlsGroupMembersNew.Text = resx.GetString("TscGroupMembersNewTls")
            TlsGroupMembersDelete.Text = resx.GetString("TscGroupMembersDeleteTls")
            LswGroups.Columns(0).Text = resx.GetString("TscUsersNameLbl")
            LswGroups.Columns(1).Text = resx.GetString("TscUsersDescriptionLbl")
            ' Recursos
            TlsResources.Text = resx.GetString("TscResourceNameTls")
            TlsResourcesNew.Text = resx.GetString("TscResourcesNewTls")
            TlsResourceDelete.Text = resx.GetString("TscResourcesDeleteTls")
            LswResources.Columns(0).Text = resx.GetString("TscResourcesNameLbl")
            LswResources.Columns(1).Text = resx.GetString("TscResourcesDescriptionLbl")
            GrpDataResources.Text = resx.GetString("TscResourcesDataGrp")
            LblResourcesName.Text = resx.GetString("TscResourcesNameLbl")
            LblResourcesDescription.Text = resx.GetString("TscResourcesDescriptionLbl")
            TlsGroupResources.Text = resx.GetString("TscGroupResourceNameTls")
            TlsGroupResourcesNew.Text = resx.GetString("TscGroupResourcesNewTls")
            TlsGroupResourcesDelete.Text = resx.GetString("TscGroupResourcesDeleteTls")
            LswGroupResources.Columns(0).Text = resx.GetString("TscGroupsNameLbl")
            LswGroupResources.Columns(1).Text = resx.GetString("TscGroupsDescriptionLbl")
            ' Depositos
            TlsDepots.Text = resx.GetString("TmtDepotNameTls")
            LswDepots.Columns(0).Text = resx.GetString("TmtDepotsNameLbl")
            TlsDepotMembers.Text = resx.GetString("TscDepotMembersNameTls")
            TlsDepotMembersNew.Text = resx.GetString("TscDepotMembersNewTls")
            TlsDepotMembersDelete.Text = resx.GetString("TscDepotMembersDeleteTls")
            LswDepotMembers.Columns(0).Text = resx.GetString("TscUsersNameLbl")
            LswDepotMembers.Columns(1).Text = resx.GetString("TscUsersDescriptionLbl")
            ' Owners
            TlsOwners.Text = resx.GetString("TmtOwnerNameTls")
            LswOwners.Columns(0).Text = resx.GetString("TmtOwnersNameLbl")
            TlsOwnerMembers.Text = resx.GetString("TscOwnerMembersNameTls")
            TlsOwnerMembersNew.Text = resx.GetString("TscOwnerMembersNewTls")
            TlsOwnerMembersDelete.Text = resx.GetString("TscOwnerMembersDeleteTls")
            LswOwnersMembers.Columns(0).Text = resx.GetString("TscUsersNameLbl")
            LswOwnersMembers.Columns(1).Text = resx.GetString("TscUsersDescriptionLbl")


            LblPathMenu.Text = resx.GetString("TscRolesPathMenuLbl")

        End Using

    End Sub

    ''' <summary>
    ''' Runs SearchUsers on every keystroke, so the user list refreshes as the filter is typed.
    ''' </summary>
    Private Sub TxtUserNameFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtUserNameFilter.TextChanged
        SearchUsers()
    End Sub
    ''' <summary>
    ''' Keeps the users tab consistent with the selection: the detail fields are enabled only while
    ''' a user is selected, and are emptied when disabled so values from a previously selected user
    ''' do not linger. For example, with one user selected and no group selected, adding a group is
    ''' enabled but removing one is not; with no user selected both are disabled and the group list
    ''' is cleared.
    ''' </summary>
    Private Sub ActionsTabUsers()

        TlsUserDelete.Enabled = LswUsers.SelectedItems.Count > 0
        TxtUserName.Enabled = LswUsers.SelectedItems.Count > 0
        TxtUserPassword.Enabled = LswUsers.SelectedItems.Count > 0
        TxtUserDescription.Enabled = LswUsers.SelectedItems.Count > 0
        If TxtUserName.Enabled = False Then
            TxtUserName.Text = ""
        End If
        If TxtUserPassword.Enabled = False Then
            TxtUserPassword.Text = ""
        End If
        If TxtUserDescription.Enabled = False Then
            TxtUserDescription.Text = ""
        End If


        TlsUserGroupsNew.Enabled = LswUsers.SelectedItems.Count > 0
        TlsUserGroupDelete.Enabled = (LswUsers.SelectedItems.Count > 0) AndAlso (LswUserGroups.SelectedItems.Count > 0)

        If LswUsers.SelectedItems.Count = 0 Then
            LswUserGroups.Items.Clear()
        End If

    End Sub


    ''' <summary>
    ''' Returns the first item in SelectedItems, or Nothing when nothing is selected; the loop
    ''' returns on its first pass. Each selected item must be a MyListViewItem, or the For Each cast
    ''' throws InvalidCastException.
    ''' </summary>
    Private Function GetUSelectedItemUser() As MyListViewItem


        For Each it As MyListViewItem In LswUsers.SelectedItems
            Return it
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Unwraps the entity held in the selected item's ValueItem; it returns Nothing when no user is
    ''' selected, so callers must check for Nothing before using the result.
    ''' </summary>
    Private Function GetUSelectedUser() As TSC_USERS
        Dim it As MyListViewItem = GetUSelectedItemUser()

        If it IsNot Nothing Then
            Return it.ValueItem
        End If
        Return Nothing
    End Function

End Class
