Imports FensaLia

''' <summary>
''' The rack positions chosen for a mass edit (EditTlyRackPositionsForm's detail button), listed
''' with their code, lane, column, height, depth, type and state.
''' </summary>
Public Class DetailEditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    Private ctx As SecurityContext
    Private WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
    Private WithEvents BtnClose As New Button With {.Dock = DockStyle.Bottom, .Height = 30}

    Public Sub New(ByRef _ctx As SecurityContext, ByVal Positions As DataTable)
        ctx = _ctx
        ClientSize = New Drawing.Size(640, 400)
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(DataGridView1)
        ' The grid is added before the button so the bottom-docked button claims its strip first
        ' and the grid fills only what is left.
        Controls.Add(BtnClose)
        Text = Util.GetResxMessage("TlyRackPositionsNameFrm")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        ' The grid is bound to the caller's table, and its columns are generated from that table's
        ' columns, so Load can match them by name.
        DataGridView1.DataSource = Positions
    End Sub

    Private Sub DetailEditTlyRackPositionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim shown = {"RCP_CODE", "LAN_DESCRIPTION", "RCP_COLUMN", "RCP_HEIGHT", "RCP_DEPTH", "RCP_TYPE", "RCP_STATE"}
        ' Columns not listed here, such as RCP_ID, are hidden. A listed name missing from the
        ' table is simply skipped.
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = shown.Contains(c.Name)
        Next
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
End Class
