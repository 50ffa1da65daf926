' Owners tab, owner-member links and tab switching for the security administration form. Each
' ListView row is a MyListViewItem whose ValueItem carries the entity it shows, and the Get...
' helpers read the selected row's entity back from it. Picking an owner rebuilds its member list
' and the hOwnerMembers map. Adding or unlinking members keeps the list, that map and the database
' in step, then calls Context.SaveChanges. The Load handler decides which tabs and tools the
' current user keeps, based on whether their resources include AdminUsers.
Imports TorreVo

Partial Public Class SecurityFormAdvanced
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the first selected owner row, or Nothing when no row is selected; with several rows
    ''' selected, only the first counts.
    ''' </summary>
    Private Function GetOSelectedItemOwner() As MyListViewItem
        For Each Item In LswOwners.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    Private Function GetOSelectedOwner() As TMT_OWNERS
        Dim Item = GetOSelectedItemOwner()
        ' ValueItem holds the TMT_OWNERS placed there by SearchOwners or ConfigTabSelected.
        If Item IsNot Nothing Then Return Item.ValueItem
        Return Nothing
    End Function

    Private Sub TxtOnwersNameFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtOnwersNameFilter.TextChanged
        ' Re-queries on every keystroke, so the owner list always matches the current filter text.
        SearchOwners()
    End Sub

    Private Sub SearchOwners()
        ' On failure the error is only written to debug output, and the list stays empty or partly
        ' filled; the Finally block still restores the cursor.
        Try
            Cursor = Cursors.WaitCursor
            LswOwners.Items.Clear()
            Dim Item As MyListViewItem
            For Each mod1 As TMT_OWNERS In Me.TmtOwnersDao.GetListByName(TxtOnwersNameFilter.Text)
                Item = New MyListViewItem
                Item.ValueItem = mod1
                Item.Text = mod1.OWN_NAME
                LswOwners.Items.Add(Item)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswOwners_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswOwners.SelectedIndexChanged
        Try
            ' Runs only when an owner is selected; when the selection is cleared, the previous
            ' member list stays on screen.
            If LswOwners.SelectedItems.Count > 0 Then
                Cursor = Cursors.WaitCursor

                Dim oSelectedItem = GetOSelectedItemOwner()
                Dim oOwner As TMT_OWNERS
                oOwner = oSelectedItem.ValueItem

                ' hOwnerMembers is keyed by member user ID; it is rebuilt here for each owner so
                ' TlsOwnerMembersNew_Click can skip users already linked.
                If hOwnerMembers.Count > 0 Then hOwnerMembers.Clear()

                LswOwnersMembers.Items.Clear()
                For Each mod1 As VSC_OWNER_MEMBERS_V01 In Me.TscOwnerMembersDao.GetListByOwner(oOwner.OWN_ID)
                    Dim Item As New MyListViewItem
                    Item.ValueItem = mod1
                    Item.Text = mod1.USR_NAME
                    Item.SubItems.Add(mod1.USR_DESCRIPTION)
                    ' If the query returns a member ID twice, both rows are listed but only the
                    ' first is recorded in the map.
                    If Not hOwnerMembers.Contains(mod1.OWM_MEMBER_ID) Then hOwnerMembers.Add(mod1.OWM_MEMBER_ID, mod1)
                    LswOwnersMembers.Items.Add(Item)
                Next
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' Runs on success, on failure and when nothing is selected, so the toolbar state
            ' always follows the current selection.
            ActionsTabOwners()
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Function GetOSelectedItemUser() As MyListViewItem
        ' Same first-selected-row rule as GetOSelectedItemOwner, applied to the member list.
        For Each Item In LswOwnersMembers.SelectedItems
            Return Item
        Next
        Return Nothing
    End Function

    Private Function GetOSelectedUser() As VSC_OWNER_MEMBERS_V01
        Dim Item = GetOSelectedItemUser()
        If Item IsNot Nothing Then Return Item.ValueItem
        Return Nothing
    End Function

    Private Sub TlsOwnerMembersNew_Click(sender As Object, e As EventArgs) Handles TlsOwnerMembersNew.Click
        Try
            Dim oOwner = GetOSelectedOwner()
            ' The dialog's ShowDialog returns the chosen users as a sequence, and each one is
            ' processed below.
            Dim findForm = New SeleccionarPropietariosForm(oOwner, ctx)
            For Each mod1 In findForm.ShowDialog
                ' Users already linked are skipped. For example, choosing users 5 and 7 when 5 is
                ' already a member creates only the link for 7.
                If Not hOwnerMembers.Contains(mod1.USR_ID) Then
                    Dim modDao As New TSC_OWNER_MEMBERS
                    modDao.OWM_OWNER_ID = oOwner.OWN_ID
                    modDao.OWM_MEMBER_ID = mod1.USR_ID
                    ' Create returns the stored link, and its OWM_ID is needed below so a later
                    ' unlink can find the row.
                    modDao = Me.TscOwnerMembersDao.Create(modDao, ctx.UserName)

                    ' The row is built from the owner and user already in hand instead of
                    ' re-querying the view, so it shows up without reloading the list.
                    Dim model As New VSC_OWNER_MEMBERS_V01
                    model.OWM_ID = modDao.OWM_ID
                    model.OWM_OWNER_ID = oOwner.OWN_ID
                    model.OWN_NAME = oOwner.OWN_NAME
                    model.OWM_MEMBER_ID = mod1.USR_ID
                    model.USR_NAME = mod1.USR_NAME
                    model.USR_DESCRIPTION = mod1.USR_DESCRIPTION
                    Dim Item As New MyListViewItem
                    Item.ValueItem = model
                    Item.Text = model.USR_NAME
                    Item.SubItems.Add(model.USR_DESCRIPTION)
                    LswOwnersMembers.Items.Add(Item)
                    ' The map stores the selected user object here, while SelectedIndexChanged
                    ' stores the view row; only the key is checked anywhere in this file.
                    hOwnerMembers.Add(mod1.USR_ID, mod1)
                End If
            Next
            ' A single SaveChanges after the loop commits every new link at once; if an error is
            ' thrown part way through, it is not reached.
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TlsOwnerMembersDelete_Click(sender As Object, e As EventArgs) Handles TlsOwnerMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim mod1 = GetOSelectedUser()
            ' Unlink works on the link ID (OWM_ID), not the member ID.
            Me.TscOwnerMembersDao.Unlink(mod1.OWM_ID, ctx.UserName)
            LswOwnersMembers.Items.Remove(GetOSelectedItemUser)
            ' Removing the member ID lets the same user be added again without reselecting the
            ' owner.
            hOwnerMembers.Remove(mod1.OWM_MEMBER_ID)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabOwners()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswOwnersMembers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswOwnersMembers.SelectedIndexChanged
        ActionsTabOwners()
    End Sub


    Private Sub ConfigTabSelected(IndexTab As Tab)
        ' The tab index is read as a Tab value, so each Tab value has to match its page's position
        ' in TabMain. Each branch reloads its list from its DAO and then refreshes that tab's
        ' actions.
        Select Case IndexTab
            Case Tab.TbUsers
                LswUsers.Items.Clear()
                LswUsers.ShowItemToolTips = True
                ' The "Y" and True arguments go straight to the DAO filters and are used
                ' unchanged.
                For Each Model As TSC_USERS In Me.TscUserDao.GetList("Y")
                    Dim Item As New MyListViewItem
                    Item.ValueItem = Model
                    Item.Text = Model.USR_NAME
                    Item.SubItems.Add(Model.USR_DESCRIPTION)
                    LswUsers.Items.Add(Item)
                Next
                ActionsTabUsers()

            Case Tab.TbGroups
                LswGroups.Items.Clear()
                LswGroups.ShowItemToolTips = True
                For Each mod1 As TSC_GROUPS In Me.TscGroupDao.GetList(True)
                    Dim Item As New MyListViewItem
                    Item.ValueItem = mod1
                    Item.Text = mod1.GRP_NAME
                    Item.SubItems.Add(mod1.GRP_DESCRIPTION)
                    LswGroups.Items.Add(Item)
                Next
                ActionsTabGroups()

            Case Tab.TbResources
                LswResources.Items.Clear()
                LswResources.ShowItemToolTips = True
                For Each mod1 As TSC_RESOURCES In Me.TscResourcesDao.GetList
                    Dim Item As New MyListViewItem
                    Item.ValueItem = mod1
                    Item.Text = mod1.RSC_NAME
                    Item.SubItems.Add(mod1.RSC_DESCRIPTION)
                    LswResources.Items.Add(Item)
                Next
                ActionsTabResources()

            Case Tab.TbDepots
                LswDepots.Items.Clear()
                LswDepots.ShowItemToolTips = True
                For Each mod1 As TMT_DEPOTS In Me.TmtDepotsDao.GetList
                    Dim Item As New MyListViewItem
                    Item.ValueItem = mod1
                    Item.Text = mod1.DPT_NAME
                    Item.SubItems.Add(mod1.DPT_NAME)
                    LswDepots.Items.Add(Item)
                Next
                ActionsTabDepots()

            Case Tab.TbOwners
                LswOwners.Items.Clear()
                LswOwners.ShowItemToolTips = True
                For Each mod1 As TMT_OWNERS In Me.TmtOwnersDao.GetList
                    Dim Item As New MyListViewItem
                    Item.ValueItem = mod1
                    Item.Text = mod1.OWN_NAME
                    Item.SubItems.Add(mod1.OWN_NAME)
                    LswOwners.Items.Add(Item)
                Next
                ActionsTabOwners()

        End Select
    End Sub

    Private Sub TabsMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabMain.SelectedIndexChanged
        Try
            Cursor = Cursors.WaitCursor
            ' The integer SelectedIndex is converted implicitly to Tab; a position with no
            ' matching Case loads nothing.
            ConfigTabSelected(TabMain.SelectedIndex)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnClose_MouseHover(sender As Object, e As EventArgs) Handles BtnClose.MouseHover
        ' boolLoading stays True while the pointer is over BtnClose, and chkLooked_CheckedChanged
        ' saves nothing during that time.
        boolLoading = True
    End Sub

    Private Sub BtnClose_MouseLeave(sender As Object, e As EventArgs) Handles BtnClose.MouseLeave
        boolLoading = False
    End Sub

    Private Sub BtnClose_MouseEnter(sender As Object, e As EventArgs) Handles BtnClose.MouseEnter
        boolLoading = True
    End Sub

    Private Sub SecurityFormAdvanced_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Errors thrown by InitializeSecurityForm are shown here, which is why that method
            ' rethrows them.
            InitializeSecurityForm()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Public Sub InitializeSecurityForm()
        Try
            ' The current user's resource list decides admin rights; only users holding AdminUsers
            ' keep every tab and tool.
            Resources = ServiceMaintenance.TscResourcesByUserList(ctx.UserName.ToString)
            boolAdminUsers = Resources.Contains(AdminUsers)

            If Not boolAdminUsers Then
                ' Setting Parent to Nothing detaches these pages from TabMain, so non-admin users
                ' see only the Users tab.
                TabPageOwners.Parent = Nothing
                TabPageDepots.Parent = Nothing
                TabPageResources.Parent = Nothing
                TabPageGroups.Parent = Nothing

                ' A non-admin user's filter is fixed to their own name and made read-only.
                TxtUserNameFilter.Text = ctx.UserName
                TxtUserNameFilter.ReadOnly = True

                TlsUserNew.Visible = False
                TlsUserDelete.Visible = False
                TlsUserGroupsNew.Visible = False
                TlsUserGroupDelete.Visible = False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub InitResorceTypes()
        Try
            cmbResourceTypes.DataSource = ServiceMaintenance.GetResourceTypesList
            ' Binding RST_ID as ValueMember makes SelectedValue return the type ID that
            ' cmbResourceTypes_Leave copies into RCS_TYPE_ID.
            cmbResourceTypes.DisplayMember = "RST_NAME"
            cmbResourceTypes.ValueMember = "RST_ID"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmbResourceTypes_Leave(sender As Object, e As EventArgs) Handles cmbResourceTypes.Leave
        Try
            Cursor = Cursors.WaitCursor

            ' Nothing happens when no resource row is selected.
            Dim Item = GetRSelectedItemResource()

            If Item IsNot Nothing Then
                Dim mod1 = GetRSelectedResource()

                ' An empty name box is refilled from the stored name, so the resource is never
                ' saved with a blank name.
                If TxtResourcesName.Text.Trim() = "" Then TxtResourcesName.Text = mod1.RSC_NAME.Trim()

                mod1.RSC_NAME = TxtResourcesName.Text.Trim()
                mod1.RSC_DESCRIPTION = TxtResourcesDescription.Text.Trim()
                mod1.RCS_TYPE_ID = cmbResourceTypes.SelectedValue
                ' Tag works as a change flag: SelectedIndexChanged sets it, and leaving the combo
                ' saves only if it was set, then clears it so the next leave does not save again.
                If cmbResourceTypes.Tag = True Then
                    UpdateCurrentResource(mod1)
                    cmbResourceTypes.Tag = False
                    Context.SaveChanges()
                End If
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmbResourceTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbResourceTypes.SelectedIndexChanged
        cmbResourceTypes.Tag = True
    End Sub

    Private Sub chkLooked_Layout(sender As Object, e As LayoutEventArgs) Handles chkLooked.Layout

    End Sub

    Private Sub chkLooked_CheckedChanged(sender As Object, e As EventArgs) Handles chkLooked.CheckedChanged

        ' Changes made while boolLoading is True are not written back.
        If Not boolLoading Then
            Dim Item = GetUSelectedItemUser()
            If Item IsNot Nothing Then
                Dim mod1 = GetUSelectedUser()
                ' The check box state is stored as "Y" or "N" in USR_LOCKED.
                mod1.USR_LOCKED = IIf(chkLooked.Checked, "Y", "N")
                ' Invalidate repaints the user list so it reflects the new lock state.
                LswUsers.Invalidate()
                UpdateCurrentUser(mod1)
                Context.SaveChanges()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each value is the position of a page in TabMain and is used by ConfigTabSelected to choose
    ''' what to load.
    ''' </summary>
    Public Enum Tab As Integer
        TbUsers = 0
        TbGroups = 1
        TbResources = 2
        TbDepots = 3
        TbOwners = 4
    End Enum

End Class
