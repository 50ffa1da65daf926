Imports System.Data.Entity
Imports System.Security.Cryptography
Imports TorreVo
Imports FensaLia

Partial Public Class SecurityForm
    Inherits System.Windows.Forms.Form

#Region "USER"

    ''' <summary>
    ''' Rebuilds the user list from TscUserDao for the current filter text. Each row keeps its
    ''' TSC_USERS entity in ValueItem, so the editors and the delete handler work on that same
    ''' instance. ActionsTabUsers runs in Finally, so even after a failed query the emptied list
    ''' leaves the editing controls disabled and cleared.
    ''' </summary>
    Private Sub SearchUsers()
        Try
            Me.Cursor = Cursors.WaitCursor
            LswUsers.Items.Clear()
            For Each User As TSC_USERS In TscUserDao.GetListByName("N", TxtUserNameFilter.Text)
                Dim LstVwUser As New MyListViewItem
                LstVwUser.ValueItem = User
                LstVwUser.Text = User.USR_NAME
                LstVwUser.SubItems.Add(User.USR_DESCRIPTION)
                LswUsers.Items.Add(LstVwUser)
            Next
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Picks the first name of the form "Usuario" plus a counter from 1 that matches no user now
    ''' listed in LswUsers, ignoring case. Example: with usuario1 and Usuario2 listed, counters 1
    ''' and 2 are taken and the result is Usuario3. Only the rows in the list are compared. If
    ''' Usuario1 through Usuario9999 are all listed, the loop stops when the counter reaches 10000
    ''' and the result stays empty.
    ''' </summary>
    Private Function GetAvailableUserName() As String
        GetAvailableUserName = ""
        Dim Entro As Boolean
        Dim Contador As Integer = 1
        While GetAvailableUserName = ""
            Entro = False
            For Each LstVwUser As MyListViewItem In LswUsers.Items
                Dim User As TSC_USERS = LstVwUser.ValueItem
                If User.USR_NAME.ToLower = ("Usuario" & Contador.ToString).ToLower Then
                    Entro = True
                    Exit For
                End If
            Next
            If Not Entro Then
                GetAvailableUserName = "Usuario" & Contador.ToString
            End If
            Contador += 1
            If Contador = 10000 Then
                Exit While
            End If
        End While
    End Function

    ''' <summary>
    ''' Creates a user with the next free name and a generated password, then adds it to the list
    ''' and selects it. Selecting it raises LswUsers_SelectedIndexChanged, which fills the editors
    ''' and resets their change flags.
    ''' </summary>
    Private Sub TlsUserNew_Click(sender As System.Object, e As System.EventArgs) Handles TlsUserNew.Click
        Try
            Dim newUser As New TSC_USERS
            newUser.USR_NAME = GetAvailableUserName()
            newUser.USR_PASSWORD = GenerateInitialPassword()
            TscUserDao.Create(newUser, ctx.UserName)
            Dim LstVwUser As New MyListViewItem
            LstVwUser.ValueItem = newUser
            LstVwUser.Text = newUser.USR_NAME
            LstVwUser.SubItems.Add(newUser.USR_DESCRIPTION)
            LswUsers.Items.Add(LstVwUser)
            LstVwUser.Selected = True
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Builds an 11-character password from the 62 letters and digits, drawing one cryptographic
    ''' random byte per attempt. Bytes 248 to 255 are discarded because 248 = 4 × 62. Keeping only 0
    ''' to 247 lets each character come from exactly four byte values, so Mod gives every character
    ''' the same chance. Example: byte 70 gives 70 Mod 62 = 8, the letter I, while byte 250 is
    ''' dropped and another byte is drawn.
    ''' </summary>
    Friend Shared Function GenerateInitialPassword() As String
        Const Chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        Dim Result As New System.Text.StringBuilder()
        Dim Buffer(0) As Byte
        Using Rng As New RNGCryptoServiceProvider()
            While Result.Length < 11
                Rng.GetBytes(Buffer)
                If Buffer(0) < 248 Then
                    Result.Append(Chars(Buffer(0) Mod Chars.Length))
                End If
            End While
        End Using
        Return Result.ToString()
    End Function

    ''' <summary>
    ''' Relies on TlsUserDelete being enabled only while a user is selected. The memberships shown
    ''' in LswUserGroups are deleted first, each rebuilt as a TSC_GROUP_MEMBERS from the view row's
    ''' three ids. Only then is the user row itself deleted.
    ''' </summary>
    Private Sub TlsUserDelete_Click(sender As System.Object, e As System.EventArgs) Handles TlsUserDelete.Click
        Try
            Dim User As TSC_USERS = GetUSelectedUser()
            'ELIMINAR TODOS LOS MIEMBROS CON ESTE ID EN LA TABLA TSC_GROUP_MEMBERS

            For Each LstVwGroup As MyListViewItem In LswUserGroups.Items
                Dim GroupMember As VSC_GROUP_MEMBERS_V01 = LstVwGroup.ValueItem
                Dim member As New TSC_GROUP_MEMBERS
                member.GRM_ID = GroupMember.GRM_ID
                member.GRM_GROUP_ID = GroupMember.GRM_GROUP_ID
                member.GRM_MEMBER_ID = GroupMember.GRM_MEMBER_ID
                TscGroupMembersDao.Delete(member, ctx.UserName)
            Next

            TscUserDao.Delete(User, ctx.UserName)
            ' Removing the item changes the selection, and the Finally call to ActionsTabUsers
            ' then disables and empties the user editors.
            LswUsers.Items.Remove(GetUSelectedItemUser)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected user into the three text boxes and reloads that user's groups from the
    ''' membership view. Each group id is recorded in hUsersMembers, so TlsUserGroupsNew can skip
    ''' groups the user already has.
    ''' </summary>
    Private Sub LswUsers_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LswUsers.SelectedIndexChanged
        Try
            Me.Cursor = Cursors.WaitCursor
            If LswUsers.SelectedItems.Count > 0 Then
                Dim Item As MyListViewItem = GetUSelectedItemUser()
                Dim User As TSC_USERS = Item.ValueItem
                If hUsersMembers.Count > 0 Then
                    hUsersMembers.Clear()
                End If

                TxtUserName.Text = User.USR_NAME
                TxtUserPassword.Text = User.USR_PASSWORD
                TxtUserDescription.Text = User.USR_DESCRIPTION

                LswUserGroups.Items.Clear()
                For Each UserVsc As VSC_GROUP_MEMBERS_V01 In TscGroupMembersDao.GetListByUser(User.USR_ID)
                    Dim LstVwGroups As New MyListViewItem
                    LstVwGroups.ValueItem = UserVsc
                    LstVwGroups.Text = UserVsc.GRP_NAME
                    LstVwGroups.SubItems.Add(UserVsc.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(LstVwGroups)
                    If Not hUsersMembers.Contains(UserVsc.GRM_GROUP_ID) Then
                        hUsersMembers.Add(UserVsc.GRM_GROUP_ID, UserVsc)
                    End If
                Next
                ' Filling the text boxes above raised their TextChanged handlers, which set Tag to
                ' True. Resetting the tags here means only later typing marks a field as changed
                ' and leads to an update on LostFocus.
                TxtUserName.Tag = False
                TxtUserPassword.Tag = False
                TxtUserDescription.Tag = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Tag serves as the edited flag that the LostFocus handler reads.
    ''' </summary>
    Private Sub TxtUserName_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtUserName.TextChanged
        TxtUserName.Tag = True
    End Sub

    ''' <summary>
    ''' Commits the name when the box loses focus. A blank or whitespace-only entry is replaced by
    ''' the stored name, so this handler never sets an empty user name. The list row is renamed at
    ''' once, but UpdateCurrentUser runs only when Tag shows the text was edited since the user was
    ''' loaded. Any exception raised here is dropped without a message.
    ''' </summary>
    Private Sub TxtUserName_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtUserName.LostFocus
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Item As MyListViewItem = GetUSelectedItemUser()
            If Not Item Is Nothing Then
                Dim User As TSC_USERS = GetUSelectedUser()
                If TxtUserName.Text.Trim = "" Then
                    TxtUserName.Text = User.USR_NAME.Trim
                End If
                User.USR_NAME = TxtUserName.Text.Trim
                Item.Text = User.USR_NAME
                ' SubItems(0) is the item's own text, so this writes the same value as Item.Text.
                Item.SubItems(0).Text = User.USR_NAME
                LswGroups.Invalidate()
                If TxtUserName.Tag = True Then
                    UpdateCurrentUser(User)
                    TxtUserName.Tag = False
                End If
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtUserPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtUserPassword.TextChanged
        TxtUserPassword.Tag = True
    End Sub

    ''' <summary>
    ''' The password is stored exactly as typed, without trimming or a fallback, unlike the name. It
    ''' is sent to the DAO only when Tag marks an edit.
    ''' </summary>
    Private Sub TxtUserPassword_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtUserPassword.LostFocus
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Item As MyListViewItem = GetUSelectedItemUser()
            If Not Item Is Nothing Then
                Dim User As TSC_USERS = GetUSelectedUser()
                User.USR_PASSWORD = TxtUserPassword.Text
                If TxtUserPassword.Tag = True Then
                    UpdateCurrentUser(User)
                    TxtUserPassword.Tag = False
                End If
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtUserDescription_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtUserDescription.TextChanged
        TxtUserDescription.Tag = True
    End Sub

    ''' <summary>
    ''' Follows the name handler's flow, but an empty description is kept as is and shown in the
    ''' row's second column.
    ''' </summary>
    Private Sub TxtUSerDescripcion_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtUserDescription.LostFocus
        Dim Item As MyListViewItem = GetUSelectedItemUser()
        If Not Item Is Nothing Then
            Dim User As TSC_USERS = GetUSelectedUser()
            User.USR_DESCRIPTION = TxtUserDescription.Text
            Item.SubItems(1).Text = User.USR_DESCRIPTION
            LswUsers.Invalidate()
            If TxtUserDescription.Tag = True Then
                UpdateCurrentUser(User)
                TxtUserDescription.Tag = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the three user LostFocus handlers. The DAO receives the edited entity and the
    ''' current security user's name from ctx. A failure is shown to the user rather than thrown
    ''' back to the calling handler.
    ''' </summary>
    Private Sub UpdateCurrentUser(ByRef User As TSC_USERS)
        Try
            Me.Cursor = Cursors.WaitCursor
            TscUserDao.Update(User, ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first selected row of LswUserGroups, or Nothing when none is selected.
    ''' </summary>
    Private Function GetUSelectedItemGroup() As MyListViewItem
        For Each ItemGroup As MyListViewItem In LswUserGroups.SelectedItems
            Return ItemGroup
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Rows in LswUserGroups hold VSC_GROUP_MEMBERS_V01 view rows, not TSC_GROUPS, so the result
    ''' carries both the membership id and the group id.
    ''' </summary>
    Private Function GetUSelectedGroup() As VSC_GROUP_MEMBERS_V01
        Dim ItemGroup As MyListViewItem = GetUSelectedItemGroup()
        If Not ItemGroup Is Nothing Then
            Return ItemGroup.ValueItem
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the group picker for the selected user. It creates one membership for each returned
    ''' group whose id is not already a key in hUsersMembers, so picking a group the user already
    ''' belongs to adds nothing.
    ''' </summary>
    Private Sub TlsUserGroupsNew_Click(sender As System.Object, e As System.EventArgs) Handles TlsUserGroupsNew.Click
        Try
            Dim User As TSC_USERS = GetUSelectedUser()
            Dim SeleccionarGruposForm As New SeleccionarGruposForm(User, ctx, "N")
            For Each Group As TSC_GROUPS In SeleccionarGruposForm.ShowDialog()
                If Not hUsersMembers.Contains(Group.GRP_ID) Then
                    'Create TSC_GROUP_MEMBERS
                    Dim GroupMember As New TSC_GROUP_MEMBERS
                    GroupMember.GRM_GROUP_ID = Group.GRP_ID
                    GroupMember.GRM_MEMBER_ID = User.USR_ID
                    ' The entity returned by Create is kept because its GRM_ID is copied into the
                    ' view row below, and TlsUserGroupDelete later needs that id to unlink it.
                    GroupMember = TscGroupMembersDao.Create(GroupMember, ctx.UserName)

                    ' The view row is built by hand so the new list item has the same shape as the
                    ' rows loaded by LswUsers_SelectedIndexChanged. This lets the delete handlers
                    ' read every row the same way.
                    Dim GroupMemberVsc_v01 As New VSC_GROUP_MEMBERS_V01
                    GroupMemberVsc_v01.GRM_ID = GroupMember.GRM_ID
                    GroupMemberVsc_v01.GRM_GROUP_ID = Group.GRP_ID
                    GroupMemberVsc_v01.GRP_NAME = Group.GRP_NAME
                    GroupMemberVsc_v01.GRP_DESCRIPTION = Group.GRP_DESCRIPTION
                    GroupMemberVsc_v01.GRM_MEMBER_ID = User.USR_ID
                    GroupMemberVsc_v01.USR_NAME = User.USR_NAME
                    GroupMemberVsc_v01.USR_DESCRIPTION = User.USR_DESCRIPTION

                    Dim LstVwGroups As New MyListViewItem
                    LstVwGroups.ValueItem = GroupMemberVsc_v01
                    LstVwGroups.Text = GroupMemberVsc_v01.GRP_NAME
                    LstVwGroups.SubItems.Add(GroupMemberVsc_v01.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(LstVwGroups)
                    ' Registering the group id here keeps the duplicate check working for later
                    ' picks before the user is selected again.
                    hUsersMembers.Add(GroupMemberVsc_v01.GRM_GROUP_ID, User)
                End If
            Next
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Unlinks the membership by its GRM_ID, then removes both the row and the group id from
    ''' hUsersMembers so the group can be picked again. The button is enabled only when a user and
    ''' one of its groups are both selected.
    ''' </summary>
    Private Sub TlsUserGroupDelete_Click(sender As System.Object, e As System.EventArgs) Handles TlsUserGroupDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim GroupMemberVsc_v01 As VSC_GROUP_MEMBERS_V01 = GetUSelectedGroup()
            TscGroupMembersDao.Unlink(GroupMemberVsc_v01.GRM_ID, ctx.UserName)
            LswUserGroups.Items.Remove(GetUSelectedItemGroup())
            hUsersMembers.Remove(GroupMemberVsc_v01.GRM_GROUP_ID)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LswUserGroups_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LswUserGroups.SelectedIndexChanged
        ActionsTabUsers()
    End Sub

#End Region

#Region "GROUP"

    ''' <summary>
    ''' True only when a group is selected and its name equals SecurityContext.AdminRole exactly,
    ''' case included.
    ''' </summary>
    Private Function SelectedGroupIsAdmin() As Boolean
        Dim Group As TSC_GROUPS = GetGSelectedGroup()
        If Not Group Is Nothing Then
            If Group.GRP_NAME = SecurityContext.AdminRole Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Mirrors ActionsTabUsers for the group tab. Delete is also disabled while the admin group is
    ''' selected, so this form cannot remove that group.
    ''' </summary>
    Private Sub ActionsTabGroups()
        TlsGroupsDelete.Enabled = LswGroups.SelectedItems.Count > 0 AndAlso Not SelectedGroupIsAdmin()
        TxtGroupsName.Enabled = LswGroups.SelectedItems.Count > 0
        TxtGroupsDescription.Enabled = LswGroups.SelectedItems.Count > 0
        If Not TxtGroupsName.Enabled Then
            TxtGroupsName.Text = ""
        End If
        If Not TxtGroupsDescription.Enabled Then
            TxtGroupsDescription.Text = ""
        End If
        TlsGroupMembersNew.Enabled = LswGroups.SelectedItems.Count > 0
        TlsGroupMembersDelete.Enabled = LswGroups.SelectedItems.Count > 0 AndAlso LswGroupsUsers.SelectedItems.Count > 0
        If LswGroups.SelectedItems.Count = 0 Then
            LswGroupsUsers.Items.Clear()
        End If
    End Sub

    Private Function GetGSelectedItemGroup() As MyListViewItem
        For Each ItemGroup As MyListViewItem In LswGroups.SelectedItems
            Return ItemGroup
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the TSC_GROUPS entity of the first selected group, or Nothing when none is selected.
    ''' </summary>
    Private Function GetGSelectedGroup() As TSC_GROUPS
        Dim ItemGroup As MyListViewItem = GetGSelectedItemGroup()
        If Not ItemGroup Is Nothing Then
            Return ItemGroup.ValueItem
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds LswGroups for the filter text. Errors here go only to debug output and are not
    ''' shown to the user.
    ''' </summary>
    Private Sub SearchGroups()
        Try
            Me.Cursor = Cursors.WaitCursor
            LswGroups.Items.Clear()
            For Each Group As TSC_GROUPS In TscGroupDao.GetListByName(TxtGroupNameFilter.Text, False)
                Dim LstVwGroup As New MyListViewItem
                LstVwGroup.ValueItem = Group
                LstVwGroup.Text = Group.GRP_NAME
                LstVwGroup.SubItems.Add(Group.GRP_DESCRIPTION)
                LswGroups.Items.Add(LstVwGroup)
            Next
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ActionsTabGroups()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Picks the first name of the form "Grupo" plus a counter that no group uses, comparing with
    ''' case, unlike the user names. Example: with Grupo1 saved and Grupo2 created but not yet
    ''' saved, the union holds both and the result is Grupo3. Once Grupo1 through Grupo9999 are all
    ''' taken, the result stays empty.
    ''' </summary>
    Private Function GetAvailableGroupName() As String
        GetAvailableGroupName = ""
        Dim Entro As Boolean
        Dim Contador As Integer = 1
        ' Every group counts, not only those the name filter shows; Local adds the new ones not yet saved.
        Dim Groups = TscGroupDao.GetListByName("", True).Union(Context.TSC_GROUPS.Local).ToList
        While GetAvailableGroupName = ""
            Entro = False
            For Each Group As TSC_GROUPS In Groups
                If Group.GRP_NAME = "Grupo" & Contador.ToString Then
                    Entro = True
                    Exit For
                End If
            Next
            If Not Entro Then
                GetAvailableGroupName = "Grupo" & Contador.ToString
            End If
            Contador += 1
            If Contador = 10000 Then
                Exit While
            End If
        End While
    End Function

    ''' <summary>
    ''' SearchGroups sets and resets the cursor itself, so this handler only resets it again when an
    ''' exception escapes.
    ''' </summary>
    Private Sub TxtGroupNameFilter_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtGroupNameFilter.TextChanged
        Try
            Me.Cursor = Cursors.WaitCursor
            SearchGroups()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The new group is added to the list and selected, which loads it into the editors through
    ''' LswGroups_SelectedIndexChanged.
    ''' </summary>
    Private Sub TlsGroupsNew_Click(sender As System.Object, e As System.EventArgs) Handles TlsGroupsNew.Click
        Try
            Dim newGroup As New TSC_GROUPS
            newGroup.GRP_NAME = GetAvailableGroupName()
            TscGroupDao.Create(newGroup, ctx.UserName)
            Dim LstVwGroup As New MyListViewItem
            LstVwGroup.ValueItem = newGroup
            LstVwGroup.Text = newGroup.GRP_NAME
            LstVwGroup.SubItems.Add(newGroup.GRP_DESCRIPTION)
            LswGroups.Items.Add(LstVwGroup)
            LstVwGroup.Selected = True
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
        End Try
    End Sub

    ''' <summary>
    ''' The delete button is disabled with no selection and for the admin group. The members listed
    ''' in LswGroupsUsers are deleted before the group, each rebuilt from the ids in its view row.
    ''' </summary>
    Private Sub TlsGroupsDelete_Click(sender As System.Object, e As System.EventArgs) Handles TlsGroupsDelete.Click
        Try
            Dim Group As TSC_GROUPS = GetGSelectedGroup()

            'ELIMINAR TODOS LOS MIEMBROS CON ESTE ID EN LA TABLA TSC_GROUP_MEMBERS

            For Each LstVwUser As MyListViewItem In LswGroupsUsers.Items
                Dim UserMember As VSC_GROUP_MEMBERS_V01 = LstVwUser.ValueItem
                Dim member As New TSC_GROUP_MEMBERS
                member.GRM_ID = UserMember.GRM_ID
                member.GRM_GROUP_ID = UserMember.GRM_GROUP_ID
                member.GRM_MEMBER_ID = UserMember.GRM_MEMBER_ID
                TscGroupMembersDao.Delete(member, ctx.UserName)
            Next

            TscGroupDao.Delete(Group, ctx.UserName)
            LswGroups.Items.Remove(GetGSelectedItemGroup)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)

        Finally
            ActionsTabGroups()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the selected group into the editors and its members into LswGroupsUsers.
    ''' hGroupsMembers is keyed by member id, one entry per user.
    ''' </summary>
    Private Sub LswGroups_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LswGroups.SelectedIndexChanged
        Try
            Me.Cursor = Cursors.WaitCursor
            If LswGroups.SelectedItems.Count > 0 Then
                Dim Item As MyListViewItem = GetGSelectedItemGroup()
                Dim Group As TSC_GROUPS = Item.ValueItem
                If hGroupsMembers.Count > 0 Then
                    hGroupsMembers.Clear()
                End If
                TxtGroupsName.Text = Group.GRP_NAME
                TxtGroupsDescription.Text = Group.GRP_DESCRIPTION

                LswGroupsUsers.Items.Clear()
                For Each grp As VSC_GROUP_MEMBERS_V01 In TscGroupMembersDao.GetListByGroup(Group.GRP_ID)
                    Dim LstVwUser As New MyListViewItem
                    LstVwUser.ValueItem = grp
                    LstVwUser.Text = grp.USR_NAME
                    LstVwUser.SubItems.Add(grp.USR_DESCRIPTION)
                    LswGroupsUsers.Items.Add(LstVwUser)
                    If Not hGroupsMembers.Contains(grp.GRM_MEMBER_ID) Then
                        hGroupsMembers.Add(grp.GRM_MEMBER_ID, grp)
                    End If
                Next
                ' Resets the change flags that the Text assignments above just set through
                ' TextChanged.
                TxtGroupsName.Tag = False
                TxtGroupsDescription.Tag = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)

        Finally
            ActionsTabGroups()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtGroupsName_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtGroupsName.TextChanged
        TxtGroupsName.Tag = True
    End Sub

    ''' <summary>
    ''' Uses the same commit rule as user names. Blank input falls back to the stored name, the row
    ''' text is updated at once, and the DAO is called only when Tag marks an edit.
    ''' </summary>
    Private Sub TxtGroupsName_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtGroupsName.LostFocus
        Try
            Me.Cursor = Cursors.WaitCursor
            'ACTUALIZAR EL GRUPO NOMBRE AQUI
            Dim Item As MyListViewItem = GetGSelectedItemGroup()
            If Not Item Is Nothing Then
                Dim Group As TSC_GROUPS = GetGSelectedGroup()
                If TxtGroupsName.Text.Trim = "" Then
                    TxtGroupsName.Text = Group.GRP_NAME.Trim
                End If
                Group.GRP_NAME = TxtGroupsName.Text.Trim
                Item.Text = Group.GRP_NAME
                Item.SubItems(0).Text = Group.GRP_NAME
                LswGroups.Invalidate()
                If TxtGroupsName.Tag = True Then
                    UpdateCurrentGroup(Group)
                    TxtGroupsName.Tag = False
                End If
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtGroupsDescription_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtGroupsDescription.TextChanged
        TxtGroupsDescription.Tag = True
    End Sub

    ''' <summary>
    ''' The description is kept as typed, empty included, and is sent to the DAO only when edited.
    ''' </summary>
    Private Sub TxtGroupsDescription_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtGroupsDescription.LostFocus
        Dim Item As MyListViewItem = GetGSelectedItemGroup()
        If Not Item Is Nothing Then
            Dim Group As TSC_GROUPS = GetGSelectedGroup()
            Group.GRP_DESCRIPTION = TxtGroupsDescription.Text
            Item.SubItems(1).Text = Group.GRP_DESCRIPTION
            LswGroups.Invalidate()
            If TxtGroupsDescription.Tag = True Then
                UpdateCurrentGroup(Group)
                TxtGroupsDescription.Tag = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shared by both group LostFocus handlers. Errors are shown to the user, not rethrown.
    ''' </summary>
    Private Sub UpdateCurrentGroup(ByRef Group As TSC_GROUPS)
        Try
            Me.Cursor = Cursors.WaitCursor
            TscGroupDao.Update(Group, ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function GetGSelectedItemUser() As MyListViewItem
        For Each ItemUser As MyListViewItem In LswGroupsUsers.SelectedItems
            Return ItemUser
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Rows in LswGroupsUsers are membership view rows, so the result holds the user's id, name and
    ''' description along with GRM_ID.
    ''' </summary>
    Private Function GetGSelectedUser() As VSC_GROUP_MEMBERS_V01
        Dim ItemUser As MyListViewItem = GetGSelectedItemUser()
        If Not ItemUser Is Nothing Then
            Return ItemUser.ValueItem
        End If
        Return Nothing
    End Function

#End Region

End Class
