Imports System.ComponentModel
Imports System.Data.Entity
Imports TorreVo
Imports MRG.Controls.UI
Imports SW_MTCE_OBJECTS
Imports FensaLia

Public Class InterfaceRegulatoryForm4
    Private ctx As SecurityContext
    Dim service As IService
    Dim Uid As String
    Dim InsertRows, ReadRows As Integer

    Dim TextoLog As String
    Dim RegisterCount As Integer
    ''' <summary>
    ''' Call this only after the form is parented to an InterfaceRegulatoryMDI, because the worker
    ''' start casts ParentForm to that type to reach BtnNext. Calling it again while the import runs
    ''' does nothing.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, Uid As String, CountRegister As String)
        ctx = _ctx
        Me.Uid = Uid
        Me.LblSelected.Text = CountRegister
        ' The label gets the raw text before conversion. A non-numeric count throws here and the
        ' import never starts.
        RegisterCount = Convert.ToInt32(CountRegister)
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
        ctx = _ctx
        service = New Service
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        TxtEventLog.Text = String.Empty
    End Sub

#Region "BackgroundWorker"
#Region "Creation, maintenance and Destruction"
    ' Create a new instance of the BW
    Private WithEvents BackgroundWorker1 As BackgroundWorker = New BackgroundWorker()


#End Region

#Region "Interaction"
    Public Sub StartWorker1()

        ' Start the worker thread only if it's NOT already running
        If Me.BackgroundWorker1.IsBusy = True Then ' running!
            ' Notice that a "restart" is not allowed,
            ' so, in fact, you MUST wait for the cancellation to be finished
            ' after canceling the worker thread before you can
            ' restart it. Hence the term CancellationPending...

        Else  ' not running...

            ' ... then start it!

            ' First, initialize the LoadingCircle
            With Me.LoadingCircle1
                ' Specify the number of spoke circles. Default = 24.
                .NumberSpoke = 90

                ' Specify the thickness or width of the circular spoke.
                ' Default = 4.
                .SpokeThickness = 3

                ' Specify the inner radius of the spoke's circle.
                ' Default = 8.
                .InnerCircleRadius = 20

                ' Specify the outer radius of the spoke's circle.
                ' Default = 9.
                .OuterCircleRadius = 25

                ' Specify how fast the LoadingCircle will spin
                ' in milliseconds.
                .RotationSpeed = 10

                ' Then finally show and activate it.
                .Visible = True
                .Active = True
            End With

            ' Disable Next Button
            Dim parentform As InterfaceRegulatoryMDI = DirectCast(Me.ParentForm, InterfaceRegulatoryMDI)
            ' Next stays disabled until RunWorkerCompleted turns it back on, so the wizard cannot
            ' advance mid-import.
            parentform.BtnNext.Enabled = False
            ' Let's start the worker thread at last.
            Me.BackgroundWorker1.RunWorkerAsync()

        End If

    End Sub


#End Region


#Region "Worker Tasks"

    ''' <summary>
    ''' This runs off the UI thread. Results reach the screen only through the fields InsertRows,
    ''' ReadRows and TextoLog, which RunWorkerCompleted reads after this returns.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            TextoLog = String.Empty
            service.InterfaceRegulatoryImportItems(Uid, ctx.UserName, InsertRows, ReadRows)
            Dim sldr = service.InterfaceGetLogImportItems(Uid, ctx.UserName)
            For Each LOG In sldr
                ' Each log row adds one CRLF-terminated line, e.g. "Linea <12>: message".
                TextoLog = TextoLog + "Linea <" + LOG.ILDRG_LINE.ToString() + ">: " + LOG.ILDRG_ERROR_MESSAGE + vbCrLf
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region


#Region "Worker Completes"
#Region "Completed"
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            Me.LoadingCircle1.Visible = False
            Me.LoadingCircle1.Active = False
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                Return
            End If

            Me.LblProccessedRegister.Visible = True
            Me.LblRightRegister.Visible = True
            Me.LblWrongRegister.Visible = True
            Me.LblProcess.Visible = True
            Me.LblRight.Visible = True
            Me.LblWrong.Visible = True
            Me.LblRight.Text = InsertRows.ToString()
            Me.LblProcess.Text = ReadRows.ToString()
            ' Failures are derived, not counted. For example, 10 read and 7 imported shows 3. The
            ' value is negative when more rows were imported than read.
            Me.LblWrong.Text = (ReadRows - InsertRows).ToString()
            Me.TxtEventLog.Text = TextoLog
            ' Moving the caret to the end and scrolling shows the most recent log lines first.
            Me.TxtEventLog.SelectionStart = Me.TxtEventLog.TextLength
            Me.TxtEventLog.ScrollToCaret()
            Me.TxtEventLog.ReadOnly = True
            Dim parentform As InterfaceRegulatoryMDI = DirectCast(Me.ParentForm, InterfaceRegulatoryMDI)
            parentform.BtnNext.Enabled = True

            ' For example, 5 selected and 6 imported raises the warning. Equal counts do not.
            If RegisterCount < InsertRows Then
                MessageBox.Show(Util.GetResxMessage("TmtProductsInterfaceInventoryStep4Error"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region
#End Region
#End Region
End Class
