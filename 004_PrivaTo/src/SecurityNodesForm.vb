' A create-or-edit dialog that loads state-type lookup data on a background worker and shows
' captions read from a resource file. The constructor stores the context and mode and sets the
' fixed captions. The Load event starts the worker and sets the mode-specific title. When the
' worker finishes, LoadData runs in edit mode only and FlatLoad becomes True. Saving asks for a
' Yes/No confirmation, calls Save, shows a mode-specific message and closes the dialog with OK.
Imports System.ComponentModel

Public Class SecurityNodesForm

    Private ctx As FensaLia.SecurityContext
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Dim Action As Util.ActionForm
    Dim FlatLoad As Boolean
    ''' <summary>
    ''' Set to "I" when the form is in create mode and to Nothing in edit mode.
    ''' </summary>
    Dim StateCity As String = Nothing
    ''' <summary>
    ''' WithEvents is required for the Handles clauses on the DoWork and RunWorkerCompleted handlers
    ''' below.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    Private Property BtnCities

    ''' <summary>
    ''' Action decides the create or edit behaviour for the whole form, so it is stored before any
    ''' caption or title is set.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional _o As VMT_TRUCKERS_VO1 = Nothing)
        InitializeComponent()

        ctx = _ctx
        Me.Action = Action
        SetResources()
        Select Case Action
            Case Util.ActionForm.CREAR
                StateCity = "I"
            Case Util.ActionForm.EDITAR
                StateCity = Nothing

        End Select


    End Sub
    Public Sub StartWorker1()

        ' RunWorkerAsync throws InvalidOperationException on a busy worker, so a repeated call is
        ' ignored while a load is still running.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    'Carga de datos de tipos de estados
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' DoWork runs on a pool thread, so it only fills StateTypes and touches no controls.
            ' If the call fails, the error is swallowed and StateTypes keeps its previous value.
            StateTypes = ServiceMaintenance.TlyStateTypes
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' RunWorkerCompleted runs on the UI thread, so it can change the cursor and controls.
            ' Load has already returned by then, which means FlatLoad goes from False to True in
            ' that order.
            Cursor = Cursors.WaitCursor

            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            ' The Finally block still runs after a rethrow, so focus, FlatLoad and the cursor are
            ' always reset.
            Throw
        Finally
            cmbNodes.Focus()
            FlatLoad = True
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub LoadData()


    End Sub
    Private Sub SetResources()

        ' Using disposes the resource set once the captions are read.
        Using rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Name = rs.GetString("TmtTruckersPathMenuLbl")
            BtnSave.Text = rs.GetString("AppSaveBtn")
            BtnClose.Text = rs.GetString("AppCloseBtn")
            LblPathMenu.Text = rs.GetString("TmtTruckersPathMenuLbl")
        End Using
    End Sub
    Private Sub LoadValuesForms()
        Try
            Using rs = New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rs.GetString("TmtTruckersTitleCreateLbl")
                        LblTitle.Text = rs.GetString("TmtTruckersTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = rs.GetString("TmtTruckersTitleEditLbl")
                        LblTitle.Text = rs.GetString("TmtTruckersTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    'Boton Closed
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    Private Function ValidateForm() As Boolean

        Dim _validate = True
        Dim msg = ""

        Return _validate

    End Function

    Private Sub Save()

        Try
            Select Case Action
                Case Util.ActionForm.CREAR
                Case Util.ActionForm.EDITAR
            End Select
        Catch ex As Exception
            Throw
        End Try


    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then

            Using rs = New Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls and returns Object, which is converted to
                ' String here.
                Dim msg As String = IIf(Action = Util.ActionForm.CREAR, rs.GetString("TmtTruckersMsgBoxConfirm1Alert"), rs.GetString("TmtTruckersMsgBoxConfirm2Alert"))
                If MessageBox.Show(msg, rs.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Save()
                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(rs.GetString("TmtTruckersCreatedAlert"),
                                            rs.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.OK,
                                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(rs.GetString("TmtTruckersEditedAlert"),
                                            rs.GetString("TmtTruckersMsgBoxConfirmAlert"), MessageBoxButtons.OK,
                                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting DialogResult on a modal form tells the caller the save was
                    ' confirmed.
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End Using

        End If

    End Sub

    Private Sub CreateEditTmtTruckersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            StartWorker1()
            Me.LoadValuesForms()
            FlatLoad = False
        Catch ex As Exception
            ' Any error from starting the worker or setting titles is dropped, and the form still
            ' opens with its default captions.
            Return
        Finally
            ' The default cursor is restored while the worker may still be running, and the
            ' completion handler sets the wait cursor again.
            Cursor = Cursors.Default
        End Try

    End Sub
End Class
