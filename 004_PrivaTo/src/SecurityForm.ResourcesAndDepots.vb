' Manages the group-member, resource, depot and owner tabs of the security form. Each tab fills a
' ListView with MyListViewItem rows whose ValueItem holds the record. Selecting a row loads its
' linked groups or users into a second list. Add buttons open a picker dialog, create each link
' through a DAO and append a row; delete buttons unlink by the link id. The keyed collections
' hGroupsMembers, hGroupResources and hDepotMembers mirror the second lists to skip existing
' links, and the ActionsTab* methods run afterwards to set button states from the current
' selection.
#Region "Imports"
Imports FensaLia

Imports TorreVo
#End Region

Partial Public Class SecurityForm
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region
#Region "Groups"
    ''' <summary>
    ''' Adds the users picked in the dialog as members of the selected group. Each new link is saved
    ''' first, and its returned GRM_ID is copied into a view row so the list item can later be
    ''' unlinked without reloading.
    ''' </summary>
    Private Sub TlsGroupMembersNew_Click(sender As Object, e As EventArgs) Handles TlsGroupMembersNew.Click
        Try
            Dim oGroup As TSC_GROUPS = GetGSelectedGroup()

            Dim form As SeleccionarUsuariosForm = New SeleccionarUsuariosForm(oGroup, ctx)
            ' The ShowDialog of this picker returns the chosen users, which the loop below walks.
            Dim listUsers = form.ShowDialog()
            For Each user As TSC_USERS In listUsers
                ' hGroupsMembers is keyed by user id, so a user who is already a member, or who
                ' appears twice in the result, is linked only once.
                If Not hGroupsMembers.Contains(user.USR_ID) Then
                    Dim oMember As New TSC_GROUP_MEMBERS
                    oMember.GRM_GROUP_ID = oGroup.GRP_ID
                    oMember.GRM_MEMBER_ID = user.USR_ID
                    ' The returned object is kept because it carries the GRM_ID that the delete
                    ' button passes to Unlink.
                    oMember = TscGroupMembersDao.Create(oMember, ctx.UserName)

                    Dim oMember01 As New VSC_GROUP_MEMBERS_V01
                    oMember01.GRM_ID = oMember.GRM_ID
                    oMember01.GRM_GROUP_ID = oGroup.GRP_ID
                    oMember01.GRP_NAME = oGroup.GRP_NAME
                    oMember01.GRP_DESCRIPTION = oGroup.GRP_DESCRIPTION
                    oMember01.GRM_MEMBER_ID = user.USR_ID
                    oMember01.USR_NAME = user.USR_NAME
                    oMember01.USR_DESCRIPTION = user.USR_DESCRIPTION
                    Dim item As MyListViewItem = New MyListViewItem()
                    item.ValueItem = oMember01
                    item.Text = oMember01.USR_NAME
                    item.SubItems.Add(oMember01.USR_DESCRIPTION)

                    LswGroupsUsers.Items.Add(item)
                    ' Recording the user id keeps the membership check in step with the list, so
                    ' picking the same user again later is skipped.
                    hGroupsMembers.Add(user.USR_ID, user)
                End If
            Next
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' Runs on success and on error, so button states always match the list after the
            ' dialog.
            ActionsTabGroups()
        End Try
    End Sub
    ''' <summary>
    ''' Removes the selected membership: the link is unlinked in storage first, and the list row and
    ''' the hGroupsMembers key are dropped only if Unlink did not throw.
    ''' </summary>
    Private Sub TlsGroupMembersDelete_Click(sender As Object, e As EventArgs) Handles TlsGroupMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim oMember As VSC_GROUP_MEMBERS_V01 = GetGSelectedUser()
            TscGroupMembersDao.Unlink(oMember.GRM_ID, ctx.UserName)

            LswGroupsUsers.Items.Remove(GetGSelectedItemUser())
            ' The collection is keyed by member (user) id, not by the GRM_ID link id used for
            ' Unlink.
            hGroupsMembers.Remove(oMember.GRM_MEMBER_ID)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LswGroupsUsers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswGroupsUsers.SelectedIndexChanged
        ActionsTabGroups()
    End Sub
#End Region
#Region "Resources"
    ''' <summary>
    ''' Enables the resource controls only while a resource row is selected, and clears the edit
    ''' boxes and the linked-group list when none is.
    ''' </summary>
    Private Sub ActionsTabResources()
        TlsResourceDelete.Enabled = LswResources.SelectedItems.Count > 0
        TxtResourcesName.Enabled = LswResources.SelectedItems.Count > 0
        TxtResourcesDescription.Enabled = LswResources.SelectedItems.Count > 0
        TlsGroupResourcesDelete.Enabled = LswResources.SelectedItems.Count > 0
        TlsGroupResourcesNew.Enabled = LswResources.SelectedItems.Count > 0

        ' Deleting a group link needs both a resource and a link selected. Because this assignment
        ' comes after the one above, it sets the final state.
        TlsGroupResourcesDelete.Enabled = (LswResources.SelectedItems.Count > 0 And LswGroupResources.SelectedItems.Count > 0)

        ' Emptying the disabled boxes fires their TextChanged handlers, which set the dirty Tag.
        ' LostFocus only acts when a row is selected, so nothing is saved from this.
        If Not TxtResourcesName.Enabled Then
            TxtResourcesName.Text = ""
        End If
        If Not TxtResourcesDescription.Enabled Then
            TxtResourcesDescription.Text = ""
        End If
        If LswResources.SelectedItems.Count = 0 Then
            LswGroupResources.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Returns the first selected row, or Nothing when no row is selected; the loop exits on its
    ''' first pass.
    ''' </summary>
    Private Function GetRSelectedItemResource() As MyListViewItem
        For Each myItem As MyListViewItem In LswResources.SelectedItems
            Return myItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the TSC_RESOURCES stored in the selected row, or Nothing when no row is selected or
    ''' the row holds no record.
    ''' </summary>
    Private Function GetRSelectedResource() As TSC_RESOURCES
        Dim myItem As MyListViewItem = GetRSelectedItemResource()
        If (myItem IsNot Nothing) AndAlso (myItem.ValueItem IsNot Nothing) Then
            Return myItem.ValueItem
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Reloads LswResources from the DAO using the filter text; errors only go to the debug output,
    ''' leaving the list empty or partly filled.
    ''' </summary>
    Private Sub SearchResources()
        Try
            LswResources.Items.Clear()
            For Each oResource As TSC_RESOURCES In TscResourcesDao.GetListByName(TxtResourcesNameFilter.Text)
                Dim item As MyListViewItem = New MyListViewItem()
                item.ValueItem = oResource
                item.Text = oResource.RSC_NAME
                item.SubItems.Add(oResource.RSC_DESCRIPTION)
                LswResources.Items.Add(item)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Clearing the list drops the selection, so the button states are refreshed here.
            ActionsTabResources()
        End Try
    End Sub
    ''' <summary>
    ''' Finds the lowest unused "Recurso" number among the rows now in LswResources. With Recurso1
    ''' and Recurso2 listed, i=1 and i=2 match, i=3 does not, so the result is "Recurso3", and at
    ''' i=4 the non-empty result ends the loop. If Recurso1 to Recurso9999 all exist, the result
    ''' stays empty.
    ''' </summary>
    Private Function GetAvailableResourceName() As String
        Dim usr As String = ""
        For i As Integer = 1 To 9999
            If usr <> "" Then
                Exit For
            End If
            Dim exists As Boolean = False
            ' Only the loaded rows are checked, and SearchResources loads them filtered by
            ' TxtResourcesNameFilter.
            For Each oItem As MyListViewItem In LswResources.Items
                Dim oResource As TSC_RESOURCES = oItem.ValueItem
                If oResource.RSC_NAME = "Recurso" & i.ToString Then
                    exists = True
                    Exit For
                End If
            Next
            If Not exists Then
                usr = "Recurso" & i.ToString
            End If
        Next
        Return usr
    End Function
    Private Sub TxtResourcesNameFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtResourcesNameFilter.TextChanged
        SearchResources()
    End Sub

    ''' <summary>
    ''' Creates a resource with the next free default name, shows it in the list and selects it so
    ''' its fields can be edited right away.
    ''' </summary>
    Private Sub TlsResourcesNew_Click(sender As Object, e As EventArgs) Handles TlsResourcesNew.Click
        Try
            Dim NewResource As New TSC_RESOURCES
            NewResource.RSC_NAME = GetAvailableResourceName()
            Try
                Debug.WriteLine("Recurso: " & NewResource.RSC_NAME)
                TscResourcesDao.Create(NewResource, ctx.UserName)
            Catch ex As Exception
                ' Rethrows to the outer handler, which shows the error and skips adding the row,
                ' so a failed create leaves the list unchanged.
                Throw
            End Try

            Dim item As MyListViewItem = New MyListViewItem()
            item.ValueItem = NewResource
            item.Text = NewResource.RSC_NAME
            item.SubItems.Add(NewResource.RSC_DESCRIPTION)
            ' Setting Selected below raises LswResources_SelectedIndexChanged, which fills the
            ' name and description boxes and the linked-group list for the new row.
            LswResources.Items.Add(item)
            'Perform selection of item
            item.Selected = True
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected resource. Each group link listed in LswGroupResources is deleted first,
    ''' then the resource itself, then its list row.
    ''' </summary>
    Private Sub TlsResourceDelete_Click(sender As Object, e As EventArgs) Handles TlsResourceDelete.Click
        Try
            Dim oResource As TSC_RESOURCES = GetRSelectedResource()
            For Each GroupMember As MyListViewItem In LswGroupResources.Items
                ' The view rows hold joined fields, so only the three link columns are copied into
                ' a TSC_GROUP_RESOURCES for the DAO delete.
                Dim oMember As VSC_GROUP_RESOURCES_V01 = GroupMember.ValueItem
                Dim oGroup As New TSC_GROUP_RESOURCES
                oGroup.GRR_ID = oMember.GRR_ID
                oGroup.GRR_GROUP_ID = oMember.GRR_GROUP_ID
                oGroup.GRR_RESOURCE_ID = oMember.GRR_RESOURCE_ID
                TscGroupResourcesDao.Delete(oGroup, ctx.UserName)
            Next
            TscResourcesDao.Delete(oResource, ctx.UserName)
            LswResources.Items.Remove(GetRSelectedItemResource())
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the selected resource into the edit boxes and lists its linked groups, rebuilding
    ''' hGroupResources keyed by group id.
    ''' </summary>
    Private Sub LswResources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswResources.SelectedIndexChanged
        Try
            If LswResources.SelectedItems.Count > 0 Then
                Dim myItem As MyListViewItem = GetRSelectedItemResource()
                Dim oResource As TSC_RESOURCES = myItem.ValueItem
                If hGroupResources.Count > 0 Then
                    hGroupResources.Clear()
                End If
                'Lista los atributos del recurso en los controles
                TxtResourcesName.Text = oResource.RSC_NAME
                TxtResourcesDescription.Text = oResource.RSC_DESCRIPTION
                'Configura los grupos asociados
                LswGroupResources.Items.Clear()
                ' Each view row holds GRR_ID, which is needed later to unlink that group from the
                ' resource.
                For Each rsc As VSC_GROUP_RESOURCES_V01 In TscGroupResourcesDao.GetListByResource(oResource.RSC_ID)
                    Dim item As MyListViewItem = New MyListViewItem()
                    item.ValueItem = rsc
                    item.Text = rsc.GRP_NAME
                    item.SubItems.Add(rsc.GRP_DESCRIPTION)
                    LswGroupResources.Items.Add(item)
                    If Not hGroupResources.Contains(rsc.GRR_GROUP_ID) Then
                        hGroupResources.Add(rsc.GRR_GROUP_ID, rsc)
                    End If
                Next
                ' Setting the Text properties above fired TextChanged and marked both boxes dirty.
                ' Resetting the Tags stops LostFocus from saving unchanged values.
                TxtResourcesName.Tag = False
                TxtResourcesDescription.Tag = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub
    ''' <summary>
    ''' The Tag acts as a dirty flag: any edit sets it, and the LostFocus handler saves only when it
    ''' is set.
    ''' </summary>
    Private Sub TxtResourcesName_TextChanged(sender As Object, e As EventArgs) Handles TxtResourcesName.TextChanged
        TxtResourcesName.Tag = True
    End Sub
    ''' <summary>
    ''' Applies the edited name to the selected resource and its row when the box loses focus. A
    ''' blank entry is replaced by the stored name.
    ''' </summary>
    Private Sub TxtResourcesName_LostFocus(sender As Object, e As EventArgs) Handles TxtResourcesName.LostFocus
        Try
            Cursor = Cursors.WaitCursor

            Dim item As MyListViewItem = GetRSelectedItemResource()
            If item IsNot Nothing Then
                Dim oResource As TSC_RESOURCES = GetRSelectedResource()
                If TxtResourcesName.Text.Trim = "" Then
                    TxtResourcesName.Text = oResource.RSC_NAME.Trim
                End If
                oResource.RSC_NAME = TxtResourcesName.Text.Trim
                item.Text = oResource.RSC_NAME
                ' Sub-item 0 of a ListViewItem is the item's own text, so this and the line above
                ' set the same column.
                item.SubItems.Item(0).Text = oResource.RSC_NAME
                LswResources.Invalidate()

                ' The database update runs only after a real edit. The Tag is cleared afterwards
                ' so the next focus loss without changes does not save again.
                If TxtResourcesName.Tag = True Then
                    UpdateCurrentResource(oResource)
                    TxtResourcesName.Tag = False
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub TxtResourcesDescription_TextChanged(sender As Object, e As EventArgs) Handles TxtResourcesDescription.TextChanged
        TxtResourcesDescription.Tag = True
    End Sub
    ''' <summary>
    ''' Same pattern as the name box, for the description: the row's second column is updated and
    ''' the record is saved only when the Tag dirty flag is set. No blank check is made, so an empty
    ''' description is stored.
    ''' </summary>
    Private Sub TxtResourcesDescription_LostFocus(sender As Object, e As EventArgs) Handles TxtResourcesDescription.LostFocus
        Dim item As MyListViewItem = GetRSelectedItemResource()
        If item IsNot Nothing Then
            Dim oResource As TSC_RESOURCES = GetRSelectedResource()
            oResource.RSC_DESCRIPTION = TxtResourcesDescription.Text
            item.SubItems.Item(1).Text = oResource.RSC_DESCRIPTION
            LswResources.Invalidate()
            If TxtResourcesDescription.Tag = True Then
                UpdateCurrentResource(oResource)
                TxtResourcesDescription.Tag = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the resource through the DAO. Errors are shown here and not rethrown, so callers go on
    ''' to clear their dirty flag even if the save failed.
    ''' </summary>
    Private Sub UpdateCurrentResource(ByRef Resource As TSC_RESOURCES)
        Try
            Cursor = Cursors.WaitCursor
            TscResourcesDao.Update(Resource, ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first selected row of the linked-group list, or Nothing.
    ''' </summary>
    Private Function GetRSelectedItemGroup() As MyListViewItem
        For Each myItem As MyListViewItem In LswGroupResources.SelectedItems
            Return myItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the VSC_GROUP_RESOURCES_V01 view row behind the selected linked-group item, or
    ''' Nothing.
    ''' </summary>
    Private Function GetRSelectedGroup() As VSC_GROUP_RESOURCES_V01
        Dim myItem As MyListViewItem = GetRSelectedItemGroup()
        If (myItem IsNot Nothing) AndAlso (myItem.ValueItem IsNot Nothing) Then
            Return myItem.ValueItem
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Links the groups picked in the dialog to the selected resource. Groups already in
    ''' hGroupResources are skipped, and each new link's GRR_ID is copied into a view row for later
    ''' unlinking.
    ''' </summary>
    Private Sub TlsGroupResourcesNew_Click(sender As Object, e As EventArgs) Handles TlsGroupResourcesNew.Click
        Try
            Dim oResource As TSC_RESOURCES = GetRSelectedResource()
            Dim formResources As SeleccionarGrupos2Form = New SeleccionarGrupos2Form(oResource, ctx)
            Dim listGroup = formResources.ShowDialog()
            For Each group As TSC_GROUPS In listGroup
                If Not hGroupResources.Contains(group.GRP_ID) Then
                    Dim oResourceG As New TSC_GROUP_RESOURCES
                    oResourceG.GRR_GROUP_ID = group.GRP_ID
                    oResourceG.GRR_RESOURCE_ID = oResource.RSC_ID
                    oResourceG = TscGroupResourcesDao.Create(oResourceG, ctx.UserName)

                    Dim oResourceG01 As New VSC_GROUP_RESOURCES_V01
                    oResourceG01.GRR_ID = oResourceG.GRR_ID
                    oResourceG01.GRR_GROUP_ID = group.GRP_ID
                    oResourceG01.GRP_NAME = group.GRP_NAME
                    oResourceG01.GRP_DESCRIPTION = group.GRP_DESCRIPTION
                    oResourceG01.GRR_RESOURCE_ID = oResource.RSC_ID
                    oResourceG01.RSC_NAME = oResource.RSC_NAME
                    oResourceG01.RSC_DESCRIPTION = oResource.RSC_DESCRIPTION

                    Dim item As MyListViewItem = New MyListViewItem()
                    item.ValueItem = oResourceG01
                    item.Text = oResourceG01.GRP_NAME
                    item.SubItems.Add(oResourceG01.GRP_DESCRIPTION)

                    LswGroupResources.Items.Add(item)
                    ' Keyed by group id, matching how LswResources_SelectedIndexChanged fills the
                    ' collection.
                    hGroupResources.Add(group.GRP_ID, group)
                End If
            Next
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub
    ''' <summary>
    ''' Unlinks the selected group from the resource by its GRR_ID, then drops its row and its
    ''' group-id key.
    ''' </summary>
    Private Sub TlsGroupResourcesDelete_Click(sender As Object, e As EventArgs) Handles TlsGroupResourcesDelete.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim oResourceG As VSC_GROUP_RESOURCES_V01 = GetRSelectedGroup()
            TscGroupResourcesDao.Unlink(oResourceG.GRR_ID, ctx.UserName)

            LswGroupResources.Items.Remove(GetRSelectedItemGroup())
            hGroupResources.Remove(oResourceG.GRR_GROUP_ID)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LswGroupResources_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswGroupResources.SelectedIndexChanged
        ActionsTabResources()
    End Sub
#End Region
#Region "Depots"
    ''' <summary>
    ''' Enables adding depot members only with a depot selected, and removing only with both a depot
    ''' and a member selected. The member list is emptied when no depot is selected.
    ''' </summary>
    Private Sub ActionsTabDepots()
        TlsDepotMembersNew.Enabled = LswDepots.SelectedItems.Count > 0
        TlsDepotMembersDelete.Enabled = (LswDepots.SelectedItems.Count > 0 And LswDepotMembers.SelectedItems.Count > 0)
        If LswDepots.SelectedItems.Count = 0 Then
            LswDepotMembers.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Returns the first selected depot row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemDepot() As MyListViewItem
        For Each myItem As MyListViewItem In LswDepots.SelectedItems
            Return myItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the TMT_DEPOTS stored in the selected depot row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedDepot() As TMT_DEPOTS
        Dim myItem As MyListViewItem = GetDSelectedItemDepot()
        If (myItem IsNot Nothing) AndAlso (myItem.ValueItem IsNot Nothing) Then
            Return myItem.ValueItem
        End If
        Return Nothing
    End Function
    Private Sub TxtDepotsNameFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtDepotsNameFilter.TextChanged
        SearchDepots()
    End Sub
    ''' <summary>
    ''' Reloads LswDepots from the DAO using the name filter text; errors go only to the debug
    ''' output.
    ''' </summary>
    Private Sub SearchDepots()
        Try
            Cursor = Cursors.WaitCursor

            LswDepots.Items.Clear()
            For Each oDepot As TMT_DEPOTS In TmtDepotsDao.GetListByName(TxtDepotsNameFilter.Text)
                Dim item As MyListViewItem = New MyListViewItem()
                item.ValueItem = oDepot
                item.Text = oDepot.DPT_NAME
                ' The second column also shows the depot name.
                item.SubItems.Add(oDepot.DPT_NAME)
                LswDepots.Items.Add(item)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Lists the users linked to the selected depot and rebuilds hDepotMembers keyed by member user
    ''' id. The ActionsTabDepots call in Finally then sets the button states.
    ''' </summary>
    Private Sub LswDepots_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswDepots.SelectedIndexChanged
        Try
            If LswDepots.SelectedItems.Count > 0 Then
                Cursor = Cursors.WaitCursor

                Dim myItem As MyListViewItem = GetDSelectedItemDepot()
                Dim oDepot As TMT_DEPOTS = CType(myItem.ValueItem, TMT_DEPOTS)
                If hDepotMembers.Count > 0 Then
                    hDepotMembers.Clear()
                End If
                LswDepotMembers.Items.Clear()
                For Each usr As VSC_DEPOT_MEMBERS_V01 In TscDepotMembersDao.GetListByDepot(oDepot.DPT_ID)
                    Dim item As MyListViewItem = New MyListViewItem()
                    item.ValueItem = usr
                    item.Text = usr.USR_NAME
                    item.SubItems.Add(usr.USR_DESCRIPTION)
                    ' If the same user appears twice for the depot, only the first row is recorded
                    ' in the collection, though both rows are listed.
                    If Not hDepotMembers.Contains(usr.DPM_MEMBER_ID) Then
                        hDepotMembers.Add(usr.DPM_MEMBER_ID, usr)
                    End If
                    LswDepotMembers.Items.Add(item)
                Next
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first selected row of the depot member list, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemUser() As MyListViewItem
        For Each myItem As MyListViewItem In LswDepotMembers.SelectedItems
            Return myItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the VSC_DEPOT_MEMBERS_V01 view row behind the selected member item, or Nothing.
    ''' </summary>
    Private Function GetDSelectedUser() As VSC_DEPOT_MEMBERS_V01
        Dim myItem As MyListViewItem = GetDSelectedItemUser()
        If (myItem IsNot Nothing) AndAlso (myItem.ValueItem IsNot Nothing) Then
            Return myItem.ValueItem
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the users picked in SeleccionarAlmacenesForm as members of the selected depot, skipping
    ''' users already in hDepotMembers. The DPM_ID returned by Create is kept in each row so it can
    ''' be unlinked.
    ''' </summary>
    Private Sub TlsDepotMembersNew_Click(sender As Object, e As EventArgs) Handles TlsDepotMembersNew.Click
        Try
            Dim oDepot As TMT_DEPOTS = GetDSelectedDepot()
            Dim formUsr As SeleccionarAlmacenesForm = New SeleccionarAlmacenesForm(oDepot, ctx)
            Dim listUsers = formUsr.ShowDialog()
            For Each user As TSC_USERS In listUsers
                If Not hDepotMembers.Contains(user.USR_ID) Then
                    Dim oMember As New TSC_DEPOT_MEMBERS
                    oMember.DPM_DEPOT_ID = oDepot.DPT_ID
                    oMember.DPM_MEMBER_ID = user.USR_ID
                    oMember = TscDepotMembersDao.Create(oMember, ctx.UserName)

                    Dim oMember01 As New VSC_DEPOT_MEMBERS_V01
                    oMember01.DPM_ID = oMember.DPM_ID
                    oMember01.DPM_DEPOT_ID = oDepot.DPT_ID
                    oMember01.DPT_NAME = oDepot.DPT_NAME
                    oMember01.DPM_MEMBER_ID = user.USR_ID
                    oMember01.USR_NAME = user.USR_NAME
                    oMember01.USR_DESCRIPTION = user.USR_DESCRIPTION
                    Dim item As MyListViewItem = New MyListViewItem()
                    item.ValueItem = oMember01
                    item.Text = oMember01.USR_NAME
                    item.SubItems.Add(oMember01.USR_DESCRIPTION)

                    LswDepotMembers.Items.Add(item)
                    ' Recording the user id blocks a second link to the same user while this depot
                    ' stays selected.
                    hDepotMembers.Add(user.USR_ID, user)
                End If
            Next
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlinks the selected depot member by its DPM_ID, then removes its row and its member-id key.
    ''' </summary>
    Private Sub TlsDepotMembersDelete_Click(sender As Object, e As EventArgs) Handles TlsDepotMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim oMember As VSC_DEPOT_MEMBERS_V01 = GetDSelectedUser()
            TscDepotMembersDao.Unlink(oMember.DPM_ID, ctx.UserName)

            LswDepotMembers.Items.Remove(GetDSelectedItemUser())
            hDepotMembers.Remove(oMember.DPM_MEMBER_ID)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswDepotMembers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LswDepotMembers.SelectedIndexChanged
        ActionsTabDepots()
    End Sub
#End Region
#Region "Owners"
    ''' <summary>
    ''' Enables owner-member actions from the owner and member selections and empties the member
    ''' list when no owner is selected.
    ''' </summary>
    Private Sub ActionsTabOwners()
        TlsOwnerMembersNew.Enabled = LswOwners.SelectedItems.Count > 0
        TlsOwnerMembersDelete.Enabled = (LswOwners.SelectedItems.Count > 0 And LswOwnersMembers.SelectedItems.Count > 0)
        If LswOwners.SelectedItems.Count = 0 Then
            LswOwnersMembers.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Returns the first selected owner row, or Nothing.
    ''' </summary>
    Private Function GetOSelectedItemOwner() As MyListViewItem
        For Each myItem As MyListViewItem In LswOwners.SelectedItems
            Return myItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the TMT_OWNERS stored in the selected owner row, or Nothing.
    ''' </summary>
    Private Function GetOSelectedOwner() As TMT_OWNERS
        Dim myItem As MyListViewItem = GetOSelectedItemOwner()
        If (myItem IsNot Nothing) AndAlso (myItem.ValueItem IsNot Nothing) Then
            Return myItem.ValueItem
        End If
        Return Nothing
    End Function

    Private Sub TxtOnwersNameFilter_TextChanged(sender As Object, e As EventArgs) Handles TxtOnwersNameFilter.TextChanged
        SearchOwners()
    End Sub
    ''' <summary>
    ''' Reloads LswOwners from the DAO using the owner filter text. Only the name column is filled,
    ''' and errors go only to the debug output.
    ''' </summary>
    Private Sub SearchOwners()
        Try
            Cursor = Cursors.WaitCursor

            LswOwners.Items.Clear()
            For Each item As TMT_OWNERS In TmtOwnersDao.GetListByName(TxtOnwersNameFilter.Text)
                Dim oItem As MyListViewItem = New MyListViewItem()
                oItem.ValueItem = item
                oItem.Text = item.OWN_NAME
                LswOwners.Items.Add(oItem)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


#End Region
End Class
