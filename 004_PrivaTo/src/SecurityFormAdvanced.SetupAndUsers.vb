' Builds the security form's data layer and captions, and keeps the users tab's controls in step
' with the current selection. Each constructor path creates a new ContextMaintenance with
' save-time validation off, then one DAO per security or depot/owner table, all sharing that
' context. SetResources then fills every caption from the language resource file before the first
' tab is selected. ReloadContext repeats the same sequence to swap in a fresh context.
' ActionsTabUsers ties the enabled state of the user editing controls to whether a user is
' selected.
Imports System.Data.SqlClient
Imports FensaLia
Imports TorreVo
Imports PrivaTo.TmtOwnersModel
Imports PrivaTo.TscSecurityModel
Imports System.Data.Entity
Imports System.Windows.Forms

Partial Public Class SecurityFormAdvanced
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created with the form and exposed publicly, independent of the data context built in the
    ''' constructors.
    ''' </summary>
    Public ServiceMaintenance As New ServiceMaintenance

    ''' <summary>
    ''' Set to True in BtnClose_Click immediately before Close is called.
    ''' </summary>
    Private boolLoading As Boolean = False
    Private boolNewUser As Boolean = False
    Private boolAdminUsers As Boolean = False
    ''' <summary>
    ''' Fixed key string held by the form; it is not read in this part of the class.
    ''' </summary>
    Private AdminUsers As String = "SecurityFormAdvancedAdminUsers"


    Private hUsersMembers As New Hashtable()
    Private hGroupsMembers As New Hashtable()
    Private hGroupResources As New Hashtable()
    Private hDepotMembers As New Hashtable()
    Private hOwnerMembers As New Hashtable()

    ''' <summary>
    ''' Designer-only path: it builds the controls but assigns neither Context nor any DAO, and sets
    ''' no captions.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Stores the caller's security context and builds the data layer; the statement order matters
    ''' because each DAO is handed the Context that exists at its construction.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ctx = _ctx
        ' A new context per form instance, so the entities it tracks are not shared with other
        ' forms that build their own.
        Context = New ContextMaintenance()
        ' Debug.WriteLine calls are compiled only in builds that define DEBUG, so these two lines
        ' print the lazy-loading and change-detection settings during development only.
        Debug.WriteLine(Context.Configuration.LazyLoadingEnabled)
        Debug.WriteLine(Context.Configuration.AutoDetectChangesEnabled)
        ' Desabilita la validacion - con esto me evito que se chequeen los campos not null.
        Context.Configuration.ValidateOnSaveEnabled = False

        ' Every DAO receives the same Context instance, so entities loaded or changed through any
        ' of them live in one change tracker and are saved together by that context.
        TscUserDao = New TscUserDao(Context)
        TscGroupDao = New TscGroupDao(Context)
        TscGroupMembersDao = New TscGroupMembersDao(Context)
        TscResourcesDao = New TscResourcesDao(Context)
        TscDepotMembersDao = New TscDepotMembersDao(Context)
        TscGroupResourcesDao = New TscGroupResourcesDao(Context)
        TmtDepotsDao = New TmtDepotsDao(Context)
        TmtOwnersDao = New TmtOwnersDao(Context)
        TscOwnerMembersDao = New TscOwnerMembersDao(Context)

        ' Captions are applied before the first tab is configured, so any text the tab setup reads
        ' is already localized.
        SetResources()
        ' A failure while selecting or configuring the first tab is shown to the user instead of
        ' propagating, so the constructor still completes and the form can open.
        Try
            TabMain.SelectTab(0)
            ConfigTabSelected(Tab.TbUsers)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the context and then rebuilds every DAO on it. The DAOs must be recreated after the
    ''' new context exists; otherwise they would keep working against the old one and its tracked
    ''' entities. It also reapplies captions and returns to the first tab.
    ''' </summary>
    Private Sub ReloadContext()

        Context = New ContextMaintenance()
        Debug.WriteLine(Context.Configuration.LazyLoadingEnabled)
        Debug.WriteLine(Context.Configuration.AutoDetectChangesEnabled)
        ' Desabilita la validacion - con esto me evito que se chequeen los campos not null.
        Context.Configuration.ValidateOnSaveEnabled = False

        TscUserDao = New TscUserDao(Context)
        TscGroupDao = New TscGroupDao(Context)
        TscGroupMembersDao = New TscGroupMembersDao(Context)
        TscResourcesDao = New TscResourcesDao(Context)
        TscDepotMembersDao = New TscDepotMembersDao(Context)
        TscGroupResourcesDao = New TscGroupResourcesDao(Context)
        TmtDepotsDao = New TmtDepotsDao(Context)
        TmtOwnersDao = New TmtOwnersDao(Context)
        TscOwnerMembersDao = New TscOwnerMembersDao(Context)

        SetResources()
        Try
            TabMain.SelectTab(0)
            ConfigTabSelected(Tab.TbUsers)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' The flag is raised before Close so it is already True while the form's closing sequence
    ''' runs.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        boolLoading = True
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reads all captions from one resource set opened from My.Resources.langFile; the Using block
    ''' disposes the set once the strings are copied into the controls.
    ''' </summary>
    Private Sub SetResources()
        Using _context As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = _context.GetString("TscSecuityFormAdvancedNameFrm")
            Me.BtnClose.Text = _context.GetString("AppCloseBtn")
            LblTitle.Text = _context.GetString("TscSecuityFormAdvancedNameFrm")
            TabPageUsers.Text = _context.GetString("TscUserNameTls")
            TabPageGroups.Text = _context.GetString("TscGroupNameTls")
            TabPageResources.Text = _context.GetString("TscResourceNameTls")
            TabPageDepots.Text = _context.GetString("TmtDepotNameTls")
            TabPageOwners.Text = _context.GetString("TmtOwnerNameTls")

            LbUserSubtitle.Text = _context.GetString("TscUserNameTls")
            LbGroupSubtitle.Text = _context.GetString("TscGroupNameTls")
            LbResourceSubtitle.Text = _context.GetString("TscResourceNameTls")
            LbDepotSubtitle.Text = _context.GetString("TmtDepotNameTls")
            LbOwnerSubtitle.Text = _context.GetString("TmtOwnerNameTls")

            Me.TlsUser.Text = _context.GetString("TscUserNameTls")
            Me.TlsUserNew.Text = _context.GetString("TscUserNewTls")
            Me.TlsUserDelete.Text = _context.GetString("TscUsersDeleteTls")
            ' Assumes each list view already has at least two columns; Columns(0) and Columns(1)
            ' throw if the designer defined fewer.
            Me.LswUsers.Columns(0).Text = _context.GetString("TscUsersNameLbl")
            Me.LswUsers.Columns(1).Text = _context.GetString("TscUsersDescriptionLbl")
            Me.GrpDataUser.Text = _context.GetString("TscUsersDataGrp")
            Me.LblUserName.Text = _context.GetString("TscUsersNameLbl")
            Me.LblUserPassword.Text = _context.GetString("TscUsersPasswordLbl")
            Me.LblUserDescription.Text = _context.GetString("TscUsersDescriptionLbl")
            Me.TlsUserGroups.Text = _context.GetString("TscGroupMemberName2Tls")
            Me.TlsUserGroupsNew.Text = _context.GetString("TscGroupMembers2NewTls")
            Me.TlsUserGroupDelete.Text = _context.GetString("TscGroupMembers2DeleteTls")
            Me.LswUserGroups.Columns(0).Text = _context.GetString("TscGroupsNameLbl")
            Me.LswUserGroups.Columns(1).Text = _context.GetString("TscGroupsDescriptionLbl")

            Me.TlsGroups.Text = _context.GetString("TscGroupNameTls")
            Me.TlsGroupsText.Text = _context.GetString("TscGroupNameTls")
            Me.TlsGroupsNew.Text = _context.GetString("TscGroupsNewTls")
            Me.TlsGroupsDelete.Text = _context.GetString("TscGroupsDeleteTls")
            Me.LswGroups.Columns(0).Text = _context.GetString("TscGroupsNameLbl")
            Me.LswGroups.Columns(1).Text = _context.GetString("TscGroupsDescriptionLbl")
            Me.GrpDataGroups.Text = _context.GetString("TscGroupsDataGrp")
            Me.LblGroupsName.Text = _context.GetString("TscGroupsNameLbl")
            Me.LblGroupsDescription.Text = _context.GetString("TscGroupsDescriptionLbl")
            Me.TlsGroupMemebers.Text = _context.GetString("TscGroupMemberNameTls")
            Me.TlsGroupMembersNew.Text = _context.GetString("TscGroupMembersNewTls")
            Me.TlsGroupMembersDelete.Text = _context.GetString("TscGroupMembersDeleteTls")
            Me.LswGroups.Columns(0).Text = _context.GetString("TscUsersNameLbl")
            Me.LswGroups.Columns(1).Text = _context.GetString("TscUsersDescriptionLbl")

            Me.TlsResources.Text = _context.GetString("TscResourceNameTls")
            Me.TlsResourcesNew.Text = _context.GetString("TscResourcesNewTls")
            Me.TlsResourceDelete.Text = _context.GetString("TscResourcesDeleteTls")
            Me.LswResources.Columns(0).Text = _context.GetString("TscResourcesNameLbl")
            Me.LswResources.Columns(1).Text = _context.GetString("TscResourcesDescriptionLbl")
            Me.GrpDataResources.Text = _context.GetString("TscResourcesDataGrp")
            Me.LblResourcesName.Text = _context.GetString("TscResourcesNameLbl")
            Me.LblResourcesDescription.Text = _context.GetString("TscResourcesDescriptionLbl")
            Me.TlsGroupResources.Text = _context.GetString("TscGroupResourceNameTls")
            Me.TlsGroupResourcesNew.Text = _context.GetString("TscGroupResourcesNewTls")
            Me.TlsGroupResourcesDelete.Text = _context.GetString("TscGroupResourcesDeleteTls")
            Me.LswGroupResources.Columns(0).Text = _context.GetString("TscGroupsNameLbl")
            Me.LswGroupResources.Columns(1).Text = _context.GetString("TscGroupsDescriptionLbl")

            Me.TlsDepots.Text = _context.GetString("TmtDepotNameTls")
            Me.LswDepots.Columns(0).Text = _context.GetString("TmtDepotsNameLbl")
            Me.TlsDepotMembers.Text = _context.GetString("TscDepotMembersNameTls")
            Me.TlsDepotMembersNew.Text = _context.GetString("TscDepotMembersNewTls")
            Me.TlsDepotMembersDelete.Text = _context.GetString("TscDepotMembersDeleteTls")
            Me.LswDepotMembers.Columns(0).Text = _context.GetString("TscUsersNameLbl")
            Me.LswDepotMembers.Columns(1).Text = _context.GetString("TscUsersDescriptionLbl")

            Me.TlsOwners.Text = _context.GetString("TmtOwnerNameTls")
            Me.LswOwners.Columns(0).Text = _context.GetString("TmtOwnersNameLbl")
            Me.TlsOwnerMembers.Text = _context.GetString("TscOwnerMembersNameTls")
            Me.TlsOwnerMembersNew.Text = _context.GetString("TscOwnerMembersNewTls")
            Me.TlsOwnerMembersDelete.Text = _context.GetString("TscOwnerMembersDeleteTls")
            Me.LswOwnersMembers.Columns(0).Text = _context.GetString("TscUsersNameLbl")
            Me.LswOwnersMembers.Columns(1).Text = _context.GetString("TscUsersDescriptionLbl")
            ' Last caption read while the resource set is still open.
            Me.LblPathMenu.Text = _context.GetString("TscRolesPathMenuLbl")
        End Using

        ' Runs after the Using block, so it cannot reuse the resource set opened above.
        Me.InitResorceTypes()


    End Sub

    ''' <summary>
    ''' Derives the state of the users tab from the selection count alone. For example, with no user
    ''' selected, the delete button, text boxes, check box and add-group button are disabled, the
    ''' three text boxes are emptied, and the user's group list is cleared. With one user but no
    ''' group selected, editing and add-group are enabled while group delete stays off.
    ''' </summary>
    Private Sub ActionsTabUsers()

        Me.TlsUserDelete.Enabled = (Me.LswUsers.SelectedItems.Count > 0)
        Me.TxtUserName.Enabled = (Me.LswUsers.SelectedItems.Count > 0)
        Me.TxtUserPassword.Enabled = (Me.LswUsers.SelectedItems.Count > 0)
        Me.TxtUserDescription.Enabled = (Me.LswUsers.SelectedItems.Count > 0)
        Me.chkLooked.Enabled = (Me.LswUsers.SelectedItems.Count > 0)

        ' Clearing follows the Enabled assignments above, so text is wiped only when no user is
        ' selected; chkLooked is disabled but keeps its checked state.
        If Not Me.TxtUserName.Enabled Then Me.TxtUserName.Text = ""
        If Not Me.TxtUserPassword.Enabled Then Me.TxtUserPassword.Text = ""
        If Not Me.TxtUserDescription.Enabled Then Me.TxtUserDescription.Text = ""

        Me.TlsUserGroupsNew.Enabled = (Me.LswUsers.SelectedItems.Count > 0)
        ' Removing a group needs both a selected user and a selected group row; And evaluates both
        ' counts, which has no side effects here.
        Me.TlsUserGroupDelete.Enabled = (Me.LswUsers.SelectedItems.Count > 0 And Me.LswUserGroups.SelectedItems.Count > 0)
        ' Clears the group list only when no user is selected.
        If Me.LswUsers.SelectedItems.Count = 0 Then Me.LswUserGroups.Items.Clear()

    End Sub

End Class
