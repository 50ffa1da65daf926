' Runs the item location import for batch Uid on a BackgroundWorker and then reports its results.
' Initialize stores the context and batch, sets the label texts and starts the worker. The worker
' calls the import procedure and gathers the rejected lines into TextoLog. The completion handler,
' back on the UI thread, shows the read, inserted and rejected counts and the log. The hosting MDI
' form's Next button stays disabled while the worker runs.
Imports MRG.Controls.UI
Imports SW_MTCE_OBJECTS

''' <summary>
''' Final step of the item location import wizard: runs the import for one batch in the background,
''' then shows the counts and the log of rejected lines.
''' </summary>
Public Class InterfaceItemsLocationForm4
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private Uid As String
    ''' <summary>
    ''' The import call fills InsertRows and ReadRows on the worker thread, and only the completion
    ''' handler reads them afterwards.
    ''' </summary>
    Private InsertRows As Integer
    Private ReadRows As Integer
    Private TextoLog As String

    ''' <summary>
    ''' Starts the import at once, so it must be called after the form is hosted in
    ''' InterfaceItemsLocationMDI.
    ''' </summary>
    Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String, CountRegister As String)
            ctx = _ctx
            Me.Uid = Uid
            LblSelected.Text = CountRegister
            SetResources()
            StartWorker1()
    End Sub

    Private Sub SetResources()
        Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        GpvEventLog.Text = Util.GetResxMessage("TmtItemsInterface4EventLogGpb")
        LblProccessedRegister.Text = Util.GetResxMessage("TmtItemsInterface4ProccessedRegisterLbl")
        LblRightRegister.Text = Util.GetResxMessage("TmtItemsInterface4RightRegisterLbl")
        LblSelectedRegister.Text = Util.GetResxMessage("TmtItemsInterface4SelectedRegisterLbl")
        LblWrongRegister.Text = Util.GetResxMessage("TmtItemsInterface4WrongRegisterLbl")
    End Sub

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        service = New Service()
        TxtEventLog.Text = String.Empty
    End Sub


#Region "Work Background"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartWorker1()
        ' A second start while an import is still running is ignored, so one form never runs two
        ' imports at once.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        With LoadingCircle1
            .NumberSpoke = 90
            .SpokeThickness = 3
            .InnerCircleRadius = 20
            .OuterCircleRadius = 25
            .RotationSpeed = 10
            .Visible = True
            .Active = True
        End With
        ' The cast fails unless the form is already hosted in InterfaceItemsLocationMDI, which is
        ' why Initialize must come after hosting.
        Dim Frm = CType(ParentForm, InterfaceItemsLocationMDI)
        Frm.BtnNext.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Cleared first so a new run does not append to an earlier log.
            TextoLog = String.Empty
            ' CDec throws if Uid is not numeric; that exception, like any here, is rethrown and
            ' arrives as e.Error in the completion handler.
            service.sp_itemlocations_import_wizard(CDec(Uid), ctx.UserName, InsertRows, ReadRows)

            Dim c As VMT_LOADER_LOG_VO1
            For Each c In service.InterfaceGetLogImportItems(CDec(Uid), ctx.UserName)
                ' Each rejected line becomes one log line of the form "Linea <n>: message".
                TextoLog = TextoLog & "Linea <" & c.ILDRG_LINE.ToString & ">: " & c.ILDRG_ERROR_MESSAGE & vbCrLf
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' On failure the counts stay hidden and Next stays disabled.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Exit Sub
            End If

            LblProccessedRegister.Visible = True
            LblRightRegister.Visible = True
            LblWrongRegister.Visible = True
            LblProcess.Visible = True
            LblRight.Visible = True
            LblWrong.Visible = True
            LblRight.Text = InsertRows.ToString()
            LblProcess.Text = ReadRows.ToString()
            ' The rejected count is derived, not read: for example, 120 read and 115 inserted
            ' shows 5 wrong.
            LblWrong.Text = (ReadRows - InsertRows).ToString()
            TxtEventLog.Text = TextoLog
            ' Moving the caret to the end scrolls the box to the last logged line.
            TxtEventLog.SelectionStart = TxtEventLog.TextLength
            TxtEventLog.ScrollToCaret()
            TxtEventLog.ReadOnly = True
            Dim Frm = CType(ParentForm, InterfaceItemsLocationMDI)
            Frm.BtnNext.Enabled = True
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
