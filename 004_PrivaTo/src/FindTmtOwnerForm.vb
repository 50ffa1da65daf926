Imports FensaLia
Imports System.Resources

''' <summary>
''' Owner search of the rack position forms: the owners served in the user's depot, by UID and
''' name. ShowDialog returns the chosen owner, or Nothing when the search is cancelled.
''' </summary>
Public Class FindTmtOwnerForm
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Holds the owner picked in Accept; ShowDialog returns it only when DialogResult is OK.
    ''' </summary>
    Private Selected As TMT_OWNERS

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtOwnersNameFrm")
            LblUid.Text = rm.GetString("TmtOwnersUidLbl")
            LblName.Text = rm.GetString("TmtOwnersNameLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnAccept.Text = rm.GetString("AppAcceptBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
        End Using
    End Sub

    Public Shadows Function ShowDialog() As TMT_OWNERS
        MyBase.ShowDialog()
        ' Cancel or closing the window leaves DialogResult other than OK, so Nothing is returned
        ' even if Selected was set earlier.
        Return If(DialogResult = DialogResult.OK, Selected, Nothing)
    End Function

    Private Sub FindTmtOwnerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Search()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub Search()
        Try
            ' The search is scoped to the depot in the security context, so ctx.Depot must be set;
            ' UID, name and the active state are all filtered by the service, and a failure lands
            ' in the Catch below.
            DataGridView1.DataSource = ServiceMaintenance.TmtOwnersFind(ctx.Depot.DPT_ID, TxtUid.Text.Trim, TxtName.Text.Trim, Util.StateMaintenance.A.ToString).ToArray
            For Each c As DataGridViewColumn In DataGridView1.Columns
                ' Only the UID and name columns stay visible; any other property of the bound
                ' owners is hidden.
                c.Visible = c.Name = "OWN_UID" OrElse c.Name = "OWN_NAME"
            Next
            If DataGridView1.Columns.Contains("OWN_UID") Then
                Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_UID", Util.GetResxMessage("TmtOwnersUidLbl"), 120, 0)
                Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_NAME", Util.GetResxMessage("TmtOwnersNameLbl"), 380, 1)
            End If
        Catch ex As Exception
            ' Errors are shown to the user, and the grid keeps its previous contents.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The button and a grid double-click share this handler; with no current row, for example an
    ''' empty result, nothing happens and the dialog stays open.
    ''' </summary>
    Private Sub Accept() Handles BtnAccept.Click, DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The bound owner object itself is returned, not a copy built from its fields.
        Selected = DataGridView1.CurrentRow.DataBoundItem
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
