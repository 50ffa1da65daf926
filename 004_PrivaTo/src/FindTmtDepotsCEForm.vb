Imports System.ComponentModel

''' <summary>
''' The depots, created and edited in place (the owner screen's depot button): code, name and state
''' are edited in the grid, a new row adds a depot in the user's plant, and Save writes the changes
''' through the service. ShowDialog is True when something was saved.
''' </summary>
Public Class FindTmtDepotsCEForm
    Inherits PickListForm

    Private ctx As FensaLia.SecurityContext
    Private Service As IServiceMaintenance = New ServiceMaintenance
    Private Saved As Boolean

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New("TmtDepotsNameFrm", "TmtDepotNameLbl", Function(n) New BindingList(Of TMT_DEPOTS)(New ServiceMaintenance().TmtDepotsFind(0, n)) With {.AllowNew = True}, False,
                   "DPT_CODE", "TmtDepotsCodeLbl", "DPT_NAME", "TmtDepotNameLbl", "DPT_STATE", "TmtDepotsStateLbl")
        ctx = _ctx
        BtnAccept.Text = Util.GetResxMessage("AppSaveBtn")
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGridView1.DataBindingComplete
        For Each c In {"DPT_CODE", "DPT_NAME", "DPT_STATE"}
            If DataGridView1.Columns.Contains(c) Then DataGridView1.Columns(c).ReadOnly = False
        Next
    End Sub

    ''' <summary>
    ''' Creates the new rows (id 0) and updates the others, then closes.
    ''' </summary>
    Protected Overrides Sub Accept()
        Try
            DataGridView1.EndEdit()
            For Each r As DataGridViewRow In DataGridView1.Rows
                Dim d = TryCast(r.DataBoundItem, TMT_DEPOTS)
                If d Is Nothing OrElse String.IsNullOrWhiteSpace(d.DPT_NAME) Then Continue For
                If d.DPT_ID = 0 Then
                    d.DPT_PLANT_ID = If(ctx.Plant Is Nothing, 0, ctx.Plant.PLT_ID)
                    If String.IsNullOrEmpty(d.DPT_STATE) Then d.DPT_STATE = "A"
                    Service.TmtDepotsCreate(d, ctx.UserName)
                Else
                    Service.TmtDepotsUpdate(d, ctx.UserName)
                End If
                Saved = True
            Next
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Shadows Function ShowDialog() As Boolean
        MyBase.ShowDialog()
        Return Saved
    End Function
End Class
