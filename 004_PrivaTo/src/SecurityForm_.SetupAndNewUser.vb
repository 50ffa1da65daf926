' Lets an operator create users: the constructor keeps the given security context, sets localized
' captions and opens a ContextMaintenance data context that later DAO calls share. Loading the
' form sets up both list views. The new-user toolbar button picks the first free generated name,
' sets an initial password, saves through the shared context and then adds and selects the user in
' the list.
Imports System.Resources
Partial Public Class SecurityForm_
    Inherits System.Windows.Forms.Form

    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ctx = _ctx
        SetResources()
        ' Created after the captions and before the form can be used, because every DAO call in
        ' this form goes through it.
        Context = New ContextMaintenance
    End Sub

    Private Sub SetResources()

        ' The Using block disposes the resource set once every caption has been read.
        Using FormResources As New ResXResourceSet(My.Resources.langFile)

            'Title
            Me.Text = FormResources.GetString("TscUsersAndGroupsPathMenuLbl")

            'Down buttons text
            Me.BtnSave.Text = FormResources.GetString("AppSaveBtn")
            Me.BtnClose.Text = FormResources.GetString("AppCloseBtn")

            'Tab Users
            Me.LblUsers.Text = FormResources.GetString("TscUsersTitleLbl")
            Me.TlsUsers.Text = FormResources.GetString("TscUsersTitleLbl")
            Me.TlsUserNew.Text = FormResources.GetString("AppNewTls")
            Me.TlsUserDelete.Text = FormResources.GetString("AppDeleteTls")
            Me.LblUserAction.Text = FormResources.GetString("TscUsersActionCreateLbl")
            Me.BtnUserSave.Text = FormResources.GetString("AppSaveBtn")
            Me.BtnUserCancel.Text = FormResources.GetString("AppCancelBtn")

            'Path
            Me.LblName.Text = FormResources.GetString("TscUsersNameLbl")
            Me.LblPassword.Text = FormResources.GetString("TscUsersPasswordLbl")
            Me.LblDescription.Text = FormResources.GetString("TscUsersDescriptionLbl")



            Me.LblPathMenu.Text = FormResources.GetString("TscUsersAndGroupsPathMenuLbl")
        End Using
    End Sub
    Private Sub SecurityForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeTabUsers()
    End Sub

    Private Sub InitializeTabUsers()
        Me.UListViewUsers.FullRowSelect = True
        ' Keeping the selection visible means the row selected after creation stays highlighted
        ' even when the list loses focus.
        Me.UListViewUsers.HideSelection = False
        Me.UListViewUsers.MultiSelect = False
        Me.UListViewUsers.View = View.Details

        Me.UListViewGroups.FullRowSelect = True
        Me.UListViewGroups.HideSelection = False
        Me.UListViewGroups.MultiSelect = False
        Me.UListViewGroups.View = View.Details
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub TlsUserNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsUserNew.Click
        Try
            Dim NewUser As New TSC_USERS With {.USR_NAME = GetAvailableUserName()}
            NewUser.USR_PASSWORD = SecurityForm.GenerateInitialPassword()
            ' The current name from ctx is passed along with the new record.
            Call New TscUserDao(Context).Create(NewUser, ctx.UserName)
            ' Changes are saved before the row is added. If Create or SaveChanges throws, the
            ' error box shows the inner message and the list is left unchanged.
            Context.SaveChanges()
            Dim Item As New MyListViewItem With {.ValueItem = NewUser, .Text = NewUser.USR_NAME}
            Item.SubItems.Add(NewUser.USR_DESCRIPTION)
            UListViewUsers.Items.Add(Item)
            Item.Selected = True
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Function GetAvailableUserName() As String

        Dim UserAvailable As String = ""
        Dim Exist As Boolean

        ' Names are tried in order, so if Usuario1 and Usuario2 exist, the result is Usuario3. If
        ' all 9999 are taken, the empty string is returned.
        For i As Integer = 1 To 9999
            ' The check runs at the top of the next pass, so the loop stops one iteration after a
            ' free name is found.
            If UserAvailable <> "" Then Exit For

            Exist = New TscUserDao(Context).ExistsUser("Usuario" & i.ToString)

            If Not Exist Then UserAvailable = "Usuario" & i.ToString

        Next

        Return UserAvailable
    End Function

End Class
