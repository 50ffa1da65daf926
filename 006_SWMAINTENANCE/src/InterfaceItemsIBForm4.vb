' Runs an item import for the stored Uid on a background worker, then shows the read, inserted and
' rejected counts plus per-line error messages. New sets the context and service, and Initialize
' must follow: it stores the Uid and selected count and then starts the worker. DoWork runs the
' import and builds TextoLog. RunWorkerCompleted then reads TextoLog, InsertRows and ReadRows on
' the UI thread. The parent form must be an InterfaceItemsIBMDI, whose Next button stays disabled
' while the import runs.
Imports TorreVo
Imports TorreVo.CCLUtilidades
Imports FensaLia

Public Class InterfaceItemsIBForm4

    Private ctx As SecurityContext
    Private service As IService
    Private Uid As String
    ''' <summary>
    ''' Passed to the import call and shown afterwards; the rejected count is ReadRows minus
    ''' InsertRows.
    ''' </summary>
    Private InsertRows As Integer
    Private ReadRows As Integer
    Private TextoLog As String
    Private RegisterCount As Integer

    Public Sub Initialize(ByRef _ctx As SecurityContext, Uid As String, CountRegister As String)
        ctx = _ctx
        Me.Uid = Uid
        LblSelected.Text = CountRegister
        ' Convert.ToInt32 throws on non-numeric text before any import starts, and a Nothing
        ' string gives 0.
        RegisterCount = Convert.ToInt32(CountRegister)
        SetResources()
        ' Called last because the worker uses the Uid and ctx assigned above.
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

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        service = New Service()
        TxtEventLog.Text = String.Empty
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' A second call while an import is running is ignored, so only one import runs at a time.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            LoadingCircle1.NumberSpoke = 90
            LoadingCircle1.SpokeThickness = 3
            LoadingCircle1.InnerCircleRadius = 20
            LoadingCircle1.OuterCircleRadius = 25
            LoadingCircle1.RotationSpeed = 10
            LoadingCircle1.Visible = True
            LoadingCircle1.Active = True

            ' DirectCast throws if the parent is another form type.
            Dim iForm = DirectCast(ParentForm, InterfaceItemsIBMDI)
            iForm.BtnNext.Enabled = False
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Cleared so a repeated run does not keep the previous log.
            TextoLog = String.Empty
            service.InterfaceExecuteImportItemIB(Uid, ctx.UserName, InsertRows, ReadRows)

            'Consulto el log
            For Each logInterface As VMT_LOADER_LOG_VO1 In service.InterfaceGetLogImportItems(Uid, ctx.UserName)
                TextoLog = TextoLog & "Linea <" + logInterface.ILDRG_LINE.ToString() + ">: " + logInterface.ILDRG_ERROR_MESSAGE + vbNewLine
            Next

        Catch ex As Exception
            ' Rethrowing lets BackgroundWorker pass the exception to RunWorkerCompleted as
            ' e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' On failure the counts and log stay hidden and Next stays disabled.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error.Message)
                Return
            End If

            LblProccessedRegister.Visible = True
            LblRightRegister.Visible = True
            LblWrongRegister.Visible = True
            LblProcess.Visible = True
            LblRight.Visible = True
            LblWrong.Visible = True

            LblRight.Text = InsertRows.ToString()
            LblProcess.Text = ReadRows.ToString()
            ' For example, 10 read and 7 inserted shows 3 wrong.
            LblWrong.Text = (ReadRows - InsertRows).ToString()

            TxtEventLog.Text = TextoLog
            ' Moves the caret to the end so the last log line is in view.
            TxtEventLog.SelectionStart = TxtEventLog.TextLength
            TxtEventLog.ScrollToCaret()
            TxtEventLog.ReadOnly = True

            DirectCast(ParentForm, InterfaceItemsIBMDI).BtnNext.Enabled = True

            ' Warns when more rows were inserted than the count given to Initialize, such as 5
            ' selected but 6 inserted.
            If RegisterCount < InsertRows Then
                MessageBox.Show(Util.GetResxMessage("TmtProductsInterfaceInventoryStep4Error"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
