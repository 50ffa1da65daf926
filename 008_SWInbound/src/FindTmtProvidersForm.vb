''' <summary>
''' Supplier search of the session's owner by NIT and name; ShowDialog returns the row chosen with
''' Select (or a double click), Nothing otherwise.
''' </summary>
Public Class FindTmtProvidersForm
    Inherits Form

    Private ctx As SecurityContext
    ''' <summary>
    ''' Each service call opens its own context, so the form holds no database state.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' The result that ShowDialog returns; it is Nothing until Select sets it.
    ''' </summary>
    Private o As VMT_PROVIDERS_VO1
    Friend WithEvents TxtUid As New TextBox With {.Location = New Point(90, 12), .Width = 150}
    Friend WithEvents TxtName As New TextBox With {.Location = New Point(330, 12), .Width = 200}
    Friend WithEvents BtnSearch As New Button With {.Location = New Point(545, 10), .Width = 90}
    ''' <summary>
    ''' With full-row selection and no multi-select, CurrentRow is the single row the user picked.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(12, 45), .Size = New Size(620, 300), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    ''' <summary>
    ''' Select stays disabled until a search fills the grid.
    ''' </summary>
    Friend WithEvents BtnSelect As New Button With {.Location = New Point(446, 355), .Width = 90, .Enabled = False, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Friend WithEvents BtnCancel As New Button With {.Location = New Point(542, 355), .Width = 90, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Private LblUid As New Label With {.Location = New Point(12, 15), .AutoSize = True}
    Private LblName As New Label With {.Location = New Point(255, 15), .AutoSize = True}

    ''' <summary>
    ''' The layout is built entirely in this constructor; the form has no designer file.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        ctx = _ctx
        ClientSize = New Size(645, 390)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {LblUid, TxtUid, LblName, TxtName, BtnSearch, DataGridView1, BtnSelect, BtnCancel})
        ' Enter in either text box runs the search through AcceptButton.
        AcceptButton = BtnSearch
        ' Captions come from the resource file, so changing language needs no code change.
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TmtProvidersFindFrmLbl")
            LblUid.Text = rs.GetString("TmtProvidersUidLbl")
            LblName.Text = rs.GetString("TmtProvidersNameLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            BtnSelect.Text = rs.GetString("AppSelectBtn")
            BtnCancel.Text = rs.GetString("AppCancelBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes, then returns the chosen provider.
    ''' </summary>
    Public Overloads Function ShowDialog() As VMT_PROVIDERS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    ''' <summary>
    ''' Also handles Load, so the first list is shown with both filter boxes empty.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click, Me.Load
        Try
            DataGridView1.DataSource = ServiceInbound.TmtProvidersGetList(ctx.Owner.OWN_ID, TxtUid.Text.Trim, TxtName.Text.Trim)
            ' Maps each visible column name to its resource key; every column not in this map is
            ' hidden.
            Dim Keys As New Dictionary(Of String, String) From {{"PRV_UID", "TmtProvidersUidLbl"}, {"PRV_NAME", "TmtProvidersNameLbl"}, {"PRV_CONTACT", "TmtProvidersContactLbl"}, {"PRV_PHONE1", "TmtProvidersPhoneLbl"}, {"CIT_NAME", "TmtProvidersCityLbl"}}
            For Each c As DataGridViewColumn In DataGridView1.Columns
                c.Visible = Keys.ContainsKey(c.Name)
                If c.Visible Then c.HeaderText = Util.GetResxMessage(Keys(c.Name))
            Next
            ' Select is enabled only while the grid has rows.
            BtnSelect.Enabled = DataGridView1.Rows.Count > 0
        Catch ex As Exception
            ' The innermost exception message is shown, which usually carries the database error.
            TorreVo.CCLUtilidades.ShowError(Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub

    ''' <summary>
    ''' A double click takes the same path as the Select button.
    ''' </summary>
    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click, DataGridView1.CellDoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Return
        ' DataBoundItem is the VMT_PROVIDERS_VO1 element of the bound list behind the current row.
        o = DataGridView1.CurrentRow.DataBoundItem
        ' Setting DialogResult on a modal form closes it, so no Close call is needed.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        o = Nothing
        DialogResult = DialogResult.Cancel
    End Sub
End Class
