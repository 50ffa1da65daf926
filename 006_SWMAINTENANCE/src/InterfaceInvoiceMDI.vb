' Runs a four-step wizard whose steps are MDI child forms, moved through with Back and Next
' buttons. On load it creates one form per step, initializes the first with the security context
' and a parameter table, and shows it. Next checks or initializes the following step before
' showing it. Step two is rebuilt from the first step's parameters, and Uid and CountRegister go
' to the later steps, so callers set those public fields first. One index tracks the visible step
' and drives the step label.
Imports FensaLia

Public Class InterfaceInvoiceMDI

    Private ctx As SecurityContext
    Private _forms As List(Of Form) = New List(Of Form)
    ''' <summary>
    ''' Zero-based position of the visible step in _forms. The label shows it plus one, so index 2
    ''' of four forms reads as step 3.
    ''' </summary>
    Private _index As Integer = 0
    ''' <summary>
    ''' Passed to the first step's Initialize on load. This class never adds entries itself.
    ''' </summary>
    Private Parameters As Hashtable = New Hashtable
    Public Uid As String
    Public CountRegister As String

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New()
        Me.InitializeComponent()
        Me.ctx = _ctx
        Me.SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click

        ' Switches on the target index. From index 1 the target is 0, which disables Back. From 2
        ' the target is 1, which keeps Back enabled. From 0 the target is -1, which falls to Case
        ' Else and changes nothing.
        Select Case _index - 1
            Case 0
                BtnBack.Enabled = False
            Case 1
                BtnBack.Enabled = True
            Case 2
                BtnBack.Visible = True
            Case Else : Exit Sub
        End Select

        _index -= 1
        ' Only the earlier form is shown again and brought to front, while later forms stay open
        ' behind it.
        _forms(_index).MdiParent = Me
        _forms(_index).Show()
        _forms(_index).BringToFront()
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click

        Try
            ' Each case advances the index by one only when its step succeeds. An early Exit Sub
            ' leaves both the index and the label unchanged.
            Select Case _index
                Case 0
                    Dim form1 As InterfaceInvoiceForm1 = DirectCast(Me._forms(_index), InterfaceInvoiceForm1)
                    If (Not form1.ValidateConstrains) Then Exit Sub
                    BtnBack.Enabled = True
                    BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
                    ' Each time Next leaves step one, step two is closed, disposed and recreated
                    ' from the current parameters. This replaces the placeholder built on load or
                    ' by an earlier pass.
                    _forms(_index + 1).Close()
                    _forms(_index + 1).Dispose()
                    _forms(_index + 1) = New InterfaceInvoiceForm2(Me.ctx, Uid, form1.GetParameters)
                    Dim formInt As InterfaceInvoiceForm2 = DirectCast(Me._forms(_index + 1), InterfaceInvoiceForm2)
                    formInt.MdiParent = Me
                    formInt.StartWorker1()
                    formInt.Show()
                    formInt.BringToFront()
                    _index += 1
                Case 1
                    Dim form1 As InterfaceInvoiceForm2 = DirectCast(Me._forms(_index), InterfaceInvoiceForm2)
                    Dim form2 As InterfaceInvoiceForm3 = DirectCast(Me._forms(_index + 1), InterfaceInvoiceForm3)

                    form2.MdiParent = Me
                    ' If initialization throws, an alert is shown and the wizard stays on the
                    ' current step.
                    Try
                        form2.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form2.Show()
                    form2.BringToFront()
                    _index += 1
                Case 2
                    Dim form2 As InterfaceInvoiceForm3 = DirectCast(Me._forms(_index), InterfaceInvoiceForm3)
                    Dim form3 As InterfaceInvoiceForm4 = DirectCast(Me._forms(_index + 1), InterfaceInvoiceForm4)
                    form3.MdiParent = Me
                    Try
                        form3.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form3.Show()
                    form3.BringToFront()
                    ' On the last step going back is no longer offered, and Next becomes the close
                    ' button.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index += 1
                Case 3
                    ' Sets OK as the result before closing, so a caller using ShowDialog sees that
                    ' the wizard was completed.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                Case Else : Exit Sub
            End Select
            LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The order of this list sets the step order. The casts in BtnNext_Click expect these
            ' form types at indexes 0 to 3.
            _forms.Add(New InterfaceInvoiceForm1())
            _forms.Add(New InterfaceInvoiceForm2(Me.ctx, String.Empty, Nothing))
            _forms.Add(New InterfaceInvoiceForm3(ctx))
            _forms.Add(New InterfaceInvoiceForm4(ctx))

            Dim form1 As InterfaceInvoiceForm1 = DirectCast(Me._forms(_index), InterfaceInvoiceForm1)

            form1.Initialize(ctx, Parameters)

            form1.MdiParent = Me
            form1.Show()
            BtnBack.Enabled = False
            LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the captions of the window, labels and buttons from resources. The constructor calls
    ''' it after InitializeComponent, so the controls already exist.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtInvoiceInterfaceNameFrm")
        BtnBack.Text = Util.GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("TmtInvoiceInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtInvoiceInterfacePathMenuLbl")
    End Sub

End Class
