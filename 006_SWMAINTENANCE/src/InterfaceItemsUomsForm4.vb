' Runs the final import of item units of measure on a background thread, then shows the counts and
' the per-line error log. Initialize stores the context and upload id, fills the captions and
' starts the worker. The worker calls the service with the InsertRows and ReadRows fields and
' builds TextoLog from the logged errors. The completed handler hides the spinner and shows either
' the error or the results. The parent form's Next button is disabled while the worker runs and is
' enabled again only after a successful run.
Imports System.ComponentModel
Imports System.Threading

Public Class InterfaceItemsUomsForm4
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService


    Dim Uid As String
    Dim InsertRows As Integer
    Dim ReadRows As Integer
    Dim TextoLog As String

    ''' <summary>
    ''' Must be called once the form is hosted in an InterfaceItemsUomMDI, because StartWorker1
    ''' reaches the Next button through ParentForm.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String, CountRegister As String)
        ctx = _ctx
        Me.Uid = Uid
        ' The selected count is shown exactly as the caller passes it, with no parsing.
        LblSelected.Text = CountRegister
        SetResources()
        StartWorker1()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        GpvEventLog.Text = Util.GetResxMessage("TmtItemsInterface4EventLogGpb")
        LblProccessedRegister.Text = Util.GetResxMessage("TmtItemsInterface4ProccessedRegisterLbl")
        LblRightRegister.Text = Util.GetResxMessage("TmtItemsInterface4RightRegisterLbl")
        LblSelectedRegister.Text = Util.GetResxMessage("TmtItemsInterface4SelectedRegisterLbl")
        LblWrongRegister.Text = Util.GetResxMessage("TmtItemsInterface4WrongRegisterLbl")
    End Sub

    Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        service = New Service()
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' A second call while the worker is running does nothing, so RunWorkerAsync is never
        ' called on a busy worker, which would throw.
        If BackgroundWorker1.IsBusy Then
        Else
            LoadingCircle1.NumberSpoke = 90
            LoadingCircle1.SpokeThickness = 3
            LoadingCircle1.InnerCircleRadius = 20
            LoadingCircle1.OuterCircleRadius = 25
            LoadingCircle1.RotationSpeed = 10
            LoadingCircle1.Visible = True
            LoadingCircle1.Active = True
            ' The conversion fails if the parent form is not an InterfaceItemsUomMDI.
            Dim InterfaceItemUom As InterfaceItemsUomMDI = ParentForm
            InterfaceItemUom.BtnNext.Enabled = False

            BackgroundWorker1.RunWorkerAsync()
            ' This event will be raised on the worker thread when the worker starts
        End If
    End Sub

    ''' <summary>
    ''' This runs on the worker thread, so it touches no controls. Results pass through InsertRows,
    ''' ReadRows and TextoLog, which RunWorkerCompleted displays. An exception reaches the completed
    ''' handler as e.Error, which then shows it instead of the counts.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Clearing the log first keeps a rerun from appending to earlier text.
            TextoLog = String.Empty
            service.InterfaceExecuteImporItemUoms(Uid, ctx.UserName, InsertRows, ReadRows)



            For Each VMT_LOADER_LOG_VO1 As VMT_LOADER_LOG_VO1 In service.InterfaceGetLogImportItems(Uid, ctx.UserName)
                TextoLog = TextoLog & "Linea <" & VMT_LOADER_LOG_VO1.ILDRG_LINE.ToString & ">: " & VMT_LOADER_LOG_VO1.ILDRG_ERROR_MESSAGE & vbNewLine
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted( _
    ByVal sender As Object, ByVal e As _
    System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted
        Try

            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' On error the method returns early, so the count labels stay hidden and Next stays
            ' disabled.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message, "Alert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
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
            ' Rows that were read but not inserted count as wrong; for example, 10 read and 7
            ' inserted shows 3.
            LblWrong.Text = (ReadRows - InsertRows).ToString()
            TxtEventLog.Text = TextoLog
            ' Moving the caret to the end scrolls the box to the last logged error.
            TxtEventLog.SelectionStart = TxtEventLog.TextLength
            TxtEventLog.ScrollToCaret()

            TxtEventLog.ReadOnly = True
            Dim InterfaceItemUom As InterfaceItemsUomMDI = ParentForm
            InterfaceItemUom.BtnNext.Enabled = True
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
