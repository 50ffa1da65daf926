' Runs an invoice import for one Uid on a background worker, then shows the read, inserted and
' rejected row counts and a per-line error log. Initialize stores the context and Uid, sets the
' translated captions and starts the worker. DoWork calls the service and builds the log text,
' leaving the counts and text in fields. RunWorkerCompleted reads those fields on the UI thread
' and re-enables the parent's Next button.
Imports MRG.Controls.UI
Imports System.ComponentModel

Public Class InterfaceInvoiceForm4
    Inherits System.Windows.Forms.Form

    Dim ctx As FensaLia.SecurityContext
    Dim service As IService 'Servicio.Service
    Dim Uid As String
    Dim InsertRows, ReadRows As Integer
    ''' <summary>
    ''' Built on the worker thread and read only after the worker completes, so no control is
    ''' touched off the UI thread.
    ''' </summary>
    Dim TextoLog As String
    Dim RegisterCount As Integer 'Cantidad de registros seleccionados

    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String, CountRegister As String)
        Me.ctx = _ctx
        Me.Uid = Uid
        'Cantidad de registros seleccionados
        LblSelected.Text = CountRegister
        ' A non-numeric count throws here, after the label has already been set and before the
        ' worker starts.
        RegisterCount = Convert.ToInt32(CountRegister)
        'Multilenguaje
        SetResources()
        ' Needs the form already hosted in an InterfaceInvoiceMDI, because StartWorker1 casts
        ' ParentForm.
        StartWorker1()
    End Sub

    ''' <summary>
    ''' Carga las literales traducibles del formulario
    ''' </summary>
    Private Sub SetResources()
        Me.Text = GetResxMessage("TmtItemsInterfaceNameFrm")
        GpvEventLog.Text = GetResxMessage("TmtItemsInterface4EventLogGpb")
        LblProccessedRegister.Text = GetResxMessage("TmtItemsInterface4ProccessedRegisterLbl")
        LblRightRegister.Text = GetResxMessage("TmtItemsInterface4RightRegisterLbl")
        LblSelectedRegister.Text = GetResxMessage("TmtItemsInterface4SelectedRegisterLbl")
        LblWrongRegister.Text = GetResxMessage("TmtItemsInterface4WrongRegisterLbl")

    End Sub


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx
        service = New Service()

        'Limpiar el Log de eventos
        TxtEventLog.Text = String.Empty
    End Sub
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Sub StartWorker1()
        ' A call while the worker is busy does nothing, so an import is never started twice at
        ' once.
        If BackgroundWorker1.IsBusy Then

        Else
            'LoadingCircle element
            LoadingCircle1.NumberSpoke = 90
            LoadingCircle1.SpokeThickness = 3
            LoadingCircle1.InnerCircleRadius = 20
            LoadingCircle1.OuterCircleRadius = 25
            LoadingCircle1.RotationSpeed = 10

            ''Set variables
            LoadingCircle1.Visible = True
            LoadingCircle1.Active = True

            Dim frm As InterfaceInvoiceMDI = Me.ParentForm
            ' Next stays disabled until the completion handler runs without error.
            frm.BtnNext.Enabled = False

            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            TextoLog = String.Empty
            service.InterfaceExecuteImportInvoice(Uid, ctx.UserName, InsertRows, ReadRows)

            For Each reg As VMT_LOADER_LOG_VO1 In service.InterfaceGetLogImportItems(Uid, ctx.UserName)
                TextoLog = TextoLog + "Linea <" + reg.ILDRG_LINE.ToString + ">: " + reg.ILDRG_ERROR_MESSAGE + vbCrLf
            Next

        Catch ex As Exception
            ' The rethrown exception arrives as e.Error in RunWorkerCompleted, not at the caller.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False

            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error.Message)
                ' On failure the counts stay hidden and Next stays disabled.
                Return
            End If

            LblProccessedRegister.Visible = True
            LblRightRegister.Visible = True
            LblWrongRegister.Visible = True

            LblProcess.Visible = True
            LblRight.Visible = True
            LblWrong.Visible = True

            LblRight.Text = InsertRows.ToString
            LblProcess.Text = ReadRows.ToString
            ' Rejected rows are read minus inserted; for example, 10 read and 7 inserted show 3.
            LblWrong.Text = (ReadRows - InsertRows).ToString

            TxtEventLog.Text = TextoLog

            ' Moving the caret to the end scrolls the box to the last log line.
            TxtEventLog.SelectionStart = TxtEventLog.TextLength
            TxtEventLog.ScrollToCaret()

            TxtEventLog.ReadOnly = True

            Dim frm As InterfaceInvoiceMDI = Me.ParentForm
            frm.BtnNext.Enabled = True

            ' Warns only when more rows were inserted than were selected; for example, 5 selected
            ' and 6 inserted.
            If RegisterCount < InsertRows Then
                MessageBox.Show(GetResxMessage("TmtProductsInterfaceInventoryStep4Error"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
