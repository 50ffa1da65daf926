' Runs a product-code import for one upload identifier on a background worker, then shows the
' read, inserted and rejected row counts and the per-line error log. Initialize stores the context
' and identifier, applies localized texts and starts the worker. The worker fills the count fields
' and the log text, which the completion handler then shows on the UI thread. The form must be
' hosted in an InterfaceItemsCodeMDI, whose Next button is disabled while the import runs.
Imports System.ComponentModel
Imports FensaLia

Public Class InterfaceItemsCodeForm4
    Private ctx As SecurityContext
    Private service As IService
    Private Uid As String
    Private InsertRows As Integer
    Private ReadRows As Integer
    Private TextoLog As String

    ''' <summary>
    ''' Must be called after the form has its parent, because StartWorker1 reads ParentForm.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, Uid As String, CountRegister As String)
        Me.ctx = _ctx
        Me.Uid = Uid
        Me.LblSelected.Text = CountRegister
        SetResources()
        StartWorker1()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        Me.GpvEventLog.Text = Util.GetResxMessage("TmtItemsInterface4EventLogGpb")
        Me.LblProccessedRegister.Text = Util.GetResxMessage("TmtItemsInterface4ProccessedRegisterLbl")
        Me.LblRightRegister.Text = Util.GetResxMessage("TmtItemsInterface4RightRegisterLbl")
        Me.LblSelectedRegister.Text = Util.GetResxMessage("TmtItemsInterface4SelectedRegisterLbl")
        Me.LblWrongRegister.Text = Util.GetResxMessage("TmtItemsInterface4WrongRegisterLbl")
    End Sub

    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.ctx = _ctx
        service = New Service()

    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker


    Public Sub StartWorker1()
        ' RunWorkerAsync on a busy worker throws, so a repeated start is ignored.
        If BackgroundWorker1.IsBusy Then Return

        LoadingCircle1.NumberSpoke = 90
        LoadingCircle1.SpokeThickness = 3
        LoadingCircle1.InnerCircleRadius = 20
        LoadingCircle1.OuterCircleRadius = 25
        LoadingCircle1.RotationSpeed = 10

        LoadingCircle1.Visible = True
        LoadingCircle1.Active = True


        ' Casts the parent to reach its Next button, which stays disabled until a successful
        ' completion.
        Dim formulario As InterfaceItemsCodeMDI = Me.ParentForm

        formulario.BtnNext.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            ' Clears the log so a new run does not append to an earlier one.
            TextoLog = String.Empty
            service.InterfaceExecuteImporItemEans(Uid, ctx.UserName, InsertRows, ReadRows)

            For Each rowLog As VMT_LOADER_LOG_VO1 In service.InterfaceGetLogImportItems(Uid, ctx.UserName)

                ' Each log row becomes one text line holding its line number and error message.
                TextoLog &= String.Format("Linea <{0}>: {1}", rowLog.ILDRG_LINE.ToString(), rowLog.ILDRG_ERROR_MESSAGE) & vbNewLine

            Next

        Catch ex As Exception
            ' Rethrowing lets the worker pass the exception to RunWorkerCompleted as e.Error.
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' On error the result labels stay hidden and Next stays disabled.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, "Alert", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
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
            ' Rejected rows are read minus inserted, so 10 read and 7 inserted shows 3.
            LblWrong.Text = (ReadRows - InsertRows).ToString
            Me.TxtEventLog.Text = TextoLog
            ' Moves the caret to the end and scrolls so the last log line is visible.
            Me.TxtEventLog.SelectionStart = TxtEventLog.TextLength
            Me.TxtEventLog.ScrollToCaret()
            Me.TxtEventLog.ReadOnly = True
            Dim formulario As InterfaceItemsCodeMDI = Me.ParentForm
            formulario.BtnNext.Enabled = True
        Catch ex As Exception
            Throw
        End Try

    End Sub


End Class
