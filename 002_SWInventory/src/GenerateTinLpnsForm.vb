' Lets a user generate a batch of LPNs of a chosen type for the owner and depot in the security
' context, and optionally print their labels. On load a background worker fetches the LPN type
' list and the pre-generated state, and its completion handler binds them to the combo and label
' and restores the cursor. Saving validates the input, asks for confirmation, then calls the
' inventory service. The key string it returns drives printing, where each label text goes through
' a temporary file sent raw to the user's printer.
Imports FensaLia
Imports System.ComponentModel
Public Class GenerateTinLpnsForm
    ''' <summary>
    ''' Supplies the owner, depot, plant and user name passed to every service call on this form.
    ''' </summary>
    Private ctx As SecurityContext
    Dim ServiceInventory As IServiceInventory = New ServiceInventory()
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread in DoWork and read only in the completion handler, which runs
    ''' after DoWork has finished.
    ''' </summary>
    Dim LpnTypes As List(Of TIN_LPN_TYPES_VL)
    Dim LpnState As TMT_LPNS_STATES

    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        ' Must follow InitializeComponent because it sets the text of controls created there.
        SetResources()
    End Sub

    Private Sub GenerateTinLpnsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub StartWorker1()
        ' If the worker is already busy, no new run starts and the cursor is reset by the running
        ' job's completion handler.
        Me.Cursor = Cursors.WaitCursor
        If (BackgroundWorker1.IsBusy = True) Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            'TIN_LPN_TYPES_VL
            LpnTypes = ServiceInventory.TinLpnTypesGetList()
            LpnState = ServiceInventory.TmtLpnsStatesGettByKey(TinLpnsStates.Pregenerado)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            ' The rethrown exception does not escape; the BackgroundWorker hands it to
            ' RunWorkerCompleted as e.Error.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                MsgBox(e.Error.Message)
            End If
            ' If DoWork failed, LpnTypes or LpnState may be Nothing and these lines throw. An
            ' empty list makes SelectedIndex = 0 throw. Either way the combo stays empty,
            ' ValidateForm then blocks saving, and Finally still restores the cursor.
            ' An MDI child (as the menu opens it) has no binding context of its own yet, so the list
            ' would stay empty and SelectedIndex = 0 would throw before the state is shown.
            CmbLpnTypes.BindingContext = Me.BindingContext
            ' Binds an array copy of the list rather than the list itself.
            CmbLpnTypes.DataSource = LpnTypes.ToArray()
            CmbLpnTypes.DisplayMember = "LPT_DESCRIPTION"
            CmbLpnTypes.ValueMember = "LPT_CODE"
            ' Preselects the first type so SelectedValue is already set before the user touches
            ' the combo.
            CmbLpnTypes.SelectedIndex = 0
            LblStateValue.Text = LpnState.LPS_DESCRIPTION
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            TxtQty.Focus()
        End Try
    End Sub

    Private Sub SetResources()
        ' Each caption is looked up by key in the language resource file loaded from
        ' My.Resources.langFile.
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TinLpnsGenerateFrmLbl")
            LblTitle.Text = rm.GetString("TinLpnsGenerateTitleGenerateLbl")
            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
            ChkPrint.Text = rm.GetString("AppPrintBtn")
            GrpHeader.Text = rm.GetString("TinLpnsGenerateHeaderGroupGrp")
            LblLpnType.Text = rm.GetString("TinLpnsGenerateLpnTypeLbl")
            LblQty.Text = rm.GetString("TinLpnsGenerateQtyLbl")
            LblLpnState.Text = rm.GetString("TinLpnsGenerateLpnStateLbl")
            LblPathMenu.Text = rm.GetString("TinLpnsGeneratePathMenuLbl")
        End Using
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gathers every failed check into one message box and returns False if any fails. Quantity is
    ''' only checked for being non-blank, so text such as "abc" passes here and fails later at CLng
    ''' in Save.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim rtnValue As Boolean = True
        Dim Msg As String = ""
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            If (CmbLpnTypes.SelectedValue Is Nothing) Then
                Msg = Msg & rm.GetString(("TinLpnsGenerateLpnTypeAlert")) & vbLf
                rtnValue = False
            End If
            If (TxtQty.Text.Trim = String.Empty) Then
                Msg = Msg & rm.GetString(("TinLpnsGenerateQtyAlert")) & vbLf
                rtnValue = False
            End If
            If (rtnValue = False) Then
                MessageBox.Show(Msg, rm.GetString(("TinLpnsGenerateMsgBoxNotValidAlert")),
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return rtnValue
    End Function

    Private Function Save() As String
        Dim ReturnValue As String
        Try
            ' IServiceInventory.TinLpnsGenerate 
            ReturnValue = ServiceInventory.TinLpnsGenerate(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CStr(CmbLpnTypes.SelectedValue), CLng(TxtQty.Text), ctx.UserName)
            Return ReturnValue
        Catch ex As Exception
            ' Rethrows with the message from GetInnerExceptionMessage, which BtnSave_Click then
            ' shows.
            Throw New Exception(GetInnerExceptionMessage(ex))
        End Try
    End Function

    Private Sub Print(ByVal Keys As String)
        Dim printer As TMT_PRINTERS
        Try
            printer = ServiceInventory.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
            ' Without a printer the user is warned and nothing is printed. The LPNs are already
            ' saved, and the caller still shows the success message.
            If printer Is Nothing Then
                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            For Each Keyrow As String In ServiceInventory.GetPlatformLabels(ctx.Owner.OWN_ID, Keys)
                ' Now.Ticks in the name gives each label its own temporary file in the working
                ' directory.
                Dim fileName As String = IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, "tmpdplfile" & Now.Ticks & ".dat")
                Debug.WriteLine(fileName)
                Using sw As IO.StreamWriter = IO.File.CreateText(fileName)
                    sw.Write(Keyrow)
                    sw.Close()
                End Using
                Try
                    SWInventory.RawPrinterHelper.SendFileToPrinter(printer.PRT_NAME, fileName)
                Finally
                    ' Runs in Finally so the temporary file is removed even when sending to the
                    ' printer throws.
                    IO.File.Delete(fileName)
                End Try
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If (ValidateForm() = True) Then
                Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                    If (MessageBox.Show(String.Format(rm.GetString(("TinLpnsGenerateMsgBoxConfirmCreateAlert")), TxtQty.Text), rm.GetString(("AppMsgBoxConfirmAlert")),
                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then
                        ' Save runs before Print. If printing throws, the catch below shows the
                        ' error and the form stays open, though the LPNs were already generated.
                        Dim KeyDplLabels As String = Save()
                        If (ChkPrint.Checked = True) Then
                            Print(KeyDplLabels)
                        End If
                        MessageBox.Show(rm.GetString(("TinLpnsGenerateMsgBoxCreatedAlert")), rm.GetString(("AppMsgBoxConfirmAlert")),
                     MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' Setting DialogResult to OK tells a caller that opened the form as a
                        ' dialog that a batch was generated.
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
