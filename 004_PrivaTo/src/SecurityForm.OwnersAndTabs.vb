' Manages the Owners tab of the security form and reloads whichever tab the user switches to.
' Selecting an owner fills the member list from the owner-members DAO and rebuilds hOwnerMembers,
' a collection keyed by member user ID. The add and remove handlers check and update hOwnerMembers
' so the same user is not linked to the same owner twice. Switching tabs maps the selected tab
' index onto the Tab enum and reloads that tab's list from its DAO.
Imports TorreVo
Imports System.Data.SqlClient
Imports FensaLia
Imports System.Security.Claims
Imports System.Data.Entity.Validation

Partial Public Class SecurityForm
    Inherits System.Windows.Forms.Form

    '------------------------------ Variables de control para pestaña Propietarios

#Region "Controles del UI"

#End Region


#Region "Pestaña Propietarios"
    Private Sub LswOwners_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswOwners.SelectedIndexChanged
        Try
            ' With nothing selected, the previous member list and hOwnerMembers stay as they were,
            ' but the Finally block still refreshes the toolbar state.
            If LswOwners.SelectedItems.Count > 0 Then
                Me.Cursor = Cursors.WaitCursor
                Dim ItemOwner As MyListViewItem
                Dim owner As TMT_OWNERS

                ItemOwner = GetOSelectedItemOwner()
                owner = ItemOwner.ValueItem

                ' hOwnerMembers must hold only this owner's members, because the add handler uses
                ' it to skip users who are already linked.
                If hOwnerMembers.Count > 0 Then hOwnerMembers.Clear()
                LswOwnersMembers.Items.Clear()

                For Each OwnerMember As VSC_OWNER_MEMBERS_V01 In Me.TscOwnerMembersDao.GetListByOwner(owner.OWN_ID)
                    Dim item As MyListViewItem
                    item = New MyListViewItem()
                    item.ValueItem = OwnerMember
                    item.Text = OwnerMember.USR_NAME
                    item.SubItems.Add(OwnerMember.USR_DESCRIPTION)

                    ' The check keeps a repeated member ID from the DAO from raising a
                    ' duplicate-key error; the list row is still added.
                    If Not hOwnerMembers.Contains(OwnerMember.OWM_MEMBER_ID) Then
                        hOwnerMembers.Add(OwnerMember.OWM_MEMBER_ID, OwnerMember)
                    End If

                    LswOwnersMembers.Items.Add(item)
                Next
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' Runs on success and on error, so the Owners toolbar always matches the current
            ' selection.
            ActionsTabOwners()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first selected member row, or Nothing when none is selected; the loop exits on
    ''' its first pass.
    ''' </summary>
    Private Function GetOSelectedItemUser() As MyListViewItem

        For Each IItem As MyListViewItem In LswOwnersMembers.SelectedItems
            Return IItem
        Next

        Return Nothing
    End Function

    Private Function GetOSelectedUser() As VSC_OWNER_MEMBERS_V01

        Dim IItem As MyListViewItem = GetOSelectedItemUser()
        If Not IItem Is Nothing Then
            ' Each row's ValueItem holds a VSC_OWNER_MEMBERS_V01, so this cast gives the view
            ' record behind the row.
            Return DirectCast(IItem.ValueItem, VSC_OWNER_MEMBERS_V01)
        End If
        Return Nothing
    End Function


    Private Sub TlsOwnerMembersNew_Click(sender As Object, e As EventArgs) Handles TlsOwnerMembersNew.Click
        Try
            Dim owner As TMT_OWNERS = GetOSelectedOwner()
            ' The dialog receives the current owner and the shared ctx.
            Dim CtrlSeleccionarPropietarios As New SeleccionarPropietariosForm(owner, ctx)

            ' ShowDialog here returns the users picked in the selection dialog, and each one is
            ' handled in turn.
            For Each hUser As TSC_USERS In CtrlSeleccionarPropietarios.ShowDialog
                ' Users already in hOwnerMembers are skipped, so picking an existing member
                ' creates no second link.
                If Not hOwnerMembers.Contains(hUser.USR_ID) Then
                    Dim incode As New TSC_OWNER_MEMBERS
                    incode.OWM_OWNER_ID = owner.OWN_ID
                    incode.OWM_MEMBER_ID = hUser.USR_ID
                    ' The DAO's returned entity is used from here on, because its OWM_ID is needed
                    ' for the view row and for a later Unlink.
                    incode = Me.TscOwnerMembersDao.Create(incode, ctx.UserName)

                    ' The view row is built by hand from the owner and the user, so the list shows
                    ' the new member without a reload.
                    Dim ownMem As New VSC_OWNER_MEMBERS_V01
                    ownMem.OWM_ID = incode.OWM_ID
                    ownMem.OWM_OWNER_ID = owner.OWN_ID
                    ownMem.OWN_NAME = owner.OWN_NAME
                    ownMem.OWM_MEMBER_ID = hUser.USR_ID
                    ownMem.USR_NAME = hUser.USR_NAME
                    ownMem.USR_DESCRIPTION = hUser.USR_DESCRIPTION

                    Dim item As New MyListViewItem
                    item.ValueItem = ownMem
                    item.Text = ownMem.USR_NAME
                    item.SubItems.Add(ownMem.USR_DESCRIPTION)

                    LswOwnersMembers.Items.Add(item)
                    ' Registering the user ID stops the same user from being added again before
                    ' the owner is reselected.
                    hOwnerMembers.Add(hUser.USR_ID, hUser)
                End If
            Next
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TlsOwnerMembersDelete_Click(sender As Object, e As EventArgs) Handles TlsOwnerMembersDelete.Click
        Try
            Dim member As VSC_OWNER_MEMBERS_V01
            Me.Cursor = Cursors.WaitCursor
            member = GetOSelectedUser()
            ' Unlink takes the link's own ID (OWM_ID), not the user ID; the user ID is only the
            ' key in hOwnerMembers.
            Me.TscOwnerMembersDao.Unlink(member.OWM_ID, ctx.UserName)
            LswOwnersMembers.Items.Remove(GetOSelectedItemUser())

            ' Removing the key lets the same user be added to this owner again.
            hOwnerMembers.Remove(member.OWM_MEMBER_ID)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabOwners()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswOwnersMembers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswOwnersMembers.SelectedIndexChanged
        ActionsTabOwners()
    End Sub
#End Region


#Region "Tab's"


    ''' <summary>
    ''' Values match the tab page order in TabMain, because the handler casts SelectedIndex straight
    ''' to this enum; for example, index 4 selects TbOwners.
    ''' </summary>
    Public Enum Tab
        TbUsers = 0
        TbGroups = 1
        TbResources = 2
        TbDepots = 3
        TbOwners = 4
    End Enum


    ''' <summary>
    ''' Each case clears its list, reloads it from its DAO with the record in ValueItem and the name
    ''' as text, and then refreshes that tab's toolbar. An index with no matching case does nothing.
    ''' </summary>
    Private Sub ConfigTabSelected(IndexTab As SecurityForm.Tab)

        Select Case IndexTab
            Case Tab.TbUsers
                LswUsers.Items.Clear()
                LswUsers.ShowItemToolTips = True
                For Each xUser As TSC_USERS In Me.TscUserDao.GetList("N")
                    Dim iItem As New MyListViewItem
                    iItem.ValueItem = xUser
                    iItem.Text = xUser.USR_NAME
                    iItem.SubItems.Add(xUser.USR_DESCRIPTION)
                    LswUsers.Items.Add(iItem)
                Next
                ActionsTabUsers()
            Case Tab.TbGroups
                LswGroups.Items.Clear()
                LswGroups.ShowItemToolTips = True
                For Each xGroup As TSC_GROUPS In Me.TscGroupDao.GetList(False)
                    Dim iItem As New MyListViewItem
                    iItem.ValueItem = xGroup
                    iItem.Text = xGroup.GRP_NAME
                    iItem.SubItems.Add(xGroup.GRP_DESCRIPTION)
                    LswGroups.Items.Add(iItem)
                Next
                ActionsTabGroups()
            Case Tab.TbResources
                LswResources.Items.Clear()
                LswResources.ShowItemToolTips = True
                For Each xResources As TSC_RESOURCES In Me.TscResourcesDao.GetList()
                    Dim iItem As New MyListViewItem
                    iItem.ValueItem = xResources
                    iItem.Text = xResources.RSC_NAME
                    iItem.SubItems.Add(xResources.RSC_DESCRIPTION)
                    LswResources.Items.Add(iItem)
                Next
                ActionsTabResources()
            Case Tab.TbDepots
                LswDepots.Items.Clear()
                LswDepots.ShowItemToolTips = True
                For Each xDepot As TMT_DEPOTS In Me.TmtDepotsDao.GetList()
                    Dim iItem As New MyListViewItem
                    iItem.ValueItem = xDepot
                    iItem.Text = xDepot.DPT_NAME
                    ' The name is used for both columns here.
                    iItem.SubItems.Add(xDepot.DPT_NAME)

                    LswDepots.Items.Add(iItem)
                Next
                ActionsTabDepots()
            Case Tab.TbOwners
                LswOwners.Items.Clear()
                LswOwners.ShowItemToolTips = True
                For Each xowner As TMT_OWNERS In Me.TmtOwnersDao.GetList
                    Dim iItem As New MyListViewItem
                    iItem.ValueItem = xowner
                    iItem.Text = xowner.OWN_NAME
                    ' The owner name also fills the second column.
                    iItem.SubItems.Add(xowner.OWN_NAME)
                    LswOwners.Items.Add(iItem)
                Next
                ActionsTabOwners()

        End Select
    End Sub

    Private Sub TabsMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabMain.SelectedIndexChanged
        Try
            Me.Cursor = Cursors.WaitCursor


            ' The tab is reloaded each time it is selected, so its list shows current database
            ' data.
            ConfigTabSelected(CType(TabMain.SelectedIndex, SecurityForm.Tab))

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region

End Class
