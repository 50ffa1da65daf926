' Maintains the group-member, resource and depot-member links of the security form, plus the
' button state of the owner tab. Each section has a master ListView, a detail ListView reloaded
' for the selected master row, and toolbar buttons enabled by an ActionsTab* method that runs
' after most changes. Every row built here is a MyListViewItem holding its entity in ValueItem,
' and the GetXSelected* helpers read the first selected row back and cast it. Each link change
' pairs a DAO call taking ctx.UserName with the matching ListView edit and h* collection update,
' then calls Context.SaveChanges.
Imports System.Data.Entity
Imports TorreVo
Imports FensaLia

Partial Public Class SecurityFormAdvanced
    Inherits Form

#Region "-- Actions -------------------------------"

#Region "-- Groups ------------"

    ''' <summary>
    ''' Writes the group through TscGroupDao with a wait cursor; errors are shown to the user
    ''' instead of being thrown, so callers continue as if the update succeeded.
    ''' </summary>
    Private Sub UpdateCurrentGroup(ByRef Group As TSC_GROUPS)
        Try
            Cursor = Cursors.WaitCursor
            TscGroupDao.Update(Group, ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first selected member row, or Nothing when no row is selected. The loop returns
    ''' on its first pass, so only one row is ever read.
    ''' </summary>
    Private Function GetGSelectedItemUser() As MyListViewItem
        For Each arr As MyListViewItem In LswGroupsUsers.SelectedItems
            Return arr
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Casts the selected row's ValueItem to the member view type; this holds because every
    ''' LswGroupsUsers row added in this file carries a VSC_GROUP_MEMBERS_V01.
    ''' </summary>
    Private Function GetGSelectedUser() As VSC_GROUP_MEMBERS_V01
        Dim item As MyListViewItem = GetGSelectedItemUser()
        If item IsNot Nothing Then Return CType(item.ValueItem, VSC_GROUP_MEMBERS_V01)
        Return Nothing
    End Function

    ''' <summary>
    ''' Links the users picked in the selection dialog to the selected group. Users already present
    ''' in hGroupsMembers are skipped, so picking a current member creates no second link.
    ''' </summary>
    Private Sub TlsGroupMembersNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsGroupMembersNew.Click
        Try
            Dim g As TSC_GROUPS = GetGSelectedGroup()
            Dim frm As New SeleccionarUsuariosForm(g, ctx)
            ' The dialog's return value is enumerated directly as the chosen users, so an empty
            ' result adds nothing, although SaveChanges still runs.
            For Each u As TSC_USERS In frm.ShowDialog()
                If Not hGroupsMembers.Contains(u.USR_ID) Then
                    Dim gm As New TSC_GROUP_MEMBERS
                    gm.GRM_GROUP_ID = g.GRP_ID
                    gm.GRM_MEMBER_ID = u.USR_ID
                    ' Create returns the stored record; its GRM_ID is copied into the row so a
                    ' later delete can unlink by that id.
                    gm = TscGroupMembersDao.Create(gm, ctx.UserName)
                    ' Builds the same view shape the list shows for loaded members, so new rows
                    ' and loaded rows can be handled alike by GetGSelectedUser.
                    Dim grp_u As New VSC_GROUP_MEMBERS_V01
                    grp_u.GRM_ID = gm.GRM_ID
                    grp_u.GRM_GROUP_ID = g.GRP_ID
                    grp_u.GRP_NAME = g.GRP_NAME
                    grp_u.GRP_DESCRIPTION = g.GRP_DESCRIPTION
                    grp_u.GRM_MEMBER_ID = u.USR_ID
                    grp_u.USR_NAME = u.USR_NAME
                    grp_u.USR_DESCRIPTION = u.USR_DESCRIPTION
                    Dim arr4 As New MyListViewItem
                    arr4.ValueItem = grp_u
                    arr4.Text = grp_u.USR_NAME
                    arr4.SubItems.Add(grp_u.USR_DESCRIPTION)
                    LswGroupsUsers.Items.Add(arr4)
                    ' Keyed by user id, the key the duplicate check above tests.
                    hGroupsMembers.Add(u.USR_ID, u)
                End If
            Next
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' Runs on success and on failure, so the toolbar state always matches the list
            ' afterwards.
            ActionsTabGroups()
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected membership by GRM_ID, then removes its row and its hGroupsMembers
    ''' entry. The delete button is enabled only while a member is selected, which keeps u from
    ''' being Nothing in normal use.
    ''' </summary>
    Private Sub TlsGroupMembersDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsGroupMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim u As VSC_GROUP_MEMBERS_V01 = GetGSelectedUser()
            TscGroupMembersDao.Unlink(u.GRM_ID, ctx.UserName)
            LswGroupsUsers.Items.Remove(GetGSelectedItemUser())
            ' Removed by member id, the same key used when the entry was added, so the user can be
            ' added again later.
            hGroupsMembers.Remove(u.GRM_MEMBER_ID)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswGroupsUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswGroupsUsers.SelectedIndexChanged
        ActionsTabGroups()
    End Sub

#End Region

#Region "-- Resources -------"

    ''' <summary>
    ''' Enables the resource editors and group-link buttons only while a resource is selected, and
    ''' clears the text boxes and the link list when none is.
    ''' </summary>
    Private Sub ActionsTabResources()
        TlsResourceDelete.Enabled = LswResources.SelectedItems.Count > 0
        TxtResourcesName.Enabled = LswResources.SelectedItems.Count > 0
        TxtResourcesDescription.Enabled = LswResources.SelectedItems.Count > 0
        cmbResourceTypes.Enabled = LswResources.SelectedItems.Count > 0
        TlsGroupResourcesDelete.Enabled = LswResources.SelectedItems.Count > 0
        TlsGroupResourcesNew.Enabled = LswResources.SelectedItems.Count > 0
        ' This later assignment takes effect, so delete needs both a resource and one of its group
        ' links selected.
        TlsGroupResourcesDelete.Enabled = LswResources.SelectedItems.Count > 0 AndAlso LswGroupResources.SelectedItems.Count > 0
        If Not TxtResourcesName.Enabled Then TxtResourcesName.Text = ""
        If Not TxtResourcesDescription.Enabled Then TxtResourcesDescription.Text = ""
        If LswResources.SelectedItems.Count = 0 Then LswGroupResources.Items.Clear()

    End Sub

    ''' <summary>
    ''' Returns the first selected resource row, or Nothing when the selection is empty.
    ''' </summary>
    Private Function GetRSelectedItemResource() As MyListViewItem
        For Each arr As MyListViewItem In LswResources.SelectedItems
            Return arr
        Next
        Return Nothing
    End Function

    Private Function GetRSelectedResource() As TSC_RESOURCES
        Dim item As MyListViewItem = GetRSelectedItemResource()
        If item IsNot Nothing Then Return CType(item.ValueItem, TSC_RESOURCES)
        Return Nothing
    End Function

    ''' <summary>
    ''' Reloads the resource list from TscResourcesDao filtered by the name filter text. Errors go
    ''' only to the debug output, so a failed search leaves an empty list with no message.
    ''' </summary>
    Private Sub SearchResources()

        Try
            LswResources.Items.Clear()
            For Each g As TSC_RESOURCES In TscResourcesDao.GetListByName(TxtResourcesNameFilter.Text)
                Dim arr As New MyListViewItem
                arr.ValueItem = g
                arr.Text = g.RSC_NAME
                arr.SubItems.Add(g.RSC_DESCRIPTION)
                LswResources.Items.Add(arr)
            Next
        Catch EX As Exception
            Debug.WriteLine(EX.Message)
        Finally
            ActionsTabResources()
        End Try
    End Sub

    ''' <summary>
    ''' Finds the lowest number i from 1 to 9999 for which "Recurso" &amp; i is not a name in
    ''' LswResources. Example: with Recurso1 and Recurso3 listed, i=1 is found, i=2 is free, so name
    ''' becomes "Recurso2" and the next pass exits at the top check. Only the rows currently listed
    ''' are compared, so the result depends on the active name filter. If all 9999 names are taken,
    ''' an empty string is returned.
    ''' </summary>
    Private Function GetAvailableResourceName() As String
        Dim name As String = ""
        Dim i As Integer = 1
        Do
            If name <> "" Then
                Exit Do
            End If
            Dim found As Boolean = False
            For Each arr As MyListViewItem In LswResources.Items
                Dim g As TSC_RESOURCES = CType(arr.ValueItem, TSC_RESOURCES)
                If g.RSC_NAME = "Recurso" & i.ToString() Then
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                name = "Recurso" & i.ToString()
            End If
            i += 1
        Loop Until i > 9999
        Return name
    End Function

    ''' <summary>
    ''' Each keystroke in the filter reruns the search.
    ''' </summary>
    Private Sub TxtResourcesNameFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtResourcesNameFilter.TextChanged
        SearchResources()
    End Sub

    ''' <summary>
    ''' Creates a resource with a generated free name, adds its row and selects it. Selecting the
    ''' row raises SelectedIndexChanged, which fills the editors for the new resource.
    ''' </summary>
    Private Sub TlsResourcesNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsResourcesNew.Click
        Try

            Dim r As New TSC_RESOURCES
            r.RSC_NAME = GetAvailableResourceName()
            Try
                Debug.WriteLine("Recurso: " & r.RSC_NAME)
                TscResourcesDao.Create(r, ctx.UserName)
            Catch ex As Exception
                ' Rethrows to the outer handler, which shows the error; the row is then never
                ' added.
                Throw
            End Try
            '-------------------------
            Dim arr As New MyListViewItem
            arr.ValueItem = r
            arr.Text = r.RSC_NAME
            arr.SubItems.Add(r.RSC_DESCRIPTION)
            LswResources.Items.Add(arr)
            arr.Selected = True
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every group link shown for the selected resource before deleting the resource
    ''' itself. It relies on LswGroupResources holding exactly the links loaded for this resource by
    ''' LswResources_SelectedIndexChanged.
    ''' </summary>
    Private Sub TlsResourceDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsResourceDelete.Click
        Try
            Dim r As TSC_RESOURCES = GetRSelectedResource()
            For Each arr As MyListViewItem In LswGroupResources.Items
                Dim gr As VSC_GROUP_RESOURCES_V01 = CType(arr.ValueItem, VSC_GROUP_RESOURCES_V01)
                ' Each link is rebuilt as a table entity from the view row's ids, because the DAO
                ' delete takes a TSC_GROUP_RESOURCES rather than the view type.
                Dim g As New TSC_GROUP_RESOURCES
                g.GRR_ID = gr.GRR_ID
                g.GRR_GROUP_ID = gr.GRR_GROUP_ID
                g.GRR_RESOURCE_ID = gr.GRR_RESOURCE_ID
                TscGroupResourcesDao.Delete(g, ctx.UserName)
            Next
            TscResourcesDao.Delete(r, ctx.UserName)
            LswResources.Items.Remove(GetRSelectedItemResource())
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected resource into the editors and reloads its group links, rebuilding
    ''' hGroupResources keyed by group id. With no selection nothing is loaded here;
    ''' ActionsTabResources then clears the editors and the link list.
    ''' </summary>
    Private Sub LswResources_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswResources.SelectedIndexChanged
        Try
            If LswResources.SelectedItems.Count > 0 Then
                Dim arr As MyListViewItem = GetRSelectedItemResource()
                Dim r As TSC_RESOURCES = CType(arr.ValueItem, TSC_RESOURCES)
                '-- Clear Collections -----------
                If hGroupResources.Count > 0 Then hGroupResources.Clear()
                '--------------------------------
                TxtResourcesName.Text = r.RSC_NAME
                TxtResourcesDescription.Text = r.RSC_DESCRIPTION
                ' A resource with no type selects the combo's first entry.
                If r.RCS_TYPE_ID.HasValue Then
                    cmbResourceTypes.SelectedValue = r.RCS_TYPE_ID
                Else
                    cmbResourceTypes.SelectedIndex = 0
                End If
                LswGroupResources.Items.Clear()
                For Each l As VSC_GROUP_RESOURCES_V01 In TscGroupResourcesDao.GetListByResource(r.RSC_ID)
                    Dim arr3 As New MyListViewItem
                    arr3.ValueItem = l
                    arr3.Text = l.GRP_NAME
                    arr3.SubItems.Add(l.GRP_DESCRIPTION)
                    LswGroupResources.Items.Add(arr3)
                    ' The check keeps a group that appears on more than one link row from being
                    ' added twice to hGroupResources.
                    If Not hGroupResources.Contains(l.GRR_GROUP_ID) Then
                        hGroupResources.Add(l.GRR_GROUP_ID, l)
                    End If
                Next
                ' Filling the text boxes above raised their TextChanged handlers and marked them
                ' edited, so the flags are reset to keep a plain selection from being saved as a
                ' change.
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
    ''' Tag works as an edited flag that the Leave handler reads to decide whether to save.
    ''' </summary>
    Private Sub TxtResourcesName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtResourcesName.TextChanged
        TxtResourcesName.Tag = True
    End Sub

    ''' <summary>
    ''' On leaving the name box, applies the trimmed name and the combo's type to the selected
    ''' resource and its row. An empty name reverts to the stored name. Only an edited name (Tag
    ''' True) is sent to UpdateCurrentResource and saved, so a type change alone reaches the object
    ''' but is not written then.
    ''' </summary>
    Private Sub TxtResourcesName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtResourcesName.Leave
        Try
            Cursor = Cursors.WaitCursor
            Dim arr As MyListViewItem = GetRSelectedItemResource()
            If arr IsNot Nothing Then
                Dim r As TSC_RESOURCES = GetRSelectedResource()
                If TxtResourcesName.Text.Trim() = "" Then
                    TxtResourcesName.Text = r.RSC_NAME.Trim()
                End If
                r.RSC_NAME = TxtResourcesName.Text.Trim()
                r.RCS_TYPE_ID = cmbResourceTypes.SelectedValue
                arr.Text = r.RSC_NAME
                ' SubItems(0) is the item's own text in a ListView, so this sets the same text as
                ' the previous line.
                arr.SubItems(0).Text = r.RSC_NAME
                LswResources.Invalidate()
                If TxtResourcesName.Tag = True Then
                    UpdateCurrentResource(r)
                    TxtResourcesName.Tag = False
                    Context.SaveChanges()
                End If
            End If
        Catch ex As Exception
            ' Errors in this handler are shown, and the cursor is restored.
            CCLUtilidades.ShowError(ex)
            Cursor = Cursors.Default
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Marks the description as edited for the Leave handler below.
    ''' </summary>
    Private Sub TxtResourcesDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtResourcesDescription.TextChanged
        TxtResourcesDescription.Tag = True
    End Sub

    ''' <summary>
    ''' Copies the description into the selected resource and its second column, and saves only when
    ''' the text was edited. Unlike the name handler, an empty description is kept as is, and this
    ''' handler has no error handling of its own.
    ''' </summary>
    Private Sub TxtResourcesDescription_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtResourcesDescription.Leave
        Dim arr As MyListViewItem = GetRSelectedItemResource()
        If arr IsNot Nothing Then
            Dim r As TSC_RESOURCES = GetRSelectedResource
            r.RSC_DESCRIPTION = TxtResourcesDescription.Text
            arr.SubItems(1).Text = r.RSC_DESCRIPTION
            LswResources.Invalidate()
            If TxtResourcesDescription.Tag = True Then
                UpdateCurrentResource(r)
                TxtResourcesDescription.Tag = False
                Context.SaveChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the resource through TscResourcesDao with a wait cursor; errors are shown rather than
    ''' thrown, so the caller still calls SaveChanges afterwards.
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

#Region "-- Groups --------------"

    ''' <summary>
    ''' Returns the first selected group-link row of the resource, or Nothing.
    ''' </summary>
    Private Function GetRSelectedItemGroup() As MyListViewItem
        For Each arr As MyListViewItem In LswGroupResources.SelectedItems
            Return arr
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Casts to the view type that every LswGroupResources row holds.
    ''' </summary>
    Private Function GetRSelectedGroup() As VSC_GROUP_RESOURCES_V01
        Dim item As MyListViewItem = GetRSelectedItemGroup()
        If item IsNot Nothing Then Return CType(item.ValueItem, VSC_GROUP_RESOURCES_V01)
        Return Nothing
    End Function

    ''' <summary>
    ''' Links the groups chosen in the dialog to the selected resource, skipping groups already in
    ''' hGroupResources. The stored GRR_ID is copied into the new row so it can later be unlinked by
    ''' id.
    ''' </summary>
    Private Sub TlsGroupResourcesNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsGroupResourcesNew.Click
        Try
            Dim r As TSC_RESOURCES = GetRSelectedResource()
            Dim frm As New SeleccionarGrupos2Form(r, ctx)
            For Each g As TSC_GROUPS In frm.ShowDialog()
                If Not hGroupResources.Contains(g.GRP_ID) Then
                    Dim gm As New TSC_GROUP_RESOURCES
                    gm.GRR_GROUP_ID = g.GRP_ID
                    gm.GRR_RESOURCE_ID = r.RSC_ID
                    gm = TscGroupResourcesDao.Create(gm, ctx.UserName)
                    Dim grp_r As New VSC_GROUP_RESOURCES_V01
                    grp_r.GRR_ID = gm.GRR_ID
                    grp_r.GRR_GROUP_ID = g.GRP_ID
                    grp_r.GRP_NAME = g.GRP_NAME
                    grp_r.GRP_DESCRIPTION = g.GRP_DESCRIPTION
                    grp_r.GRR_RESOURCE_ID = r.RSC_ID
                    grp_r.RSC_NAME = r.RSC_NAME
                    grp_r.RSC_DESCRIPTION = r.RSC_DESCRIPTION
                    Dim arr4 As New MyListViewItem
                    arr4.ValueItem = grp_r
                    arr4.Text = grp_r.GRP_NAME
                    arr4.SubItems.Add(grp_r.GRP_DESCRIPTION)
                    LswGroupResources.Items.Add(arr4)
                    ' Keyed by group id, matching the key used when the links were loaded and when
                    ' one is removed.
                    hGroupResources.Add(grp_r.GRR_GROUP_ID, g)
                End If
            Next
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected group link by GRR_ID and drops its row and its group-id entry. The
    ''' button is enabled only when a link is selected.
    ''' </summary>
    Private Sub TlsGroupResourcesDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsGroupResourcesDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim g As VSC_GROUP_RESOURCES_V01 = GetRSelectedGroup()
            TscGroupResourcesDao.Unlink(g.GRR_ID, ctx.UserName)
            LswGroupResources.Items.Remove(GetRSelectedItemGroup())
            hGroupResources.Remove(g.GRR_GROUP_ID)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabResources()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswGroupResources_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswGroupResources.SelectedIndexChanged
        ActionsTabResources()
    End Sub

#End Region


#End Region

#Region "-- Depots ---------"

    ''' <summary>
    ''' Enables adding members only with a depot selected, and removing only with both a depot and a
    ''' member selected. It clears the member list when no depot is selected.
    ''' </summary>
    Private Sub ActionsTabDepots()
        TlsDepotMembersNew.Enabled = LswDepots.SelectedItems.Count > 0
        TlsDepotMembersDelete.Enabled = LswDepots.SelectedItems.Count > 0 AndAlso LswDepotMembers.SelectedItems.Count > 0
        If LswDepots.SelectedItems.Count = 0 Then LswDepotMembers.Items.Clear()
    End Sub

    ''' <summary>
    ''' Returns the first selected depot row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemDepot() As MyListViewItem
        For Each arr As MyListViewItem In LswDepots.SelectedItems
            Return arr
        Next
        Return Nothing
    End Function

    Private Function GetDSelectedDepot() As TMT_DEPOTS
        Dim item As MyListViewItem = GetDSelectedItemDepot()
        If item IsNot Nothing Then Return CType(item.ValueItem, TMT_DEPOTS)
        Return Nothing
    End Function

    ''' <summary>
    ''' Each change of the filter text reloads the depot list.
    ''' </summary>
    Private Sub TxtDepotsNameFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDepotsNameFilter.TextChanged
        SearchDepots()
    End Sub

#Region "-- DepotsTab ----------------------------------------------------------------------------"

    ''' <summary>
    ''' Reloads depots whose names match the filter text. Errors are written only to the debug
    ''' output. ActionsTabDepots is not called here, so button state updates only when the selection
    ''' changes.
    ''' </summary>
    Private Sub SearchDepots()
        Try
            Cursor = Cursors.WaitCursor
            LswDepots.Items.Clear()
            For Each g As TMT_DEPOTS In TmtDepotsDao.GetListByName(TxtDepotsNameFilter.Text)
                Dim arr As New MyListViewItem
                arr.ValueItem = g
                arr.Text = g.DPT_NAME
                arr.SubItems.Add(g.DPT_NAME)
                LswDepots.Items.Add(arr)
            Next
        Catch EX As Exception
            Debug.WriteLine(EX.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the members of the selected depot and rebuilds hDepotMembers keyed by member user
    ''' id, which the add handler uses to skip existing members.
    ''' </summary>
    Private Sub LswDepots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswDepots.SelectedIndexChanged
        Try
            If LswDepots.SelectedItems.Count > 0 Then
                Cursor = Cursors.WaitCursor
                Dim arr As MyListViewItem = GetDSelectedItemDepot()
                Dim depot As TMT_DEPOTS = CType(arr.ValueItem, TMT_DEPOTS)
                '-- Clear Collections -----------
                If hDepotMembers.Count > 0 Then hDepotMembers.Clear()
                '--------------------------------
                LswDepotMembers.Items.Clear()
                For Each dm As VSC_DEPOT_MEMBERS_V01 In TscDepotMembersDao.GetListByDepot(depot.DPT_ID)
                    Dim arrU As New MyListViewItem
                    arrU.ValueItem = dm
                    arrU.Text = dm.USR_NAME
                    arrU.SubItems.Add(dm.USR_DESCRIPTION)
                    ' The check keeps a user listed twice for the depot from being added twice to
                    ' the collection.
                    If Not hDepotMembers.Contains(dm.DPM_MEMBER_ID) Then
                        hDepotMembers.Add(dm.DPM_MEMBER_ID, dm)
                    End If
                    LswDepotMembers.Items.Add(arrU)
                Next
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "-- Members ------------ "

    ''' <summary>
    ''' Returns the first selected depot-member row, or Nothing.
    ''' </summary>
    Private Function GetDSelectedItemUser() As MyListViewItem
        For Each arr As MyListViewItem In LswDepotMembers.SelectedItems
            Return arr
        Next
        Return Nothing
    End Function

    Private Function GetDSelectedUser() As VSC_DEPOT_MEMBERS_V01
        Dim item As MyListViewItem = GetDSelectedItemUser()
        If item IsNot Nothing Then Return CType(item.ValueItem, VSC_DEPOT_MEMBERS_V01)
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the users chosen in the dialog as members of the selected depot, skipping users already
    ''' in hDepotMembers. Create returns the stored record, whose DPM_ID is copied into the new row
    ''' for a later unlink.
    ''' </summary>
    Private Sub TlsDepotMembersNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsDepotMembersNew.Click
        Try

            Dim g As TMT_DEPOTS = GetDSelectedDepot()
            Dim frm As New SeleccionarAlmacenesForm(g, ctx)
            For Each u As TSC_USERS In frm.ShowDialog()
                If Not hDepotMembers.Contains(u.USR_ID) Then
                    Dim gm As New TSC_DEPOT_MEMBERS
                    gm.DPM_DEPOT_ID = g.DPT_ID
                    gm.DPM_MEMBER_ID = u.USR_ID
                    gm = TscDepotMembersDao.Create(gm, ctx.UserName)
                    Dim grp_u As New VSC_DEPOT_MEMBERS_V01
                    grp_u.DPM_ID = gm.DPM_ID
                    grp_u.DPM_DEPOT_ID = g.DPT_ID
                    grp_u.DPT_NAME = g.DPT_NAME
                    grp_u.DPM_MEMBER_ID = u.USR_ID
                    grp_u.USR_NAME = u.USR_NAME
                    grp_u.USR_DESCRIPTION = u.USR_DESCRIPTION
                    Dim arr As New MyListViewItem
                    arr.ValueItem = grp_u
                    arr.Text = grp_u.USR_NAME
                    arr.SubItems.Add(grp_u.USR_DESCRIPTION)
                    LswDepotMembers.Items.Add(arr)
                    ' Keyed by user id, the same key the Contains check above uses.
                    hDepotMembers.Add(u.USR_ID, u)
                End If
            Next
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the selected depot membership by DPM_ID, then removes its row and its hDepotMembers
    ''' entry by member id so the user can be added again.
    ''' </summary>
    Private Sub TlsDepotMembersDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsDepotMembersDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim u As VSC_DEPOT_MEMBERS_V01 = GetDSelectedUser()
            TscDepotMembersDao.Unlink(u.DPM_ID, ctx.UserName)
            LswDepotMembers.Items.Remove(GetDSelectedItemUser())
            hDepotMembers.Remove(u.DPM_MEMBER_ID)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabDepots()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Updates the remove button as the member selection changes.
    ''' </summary>
    Private Sub LswDepotMembers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LswDepotMembers.SelectedIndexChanged
        ActionsTabDepots()
    End Sub

#End Region
#End Region

#Region "-- Owner ------------"

    ''' <summary>
    ''' Applies the same rule to owners: adding needs an owner selected, removing needs an owner and
    ''' one of its members selected, and no owner selected clears the member list.
    ''' </summary>
    Private Sub ActionsTabOwners()
        TlsOwnerMembersNew.Enabled = LswOwners.SelectedItems.Count > 0
        TlsOwnerMembersDelete.Enabled = LswOwners.SelectedItems.Count > 0 AndAlso LswOwnersMembers.SelectedItems.Count > 0
        If LswOwners.SelectedItems.Count = 0 Then LswOwnersMembers.Items.Clear()
    End Sub


#End Region


#End Region

End Class
