Imports System.Resources
Imports TorreVo
Imports Oracle.DataAccess.Client
Imports System.Windows.Forms
Imports FensaLia

Partial Public Class SecurityFormAdvanced
    Inherits System.Windows.Forms.Form

#Region "TabUsers"
    ''' <summary>
    ''' Seleccionar el usuario activo de la grilla de usuarios
    ''' </summary>
    ''' <returns></returns>
    Private Function GetUSelectedItemUser() As MyListViewItem
        ' Returns the first item in LswUsers.SelectedItems, or Nothing when nothing is selected.
        ' When several rows are selected, only the first one counts.
        For Each oSelectedItem As MyListViewItem In LswUsers.SelectedItems
            Return oSelectedItem
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Obtener el Usuario Activo de la grilla
    ''' </summary>
    ''' <returns></returns>
    Private Function GetUSelectedUser() As TSC_USERS
        Dim oSelectedItem As MyListViewItem = GetUSelectedItemUser()
        If oSelectedItem IsNot Nothing Then
            ' ValueItem holds the TSC_USERS entity that SearchUsers or TlsUserNew_Click stored on
            ' the row, so the caller gets that same object and can edit it.
            Return CType(oSelectedItem.ValueItem, TSC_USERS)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Buscar Usuarios por nombre
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtUserNameFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserNameFilter.TextChanged

        ' Each keystroke in the filter box queries the users again and rebuilds the list.
        SearchUsers()

    End Sub
    ''' <summary>
    ''' Buscar Usuarios por nombre
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SearchUsers()
        Try
            Cursor = Cursors.WaitCursor
            ' The list is emptied first so that it shows only the rows returned for the current
            ' filter text.
            LswUsers.Items.Clear()
            ' The literal "Y" and the current filter text are passed to the DAO. Each returned
            ' user becomes one row: the name is the item text, the description is the second
            ' column, and the entity is kept in ValueItem.
            For Each oUser As TSC_USERS In TscUserDao.GetListByName("Y", TxtUserNameFilter.Text)
                Dim oItem As New MyListViewItem
                oItem.ValueItem = oUser
                oItem.Text = oUser.USR_NAME
                oItem.SubItems.Add(oUser.USR_DESCRIPTION)
                LswUsers.Items.Add(oItem)
            Next
        Catch ex As Exception
            ' A failed query goes to the debug output and is also shown to the user. Whatever rows
            ' were added before the failure stay in the list.
            Debug.WriteLine(ex.Message)
            CCLUtilidades.ShowError(ex)
        Finally
            ' ActionsTabUsers runs even after an error, so the toolbar state matches what the list
            ' now holds.
            ActionsTabUsers()
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Obtener un nombre disponible
    ''' </summary>
    ''' <returns></returns>
    Private Function GetAvailableUserName() As String
        Dim strGroupName As String = ""
        Dim boolExists As Boolean
        ' Tries Usuario__1 up to Usuario__9999 in order, with one ExistsUser call per candidate,
        ' and returns the first free name. For example, if Usuario__1 and Usuario__2 exist, three
        ' calls are made and Usuario__3 is returned. If all 9999 names are taken, Nothing is
        ' returned.
        For i As Integer = 1 To 9999
            strGroupName = "Usuario__" & i.ToString
            boolExists = False
            If Not Me.TscUserDao.ExistsUser(strGroupName) Then
                Return strGroupName
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Obtener una contraseña inicial aleatoria
    ''' </summary>
    ''' <returns></returns>
    Private Function GetInitialUserPassword() As String
        ' The alphabet has 62 characters, so intLimit = 256 - (256 Mod 62) = 256 - 8 = 248. Bytes
        ' from 248 to 255 are thrown away, which leaves 0..247, exactly four copies of each index.
        ' That way every character is equally likely.
        Const strChars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
        Dim intLimit As Integer = 256 - (256 Mod strChars.Length)
        Dim oBuffer(0) As Byte
        Dim sbPassword As New System.Text.StringBuilder(12)
        Using oRng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            ' Reads one random byte at a time until 12 characters are kept, so the number of reads
            ' varies. For example, byte 70 gives 70 Mod 62 = 8, which is "I", while byte 250 is
            ' discarded and another byte is drawn.
            While sbPassword.Length < 12
                oRng.GetBytes(oBuffer)
                If oBuffer(0) < intLimit Then
                    sbPassword.Append(strChars(oBuffer(0) Mod strChars.Length))
                End If
            End While
        End Using
        Return sbPassword.ToString()
    End Function

#Region "Users"

    ''' <summary>
    ''' Agregar usuarios
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsUserNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsUserNew.Click
        Try
            ' While boolNewUser is True, TxtUserName_TextChanged skips its existence check.
            ' Otherwise loading the freshly created name could be reported as a duplicate of
            ' itself. The flag is reset in Finally.
            boolNewUser = True
            ' With Tag set to Nothing, TxtUserName_LostFocus commits nothing until a real edit
            ' makes TextChanged set Tag again.
            TxtUserName.Tag = Nothing
            Dim oUser As New TSC_USERS
            oUser.USR_LOCKED = "N"
            oUser.USR_NAME = GetAvailableUserName()
            oUser.USR_PASSWORD = GetInitialUserPassword()
            ' The user is created under ctx.UserName with a generated free name, an unlocked flag
            ' of "N" and a random 12-character password. It is then added as a row and selected,
            ' which runs LswUsers_SelectedIndexChanged to load it into the edit boxes.
            Me.TscUserDao.Create(oUser, ctx.UserName)
            Dim oItem As New MyListViewItem
            oItem.ValueItem = oUser
            oItem.Text = oUser.USR_NAME
            oItem.SubItems.Add(oUser.USR_DESCRIPTION)
            LswUsers.Items.Add(oItem)
            oItem.Selected = True
            ' One SaveChanges commits the creation, and it runs after the row has been added and
            ' selected.
            Context.SaveChanges()

            ' boolLoading is raised while focus moves to the name box, so handlers that check it
            ' skip their work. Finally clears both flags again.
            boolLoading = True
            TxtUserName.Focus()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            boolNewUser = False
            boolLoading = False
            ActionsTabUsers()
        End Try
    End Sub

    ''' <summary>
    ''' Borrar Usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsUserDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsUserDelete.Click
        Dim oUser As TSC_USERS = GetUSelectedUser()

        Try

            ' Every membership shown in LswUserGroups (the groups that
            ' LswUsers_SelectedIndexChanged loaded for this user) is deleted first. Each one is
            ' rebuilt as a TSC_GROUP_MEMBERS from the view row's three ids. Only then is the user
            ' deleted, and a single SaveChanges commits all of it together.
            Dim oItemGroup As MyListViewItem
            For Each oItemGroup In LswUserGroups.Items
                Dim oGroup As VSC_GROUP_MEMBERS_V01 = CType(oItemGroup.ValueItem, VSC_GROUP_MEMBERS_V01)
                Dim GroupMembers As New TSC_GROUP_MEMBERS
                GroupMembers.GRM_ID = oGroup.GRM_ID
                GroupMembers.GRM_GROUP_ID = oGroup.GRM_GROUP_ID
                GroupMembers.GRM_MEMBER_ID = oGroup.GRM_MEMBER_ID
                Me.TscGroupMembersDao.Delete(GroupMembers, ctx.UserName)
            Next
            Me.TscUserDao.Delete(oUser, ctx.UserName)
            Context.SaveChanges()
            ' The row leaves the list only after SaveChanges has succeeded.
            LswUsers.Items.Remove(GetUSelectedItemUser)

        Catch ex As Exception
            ' On failure the context is reloaded and the innermost exception message is shown. The
            ' user's row stays in the list.
            ReloadContext()
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error _
                                     , MessageBoxDefaultButton.Button1)
        Finally
            ActionsTabUsers()
        End Try

    End Sub
    ''' <summary>
    ''' Proceso al cambiar el indice de seleccion del usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LswUsers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LswUsers.SelectedIndexChanged
        Try
            Cursor = Cursors.WaitCursor
            ' This event also fires when the selection is cleared. In that case Count is 0 and the
            ' edit boxes keep their text.
            If LswUsers.SelectedItems.Count > 0 Then
                Dim oSelectedItem As MyListViewItem = GetUSelectedItemUser()
                Dim oUser As TSC_USERS = CType(oSelectedItem.ValueItem, TSC_USERS)
                ' hUsersMembers is keyed by group id and rebuilt for each selected user.
                ' TlsUserGroupsNew_Click uses it to skip groups the user already belongs to.
                If hUsersMembers.Count > 0 Then
                    hUsersMembers.Clear()
                End If
                ' The user's own name always exists in storage. Without boolLoading,
                ' TxtUserName_TextChanged would report it as taken as soon as it is loaded.
                Try
                    boolLoading = True
                    TxtUserName.Text = oUser.USR_NAME
                Finally
                    boolLoading = False
                End Try

                TxtUserPassword.Text = oUser.USR_PASSWORD
                TxtUserDescription.Text = oUser.USR_DESCRIPTION
                ' A locked value of "Y" checks the box, and any other value, including Nothing,
                ' leaves it unchecked.
                chkLooked.Checked = IIf(oUser.USR_LOCKED = "Y", True, False)
                LswUserGroups.Items.Clear()
                For Each oGroup As VSC_GROUP_MEMBERS_V01 In TscGroupMembersDao.GetListByUser(oUser.USR_ID)
                    Dim oItem As New MyListViewItem
                    oItem.ValueItem = oGroup
                    oItem.Text = oGroup.GRP_NAME
                    oItem.SubItems.Add(oGroup.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(oItem)
                    ' Contains is checked first so that Add is never called twice with the same
                    ' group id.
                    If Not hUsersMembers.Contains(oGroup.GRM_GROUP_ID) Then
                        hUsersMembers.Add(oGroup.GRM_GROUP_ID, oGroup)
                    End If
                Next
                TxtGroupsName.Tag = False
                TxtGroupsDescription.Tag = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            ' This runs after ActionsTabUsers, so for the name box this Enabled value is the final
            ' one. A loaded user with a name cannot have the name edited from here.
            If Not String.IsNullOrEmpty(TxtUserName.Text) Then
                TxtUserName.Enabled = False
            End If
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserName.TextChanged
        Try
            ' The check is skipped while fields are being loaded or a user is being created, and
            ' also when the text is empty. Tag True means the typed name is free and may be
            ' committed on Leave. Tag False means the name is taken.
            If Not boolLoading And Not boolNewUser Then
                If Not String.IsNullOrEmpty(TxtUserName.Text) Then
                    If Not TscUserDao.ExistsUser(TxtUserName.Text) Then
                        TxtUserName.Tag = True
                    Else
                        ' The message text comes from the language resource file under the key
                        ' TscUserNameExists.
                        Using oResources As New ResXResourceSet(My.Resources.langFile)
                            TxtUserName.Tag = False
                            ' boolLoading stays True while the message is shown and focus is put
                            ' back. Any handler that checks it does nothing in the meantime, and
                            ' Finally clears it.
                            boolLoading = True
                            TorreVo.CCLUtilidades.ShowError(oResources.GetString("TscUserNameExists"))
                            TxtUserName.Focus()
                        End Using
                    End If
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            boolLoading = False
        End Try
    End Sub
    Private Sub TxtUserName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserName.Leave
        Try
            ' A commit needs all three conditions: no loading in progress, a Tag set by
            ' TextChanged (Nothing right after creating a user), and focus that has really moved
            ' off the box. All three operands are evaluated because And does not short-circuit.
            If Not boolLoading And Not TxtUserName.Tag Is Nothing And ActiveControl IsNot TxtUserName Then
                Dim oSelectedItem As MyListViewItem = GetUSelectedItemUser()
                If Not oSelectedItem Is Nothing Then
                    Dim oUser As TSC_USERS = GetUSelectedUser()
                    ' A blank name reverts to the stored name instead of being saved as empty.
                    If TxtUserName.Text.Trim = "" Then
                        TxtUserName.Text = oUser.USR_NAME.Trim
                    End If

                    ' Tag holds True only when TextChanged found the name free. That name is
                    ' written to the entity and the row, updated, and saved. A taken name leads to
                    ' the error branch below.
                    If TxtUserName.Tag = True Then
                        oUser.USR_NAME = TxtUserName.Text.Trim
                        oSelectedItem.Text = oUser.USR_NAME
                        ' SubItems(0) is the row's own text column, so this line and the one
                        ' before it set the same visible text.
                        oSelectedItem.SubItems(0).Text = oUser.USR_NAME
                        UpdateCurrentUser(oUser)
                        Context.SaveChanges()
                        ' The box is disabled after a successful rename, matching the state set
                        ' when a user is selected.
                        TxtUserName.Enabled = False
                    Else
                        Try
                            boolLoading = True
                            Using oResources As New ResXResourceSet(My.Resources.langFile)
                                TorreVo.CCLUtilidades.ShowError(oResources.GetString("TscUserNameExists"))
                            End Using

                            ' Both calls are posted with BeginInvoke, so they run after this Leave
                            ' handler returns. The first releases mouse capture from whatever
                            ' control is now active. The second selects TxtUserName again, so the
                            ' user is sent back to the rejected name.
                            BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
                            BeginInvoke(New MethodInvoker(AddressOf TxtUserName.Select))
                        Finally
                            boolLoading = False
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            CCLUtilidades.ShowError(ex)
        Finally
            boolLoading = False
        End Try
    End Sub
    ''' <summary>
    ''' Pasword changde
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtUserPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserPassword.TextChanged
        ' Any change marks the password as dirty. TxtUserPassword_LostFocus writes it only while
        ' this mark is set.
        TxtUserPassword.Tag = True
    End Sub
    ''' <summary>
    ''' Commit del campo password de usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtUserPassword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserPassword.Leave
        Try
            Cursor = Cursors.WaitCursor
            Dim oSelectedItem As MyListViewItem = GetUSelectedItemUser()
            If Not oSelectedItem Is Nothing Then
                Dim oUser As TSC_USERS = GetUSelectedUser()
                ' The entity always takes the box's text on Leave, but it is sent to the DAO and
                ' saved only when Tag marks an edit. The mark is then cleared so the next Leave
                ' without changes does nothing.
                oUser.USR_PASSWORD = TxtUserPassword.Text
                If TxtUserPassword.Tag = True Then
                    UpdateCurrentUser(oUser)
                    Context.SaveChanges()
                    TxtUserPassword.Tag = False
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Descripcion del usuario changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtUserDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserDescription.TextChanged
        ' Marks the description as dirty for TxtUSerDescripcion_LostFocus.
        TxtUserDescription.Tag = True
    End Sub
    Private Sub TxtUSerDescripcion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserDescription.Leave
        Dim oSelectedItem As MyListViewItem = GetUSelectedItemUser()
        If Not oSelectedItem Is Nothing Then
            Dim oUser As TSC_USERS = GetUSelectedUser()
            ' The description is copied into the entity and the row's second column. The list is
            ' repainted on every Leave, but the update and save happen only after an edit.
            oUser.USR_DESCRIPTION = TxtUserDescription.Text
            oSelectedItem.SubItems(1).Text = oUser.USR_DESCRIPTION
            LswUsers.Invalidate()
            If TxtUserDescription.Tag = True Then
                UpdateCurrentUser(oUser)
                Context.SaveChanges()
                TxtUserDescription.Tag = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Actualizar el usuario seleccionado
    ''' </summary>
    ''' <param name="User"></param>
    ''' <remarks></remarks>
    Private Sub UpdateCurrentUser(ByRef User As TSC_USERS)
        Try
            Cursor = Cursors.WaitCursor
            ' DAO errors are caught and shown here and do not reach the caller. A caller therefore
            ' goes on to call Context.SaveChanges even when Update failed.
            Me.TscUserDao.Update(User, ctx.UserName)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region
#Region "Groups"
    Private Function GetUSelectedItemGroup() As MyListViewItem
        ' Same selection helper as GetUSelectedItemUser, but for LswUserGroups, the groups of the
        ' selected user.
        For Each oSelectedItem As MyListViewItem In LswUserGroups.SelectedItems
            Return oSelectedItem
        Next
        Return Nothing
    End Function

    Private Function GetUSelectedGroup() As VSC_GROUP_MEMBERS_V01
        Dim oSelectedItem As MyListViewItem = GetUSelectedItemGroup()
        ' DirectCast requires ValueItem to be a VSC_GROUP_MEMBERS_V01, which is what both the
        ' loading and adding code store in this list.
        Return If(oSelectedItem IsNot Nothing, DirectCast(oSelectedItem.ValueItem, VSC_GROUP_MEMBERS_V01), Nothing)
    End Function
    ''' <summary>
    ''' Agregar un grupo a un usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsUserGroupsNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsUserGroupsNew.Click
        Try
            Dim oUser As TSC_USERS = GetUSelectedUser()
            ' The selection dialog gets the user, the context and "Y". Its ShowDialog returns the
            ' chosen TSC_GROUPS objects, and each one is processed in turn.
            Dim oFrm As New SeleccionarGruposForm(oUser, ctx, "Y")
            For Each oGroup As TSC_GROUPS In oFrm.ShowDialog()
                ' Groups already present in hUsersMembers are skipped, so choosing an existing
                ' group does not create a second membership.
                If Not hUsersMembers.Contains(oGroup.GRP_ID) Then
                    'creando el grupo para el usuario
                    Dim oUGroup As New TSC_GROUP_MEMBERS
                    oUGroup.GRM_GROUP_ID = oGroup.GRP_ID
                    oUGroup.GRM_MEMBER_ID = oUser.USR_ID
                    ' The membership returned by Create supplies the GRM_ID. That id is copied
                    ' into a locally built view row, so the list can show the new group without
                    ' querying again, and later Unlink calls have the id they need.
                    oUGroup = Me.TscGroupMembersDao.Create(oUGroup, ctx.UserName)

                    Dim oGroupVD01 As New VSC_GROUP_MEMBERS_V01
                    'llenando grupo acumulado
                    oGroupVD01.GRM_ID = oUGroup.GRM_ID
                    oGroupVD01.GRM_GROUP_ID = oGroup.GRP_ID
                    oGroupVD01.GRP_NAME = oGroup.GRP_NAME
                    oGroupVD01.GRP_DESCRIPTION = oGroup.GRP_DESCRIPTION
                    oGroupVD01.GRM_MEMBER_ID = oUser.USR_ID
                    oGroupVD01.USR_NAME = oUser.USR_NAME
                    oGroupVD01.USR_DESCRIPTION = oUser.USR_DESCRIPTION

                    Dim oItem As New MyListViewItem
                    oItem.ValueItem = oGroupVD01
                    oItem.Text = oGroupVD01.GRP_NAME
                    oItem.SubItems.Add(oGroupVD01.GRP_DESCRIPTION)
                    LswUserGroups.Items.Add(oItem)
                    ' The group id is recorded so the same group is not added twice. Only the key
                    ' is read in this file, even though the stored value differs from the one
                    ' LswUsers_SelectedIndexChanged stores.
                    hUsersMembers.Add(oGroupVD01.GRM_GROUP_ID, oUser)
                End If
            Next
            ' A single SaveChanges after the loop commits every membership created in this pass.
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
        End Try
    End Sub
    ''' <summary>
    ''' Quitara un grupo al usuario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsUserGroupDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsUserGroupDelete.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim oGroup As VSC_GROUP_MEMBERS_V01 = GetUSelectedGroup()
            ' The membership is unlinked by its GRM_ID. Its row and its hUsersMembers key are then
            ' removed, so the group can be added again later.
            Me.TscGroupMembersDao.Unlink(oGroup.GRM_ID, ctx.UserName)
            LswUserGroups.Items.Remove(GetUSelectedItemGroup())
            hUsersMembers.Remove(oGroup.GRM_GROUP_ID)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabUsers()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Valida si el grupo seleccionado es el de administradores
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SelectedGroupIsAdmin() As Boolean
        ' Looks at the group selected in LswGroups on the groups tab, not in the user's group
        ' list. It returns True only when that group's name equals SecurityContext.AdminRole.
        Dim oGroup As TSC_GROUPS = GetGSelectedGroup()
        If oGroup IsNot Nothing Then
            If oGroup.GRP_NAME = SecurityContext.AdminRole Then
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Proceso al cambiar el indice de seleccion
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LswUserGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LswUserGroups.SelectedIndexChanged
        ' Refreshes the user tab's toolbar state whenever the group selection changes.
        ActionsTabUsers()
    End Sub
#End Region
#End Region
#Region "TabGroups"
    Private Sub ActionsTabGroups()
        ' The group cannot be deleted when it is the admin group. The name and description boxes
        ' are enabled only while a group is selected, and they are cleared when disabled so no
        ' stale text stays visible.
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
        ' Removing a member requires both a selected group and a selected member.
        TlsGroupMembersDelete.Enabled = LswGroups.SelectedItems.Count > 0 AndAlso LswGroupsUsers.SelectedItems.Count > 0
        ' Without a selected group, the members list is emptied so it never shows members of a
        ' group that is no longer selected.
        If LswGroups.SelectedItems.Count = 0 Then
            LswGroupsUsers.Items.Clear()
        End If
    End Sub
    Private Function GetGSelectedItemGroup() As MyListViewItem
        ' Returns the first item in LswGroups.SelectedItems, or Nothing when nothing is selected.
        For Each oSelectedItem As MyListViewItem In LswGroups.SelectedItems
            Return oSelectedItem
        Next
        Return Nothing
    End Function

    Private Function GetGSelectedGroup() As TSC_GROUPS
        Dim oSelectedItem As MyListViewItem = GetGSelectedItemGroup()
        Return If(oSelectedItem IsNot Nothing, DirectCast(oSelectedItem.ValueItem, TSC_GROUPS), Nothing)
    End Function

    Private Sub SearchGroups()
        Try
            Cursor = Cursors.WaitCursor
            LswGroups.Items.Clear()
            ' Passes the filter text and True to the DAO and shows one row per group, with the
            ' entity kept in ValueItem.
            For Each oGroup As TSC_GROUPS In TscGroupDao.GetListByName(TxtGroupNameFilter.Text, True)
                Dim oItem As New MyListViewItem
                oItem.ValueItem = oGroup
                oItem.Text = oGroup.GRP_NAME
                oItem.SubItems.Add(oGroup.GRP_DESCRIPTION)
                LswGroups.Items.Add(oItem)
            Next
        Catch ex As Exception
            ' Errors are written only to the debug output; nothing is shown to the user.
            Debug.WriteLine(ex.Message)
        Finally
            ActionsTabGroups()
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Obtener un nombre disponible
    ''' </summary>
    ''' <returns></returns>
    Private Function GetAvailableGroupName() As String
        Dim strGroupName As String = ""
        Dim boolExists As Boolean
        ' For each i, the whole group list is fetched with an empty filter and scanned for "Grupo"
        ' followed by i. The first missing name is stored, and the next iteration exits. For
        ' example, if Grupo1 to Grupo3 exist, four fetches are made and Grupo4 is returned. If
        ' every candidate is taken, the result is an empty string.
        For i As Integer = 1 To 9999
            If strGroupName <> "" Then
                Exit For
            End If
            boolExists = False
            For Each oGroup As TSC_GROUPS In TscGroupDao.GetListByName("", True)
                If oGroup.GRP_NAME = "Grupo" & i.ToString Then
                    boolExists = True
                    Exit For
                End If
            Next
            If Not boolExists Then
                strGroupName = "Grupo" & i.ToString
            End If
        Next
        Return strGroupName
    End Function
    ''' <summary>
    ''' Buscar Grupos por nombre
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtGroupNameFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroupNameFilter.TextChanged
        Try
            Cursor = Cursors.WaitCursor
            ' SearchGroups restores the default cursor in its own Finally. This Catch resets it
            ' only if the call itself throws.
            SearchGroups()
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Crear un nuevo grupo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsGroupsNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsGroupsNew.Click
        Try
            Dim oGroup As New TSC_GROUPS
            ' The new group gets the first free name and an admin flag of "N". It is created,
            ' added, and selected, which loads it into the edit boxes, and is then saved.
            oGroup.GRP_NAME = GetAvailableGroupName()
            oGroup.GRP_ADMIN = "N"
            Me.TscGroupDao.Create(oGroup, ctx.UserName)
            Dim oItem As New MyListViewItem
            oItem.ValueItem = oGroup
            oItem.Text = oGroup.GRP_NAME
            oItem.SubItems.Add(oGroup.GRP_DESCRIPTION)
            LswGroups.Items.Add(oItem)
            oItem.Selected = True
            Context.SaveChanges()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
        End Try
    End Sub
    ''' <summary>
    ''' Borrar un grupo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TlsGroupsDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TlsGroupsDelete.Click
        Try
            Dim oGroup As TSC_GROUPS = GetGSelectedGroup()
            ' Every membership listed in LswGroupsUsers (the members that
            ' LswGroups_SelectedIndexChanged loaded for this group) is deleted before the group
            ' itself.
            For Each oItem As MyListViewItem In LswGroupsUsers.Items
                Dim oUser As VSC_GROUP_MEMBERS_V01 = DirectCast(oItem.ValueItem, VSC_GROUP_MEMBERS_V01)
                Dim oMember As New TSC_GROUP_MEMBERS
                oMember.GRM_ID = oUser.GRM_ID
                oMember.GRM_GROUP_ID = oUser.GRM_GROUP_ID
                oMember.GRM_MEMBER_ID = oUser.GRM_MEMBER_ID
                Me.TscGroupMembersDao.Delete(oMember, ctx.UserName)
            Next
            Me.TscGroupDao.Delete(oGroup, ctx.UserName)
            ' The group's row is removed from the list before SaveChanges runs.
            LswGroups.Items.Remove(GetGSelectedItemGroup)
            Context.SaveChanges()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
        End Try
    End Sub
    ''' <summary>
    ''' Proceso que captura el cambio de seleccion del grupo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LswGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LswGroups.SelectedIndexChanged
        Try
            Cursor = Cursors.WaitCursor
            If LswGroups.SelectedItems.Count > 0 Then
                Dim oMyItem As MyListViewItem = GetGSelectedItemGroup()
                Dim oGroup As TSC_GROUPS = CType(oMyItem.ValueItem, TSC_GROUPS)
                ' hGroupsMembers is keyed by member id and rebuilt for each selected group.
                If hGroupsMembers.Count > 0 Then
                    hGroupsMembers.Clear()
                End If
                ' Assigning these boxes fires their TextChanged handlers, which mark the fields as
                ' dirty. The Tags are reset further down so merely loading a group triggers no
                ' update on Leave.
                TxtGroupsName.Text = oGroup.GRP_NAME
                TxtGroupsDescription.Text = oGroup.GRP_DESCRIPTION
                LswGroupsUsers.Items.Clear()
                For Each oUser As VSC_GROUP_MEMBERS_V01 In TscGroupMembersDao.GetListByGroup(oGroup.GRP_ID)
                    Dim oItem As New MyListViewItem
                    oItem.ValueItem = oUser
                    oItem.Text = oUser.USR_NAME
                    oItem.SubItems.Add(oUser.USR_DESCRIPTION)
                    LswGroupsUsers.Items.Add(oItem)
                    ' Contains is checked first so that Add is never called twice with the same
                    ' member id.
                    If Not hGroupsMembers.Contains(oUser.GRM_MEMBER_ID) Then
                        hGroupsMembers.Add(oUser.GRM_MEMBER_ID, oUser)
                    End If
                Next
                TxtGroupsName.Tag = False
                TxtGroupsDescription.Tag = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ActionsTabGroups()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtGroupsName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroupsName.TextChanged
        ' Marks the group name as dirty for TxtGroupsName_LostFocus.
        TxtGroupsName.Tag = True
    End Sub

    Private Sub TxtGroupsName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroupsName.Leave
        Try
            Cursor = Cursors.WaitCursor
            Dim oMyItem As MyListViewItem = GetGSelectedItemGroup()
            If Not oMyItem Is Nothing Then
                Dim oGroup As TSC_GROUPS = GetGSelectedGroup()
                ' A blank name reverts to the stored name. Unlike user names, group names get no
                ' existence check here.
                If TxtGroupsName.Text.Trim = "" Then
                    TxtGroupsName.Text = oGroup.GRP_NAME.Trim
                End If
                ' The entity and the row always take the trimmed text, but the update and save run
                ' only after an edit.
                oGroup.GRP_NAME = TxtGroupsName.Text.Trim
                oMyItem.Text = oGroup.GRP_NAME
                oMyItem.SubItems(0).Text = oGroup.GRP_NAME
                LswGroups.Invalidate()
                If TxtGroupsName.Tag = True Then
                    UpdateCurrentGroup(oGroup)
                    Context.SaveChanges()
                    TxtGroupsName.Tag = False
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtGroupsDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroupsDescription.TextChanged
        ' Marks the group description as dirty for TxtGroupsDescription_LostFocus.
        TxtGroupsDescription.Tag = True
    End Sub

    Private Sub TxtGroupsDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGroupsDescription.Leave
        Dim oMyItem As MyListViewItem = GetGSelectedItemGroup()
        If Not oMyItem Is Nothing Then
            Dim oGroup As TSC_GROUPS = GetGSelectedGroup()
            ' The description is copied into the entity and the row's second column. It is written
            ' and saved only when Tag marks an edit, and the mark is then cleared.
            oGroup.GRP_DESCRIPTION = TxtGroupsDescription.Text
            oMyItem.SubItems(1).Text = oGroup.GRP_DESCRIPTION
            LswGroups.Invalidate()
            If TxtGroupsDescription.Tag = True Then
                UpdateCurrentGroup(oGroup)
                Context.SaveChanges()
                TxtGroupsDescription.Tag = False
            End If
        End If
    End Sub

#End Region

End Class
