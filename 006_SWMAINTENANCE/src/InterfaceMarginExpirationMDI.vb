''' <summary>
''' Runs a four-step wizard that hosts its step forms as MDI children and moves between them with
''' Back and Next buttons. Load builds all four forms once, and _index records which one is current.
''' BtnNext_Click validates or initializes the next form before advancing, while BtnBack_Click only
''' re-shows an earlier form. The second step is rebuilt on every pass from step one, using the
''' first form's parameters and Uid. The last Next press closes the wizard with DialogResult.OK.
''' </summary>
Public Class InterfaceMarginExpirationMDI
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Order matters: BtnNext_Click casts each position to a specific form type, so positions 0 to
    ''' 3 must hold form 1 to form 4.
    ''' </summary>
    Private _forms As New List(Of Form)()
    ''' <summary>
    ''' Zero-based current step, kept between 0 and 3 by the button handlers.
    ''' </summary>
    Private _index As Integer = 0
    Private Parameters As New Hashtable()
    ''' <summary>
    ''' Read when Next is pressed on steps 0 to 2, so they must hold their values by then.
    ''' </summary>
    Public Uid, CountRegister As String

    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        ' Runs after InitializeComponent because it writes into the controls that call creates.
        SetResources()
    End Sub
     
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Switches on the step being returned to. From step 0 the target is -1, which falls to
        ' Case Else and leaves everything unchanged. From step 2, for example, the target is 1,
        ' Back stays enabled, _index becomes 1 and the label reads 2 of 4.
        Select Case _index - 1
            Case 0
                BtnBack.Enabled = False
            Case 1
                BtnBack.Enabled = True
            Case 2
                BtnBack.Visible = True
            Case Else
                Exit Sub
        End Select
        _index -= 1
        _forms(_index).MdiParent = Me
        _forms(_index).Show()
        _forms(_index).BringToFront()
        LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Select Case _index
                Case 0
                    Dim InterfaceItemsIBForm1 As InterfaceMarginExpirationForm1 = CType(_forms(_index), InterfaceMarginExpirationForm1)
                    ' A failed validation keeps the wizard on step one without touching the
                    ' buttons.
                    If Not InterfaceItemsIBForm1.ValidateConstrains() Then Exit Sub
                    BtnBack.Enabled = True
                    BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")

                    ' The existing step-two form, whether placeholder or earlier build, is
                    ' disposed and replaced, so going back and forward again rebuilds it from the
                    ' current parameters.
                    _forms(_index + 1).Dispose()
                    _forms(_index + 1) = New InterfaceMarginExpirationForm2(ctx, Uid, InterfaceItemsIBForm1.GetParameters())
                    Dim form2 As InterfaceMarginExpirationForm2 = CType(_forms(_index + 1), InterfaceMarginExpirationForm2)
                    form2.MdiParent = Me
                    form2.StartWorker1()
                    form2.Show()
                    form2.BringToFront()
                    _index += 1
                Case 1
                    Dim InterfaceAlternatePartCodeForm2 As InterfaceMarginExpirationForm2 = CType(_forms(_index), InterfaceMarginExpirationForm2)
                    Dim form3 As InterfaceMarginExpirationForm3 = CType(_forms(_index + 1), InterfaceMarginExpirationForm3)
                    form3.MdiParent = Me
                    Try
                        ' If initialization throws, the error is shown and _index is not advanced,
                        ' so the user stays on step two.
                        form3.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form3.Show()
                    form3.BringToFront()
                    _index += 1
                Case 2
                    Dim InterfaceAlternatePartCodeForm3 As InterfaceMarginExpirationForm3 = CType(_forms(_index), InterfaceMarginExpirationForm3)
                    Dim form4 As InterfaceMarginExpirationForm4 = CType(_forms(_index + 1), InterfaceMarginExpirationForm4)
                    form4.MdiParent = Me
                    Try
                        form4.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form4.Show()
                    form4.BringToFront()
                    ' On the final step Back is hidden and Next becomes the close button.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index += 1
                Case 3
                    DialogResult = DialogResult.OK
                    Close()
                Case Else
                    Exit Sub
            End Select
            LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _forms.Add(New InterfaceMarginExpirationForm1())
        ' Placeholder with an empty Uid and no parameters; BtnNext_Click replaces it before it is
        ' shown.
        _forms.Add(New InterfaceMarginExpirationForm2(ctx, String.Empty, Nothing))
        _forms.Add(New InterfaceMarginExpirationForm3(ctx))
        _forms.Add(New InterfaceMarginExpirationForm4(ctx))
        Dim form As InterfaceMarginExpirationForm1 = CType(_forms(_index), InterfaceMarginExpirationForm1)
        ' Only the first step is initialized here; steps three and four are initialized when Next
        ' reaches them.
        form.Initialize(ctx, Parameters)
        form.MdiParent = Me
        form.Show()
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub

    'Algoritmo que escribe el nombre de cada control de acuerdo al nombre asignado en el proyecto de recursos
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtMarginExpInterfaceNameFrm")
        BtnBack.Text = Util.GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("TmtMarginExpInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtmarginExpInterfacePathMenuLbl")
    End Sub
End Class
