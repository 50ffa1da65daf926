''' <summary>
''' A four-step MDI wizard that shows one child form per step and moves forward each time Next is
''' clicked. Load creates all four children in a fixed order, then initializes and shows the first.
''' Each Next click checks or prepares the following child with the shared security context and Uid,
''' shows it, and increments _index. The second child is rebuilt from the first child's parameters
''' every time the user leaves step one. The last click closes the wizard with DialogResult.OK.
''' </summary>
Public Class InterfaceItemsUomMDI
    Private ctx As FensaLia.SecurityContext
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' Zero-based position in _forms of the child currently shown; it picks the Select Case branch
    ''' in BtnNext_Click.
    ''' </summary>
    Private _index As Integer = 0

    Private Parameters As New Hashtable
    ''' <summary>
    ''' Uid and CountRegister are read only when Next builds the later steps, so the steps receive
    ''' whatever the caller has assigned by then.
    ''' </summary>
    Public Uid As String
    Public CountRegister As String

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        ' Runs after InitializeComponent, because the labels and buttons must already exist before
        ' their text is set.
        SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Select Case _index
                Case 0
                    Dim Form1 As InterfaceItemsUomsForm1 = CType(_forms(_index), InterfaceItemsUomsForm1)

                    ' If validation fails, _index stays 0 and the wizard remains on the first
                    ' step.
                    If Form1.ValidateConstrains() = False Then
                        Exit Sub
                    End If

                    BtnBack.Enabled = True

                    BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")

                    ' Disposes the child created at Load or on an earlier pass and puts a new one
                    ' in its place, so step two always reflects the current first-step input.
                    _forms(_index + 1).Dispose()
                    _forms(_index + 1) = New InterfaceItemsUomsForm2(ctx, Uid, Form1.GetParameters)

                    Dim Form2 As InterfaceItemsUomsForm2 = CType(_forms(_index + 1), InterfaceItemsUomsForm2)

                    Form2.MdiParent = Me

                    Form2.StartWorker1()

                    Form2.Show()
                    Form2.BringToFront()

                    _index = _index + 1

                Case 1
                    Dim Form2 As InterfaceItemsUomsForm2 = CType(_forms(_index), InterfaceItemsUomsForm2)

                    Dim Form3 As InterfaceItemsUomsForm3 = CType(_forms(_index + 1), InterfaceItemsUomsForm3)
                    Form3.MdiParent = Me
                    ' If Initialize throws, the message is shown and the handler exits before
                    ' _index increments, so the user stays on this step and can click Next again.
                    Try
                        Form3.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    Form3.Show()
                    Form3.BringToFront()
                    _index = _index + 1

                Case 2
                    Dim Form3 As InterfaceItemsUomsForm3 = CType(_forms(_index), InterfaceItemsUomsForm3)

                    Dim Form4 As InterfaceItemsUomsForm4 = CType(_forms(_index + 1), InterfaceItemsUomsForm4)
                    Form4.MdiParent = Me
                    Try
                        Form4.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    Form4.Show()
                    Form4.BringToFront()

                    ' On the final step Back is hidden and Next becomes the close button, which is
                    ' handled by Case 3.
                    BtnBack.Visible = False

                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")

                    _index = _index + 1
                Case 3

                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Case Else
                    Exit Sub
            End Select

            ' Example: after moving from step 0, _index is 1, so the label shows "2", then the
            ' resource text, then 4.
            LblStep.Text = (_index + 1).ToString & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The order of these Adds sets the step order, and the CType casts in BtnNext_Click depend
        ' on it.
        _forms.Add(New InterfaceItemsUomsForm1)

        _forms.Add(New InterfaceItemsUomsForm2(ctx, String.Empty, Nothing))

        _forms.Add(New InterfaceItemsUomsForm3(ctx))

        _forms.Add(New InterfaceItemsUomsForm4(ctx))

        Dim Form1 As InterfaceItemsUomsForm1 = CType(_forms(_index), InterfaceItemsUomsForm1)

        Form1.Initialize(ctx, Parameters)
        Form1.MdiParent = Me
        Form1.Show()

        BtnBack.Enabled = False

        LblStep.Text = (_index + 1).ToString & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count

    End Sub
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")

        LblTitle.Text = Util.GetResxMessage("TmtItemsInterfaceLbl")
        BtnBack.Text = Util.GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("TmtItemsInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtItemsInterfacePathMenuLbl")
    End Sub

End Class
