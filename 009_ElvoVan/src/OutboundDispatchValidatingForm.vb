''' <summary>
''' Certifies a dispatch as the truck is loaded: the dispatch (outbound task) is scanned, then each packing slip
''' loaded; a slip the dispatch carries is certified (TOB_OUTBOUNDTASK_PSLIPS.OTP_CONFIRMED), and once every slip
''' is certified the dispatch is completed. F4 starts over.
''' </summary>
Public Class OutboundDispatchValidatingForm
    Private ctx As FensaLia.SecurityContext
    Private service As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' 0 means no dispatch is loaded. The slip query and Certify both filter by this id.
    ''' </summary>
    Private TaskId As Long
    ' The states' names (TIN_PACKINGSLIP_ST), as the packing slip list shows them, and Certificada as Sí / No.
    Private States, YesNo As Dictionary(Of String, String)

    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.ctx = ctx
        SetResources()
        Initialize()
    End Sub

    Private Sub SetResources()
        Text = Util.GetResxMessage("OutboundDispatchValidatingFormTitleLbl")
        LblTitle.Text = Text
        LblTask.Text = Util.GetResxMessage("OutboundDispatchValidatingTaskLbl")
        LblPackingSlip.Text = Util.GetResxMessage("TinPackingSlipIdLbl")
        ' The resource key is built from the code: "Y" reads
        ' OutboundDispatchValidatingConfirmedYLbl, and "N" reads the N key.
        YesNo = {"Y", "N"}.ToDictionary(Function(c) c, Function(c) Util.GetResxMessage("OutboundDispatchValidatingConfirmed" & c & "Lbl"))
    End Sub

    ''' <summary>
    ''' The slip box stays read-only until a dispatch is loaded, so slips cannot be scanned first.
    ''' States keeps its last values.
    ''' </summary>
    Private Sub Initialize()
        TaskId = 0
        DataGridView1.DataSource = Nothing
        TxtTask.Text = ""
        TxtTask.ReadOnly = False
        TxtPackingSlip.Text = ""
        TxtPackingSlip.ReadOnly = True
        LblTotal.Text = ""
        ProgressBar1.Value = 0
        TxtTask.Focus()
    End Sub

    ''' <summary>The packing slips the dispatch carries, with their order and whether they are certified.</summary>
    Private Function PackingSlips() As DataTable
        Using c As New ContextOutbound
            ' Only slip links not marked deleted, and only slips of the user's owner and depot,
            ' are listed. The inner joins drop any link whose slip or order is not found.
            Return TorreVo.CCLUtilidades.ToDataTable((From p In c.TOB_OUTBOUNDTASK_PSLIPS
                    Join s In c.TIN_PACKING_SLIP On s.TPS_ID Equals p.OTP_PACKINGSLIP_ID
                    Join o In c.TOB_OUTBOUND_ORDERS On o.OBO_ID Equals s.TPS_ORDER_ID
                    Where p.OTP_OUTBOUNDTASK_ID = TaskId AndAlso p.OTP_DELETED = "N" AndAlso s.TPS_OWNER_ID = ctx.Owner.OWN_ID AndAlso s.TPS_DEPOT_ID = ctx.Depot.DPT_ID
                    Order By s.TPS_ID
                    Select New With {s.TPS_ID, o.OBO_ORDER, s.TPS_STATE, p.OTP_CONFIRMED}).ToList)
        End Using
    End Function

    Private Sub ShowPackingSlips()
        Dim Slips = PackingSlips()
        ' States is filled before the grid is bound, because CellFormatting reads it when the
        ' cells are drawn.
        States = service.TmtGetStatesPackingSlip().ToDictionary(Function(s) s.CODE, Function(s) s.DESCRIPTION)
        DataGridView1.DataSource = Slips
        DataGridView1.Columns("TPS_ID").HeaderText = Util.GetResxMessage("TinPackingSlipIdLbl")
        DataGridView1.Columns("OBO_ORDER").HeaderText = Util.GetResxMessage("AppOrderLbl")
        DataGridView1.Columns("TPS_STATE").HeaderText = Util.GetResxMessage("AppStateLbl")
        DataGridView1.Columns("OTP_CONFIRMED").HeaderText = Util.GetResxMessage("OutboundDispatchValidatingConfirmedLbl")
        ' For example, 3 of 8 confirmed shows "3 / 8", and the bar is 3 * 100 \ 8 = 37 after
        ' integer division. A dispatch with no slips gives 0 instead of dividing by zero.
        Dim Confirmed = Slips.Select("OTP_CONFIRMED = 'Y'").Length
        LblTotal.Text = Confirmed & " / " & Slips.Rows.Count
        ProgressBar1.Value = If(Slips.Rows.Count = 0, 0, Confirmed * 100 \ Slips.Rows.Count)
    End Sub

    Private Sub DataGridView1_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Appending "" turns Nothing or DBNull into a string, so the lookup does not fail. Codes
        ' with no entry are shown as stored.
        If DataGridView1.Columns(e.ColumnIndex).Name = "TPS_STATE" AndAlso States.ContainsKey(e.Value & "") Then e.Value = States(e.Value & "")
        If DataGridView1.Columns(e.ColumnIndex).Name = "OTP_CONFIRMED" AndAlso YesNo.ContainsKey(e.Value & "") Then e.Value = YesNo(e.Value & "")
    End Sub

    Private Sub LoadTask(Id As Long)
        TaskId = Id
        ShowPackingSlips()
        ' An id with no listed slips resets the form: the dispatch is unknown, belongs to another
        ' owner or depot, or carries no slips.
        If DataGridView1.Rows.Count = 0 Then
            Initialize()
            TorreVo.CCLUtilidades.ShowAlert(Util.GetResxMessage("OutboundDispatchValidatingTaskAlert"))
        Else
            ' The dispatch is locked in; the only ways to leave it are F4 or completing it.
            TxtTask.ReadOnly = True
            TxtPackingSlip.ReadOnly = False
            TxtPackingSlip.Focus()
        End If
    End Sub

    ''' <summary>Certifies a packing slip of the dispatch, raising its task's progress; when none is left, completes the dispatch.</summary>
    Private Sub Certify(PackingSlipId As Long)
        Using c As New ContextOutbound
            ' A slip not linked to this dispatch, or a link marked deleted, is refused with an
            ' alert.
            Dim Slip = c.TOB_OUTBOUNDTASK_PSLIPS.FirstOrDefault(Function(p) p.OTP_OUTBOUNDTASK_ID = TaskId AndAlso p.OTP_PACKINGSLIP_ID = PackingSlipId AndAlso p.OTP_DELETED = "N")
            If Slip Is Nothing Then
                TorreVo.CCLUtilidades.ShowAlert(String.Format(Util.GetResxMessage("OutboundDispatchValidatingPackingSlipAlert"), PackingSlipId))
                Return
            ElseIf Slip.OTP_CONFIRMED = "Y" Then
                TorreVo.CCLUtilidades.ShowAlert(String.Format(Util.GetResxMessage("OutboundDispatchValidatingConfirmedAlert"), PackingSlipId))
                Return
            End If
            Slip.OTP_CONFIRMED = "Y"
            Slip.OTP_MODIFIED_BY = ctx.UserName
            Slip.OTP_MODIFIED_ON = Util.GetCurrentDate(c)
            ' The slip's version is raised along with its modification stamp.
            Slip.OTP_VERSION += 1
            ' The task is found through VOB_OUTBOUND_TASKS_VO1, which maps the dispatch to its
            ' task id. When the view has no row, the key passed to Find is 0, and progress is only
            ' changed if a task comes back.
            Dim Task = c.TMT_TASKS.Find(c.VOB_OUTBOUND_TASKS_VO1.Where(Function(t) t.TOB_ID = TaskId).Select(Function(t) t.TSK_ID).FirstOrDefault())
            ' A null progress counts as 0, so the first certified slip sets it to 1.
            If Task IsNot Nothing Then Task.TSK_PROGRESS = If(Task.TSK_PROGRESS, 0) + 1
            ' The slip and the task progress are saved in one SaveChanges.
            c.SaveChanges()
        End Using
        ShowPackingSlips()
        ' Slips are read again from the database. Once none is left unconfirmed, the dispatch is
        ' completed and the form resets; if completion throws, the form stays on the dispatch.
        If PackingSlips().Select("OTP_CONFIRMED <> 'Y'").Length = 0 Then
            service.sp_outbound_complete(TaskId, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
            TorreVo.CCLUtilidades.ShowAlert(String.Format(Util.GetResxMessage("OutboundDispatchValidatingCompletedAlert"), TaskId))
            Initialize()
        End If
    End Sub

    Private Sub TxtTask_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTask.KeyPress
        ' Only Enter, and only while the dispatch box is editable. Handled keeps the Enter from
        ' being processed further.
        If e.KeyChar <> ChrW(13) OrElse TxtTask.ReadOnly Then Return
        e.Handled = True
        Try
            ' Non-numeric text resets the form rather than raising an error.
            If IsNumeric(TxtTask.Text.Trim) Then LoadTask(CLng(TxtTask.Text.Trim)) Else Initialize()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub TxtPackingSlip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPackingSlip.KeyPress
        ' Non-numeric text is ignored and kept as typed, because this return comes before the Try.
        If e.KeyChar <> ChrW(13) OrElse TxtPackingSlip.ReadOnly OrElse Not IsNumeric(TxtPackingSlip.Text.Trim) Then Return
        e.Handled = True
        Try
            Certify(CLng(TxtPackingSlip.Text.Trim))
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' The box is cleared after every attempt, even a refused or failed one, ready for the
            ' next scan.
            TxtPackingSlip.Text = ""
        End Try
    End Sub

    Private Sub OutboundDispatchValidatingForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F4 drops the loaded dispatch; certifications already saved stay saved.
        If e.KeyCode = Keys.F4 Then Initialize()
    End Sub
End Class
