' Runs a four-step wizard inside an MDI container, with each step shown as a child form. Load
' creates all four step forms in order and shows the first. Next validates or initializes the
' following step before moving forward, and Back re-shows the previous step. The current position
' is held in _index and shown as "n of 4" in the step label. Uid and CountRegister are public
' fields read when moving forward, so they must be set before Next is clicked.
Imports FensaLia

Public Class InterfaceItemsIBMDI

    Private ctx As SecurityContext
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' Zero-based position of the visible step in _forms, ranging from 0 to 3.
    ''' </summary>
    Private _index As Integer = 0
    Private Parameters As New Hashtable
    ''' <summary>
    ''' Passed to step 2 when it is rebuilt, and to steps 3 and 4 on Initialize.
    ''' </summary>
    Public Uid As String
    Public CountRegister As String

    Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ' The security context is kept so that every step form created or initialized later
        ' receives it.
        Me.ctx = _ctx
        Me.SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' The case is chosen on the target index. For example, at step 2 (_index=1) the target is
        ' 0, so Back is disabled and form 1 is shown. At step 1 the target is -1, which falls to
        ' Case Else, so nothing happens.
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
        _index = _index - 1
        _forms.Item(_index).MdiParent = Me
        _forms.Item(_index).Show()
        _forms.Item(_index).BringToFront()
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count

    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Select Case _index
                Case 0
                    Dim form As InterfaceItemsIBForm1 = CType(_forms.Item(_index), InterfaceItemsIBForm1)
                    ' Failed validation leaves the wizard on step 1 without rebuilding form 2.
                    If Not form.ValidateConstrains() Then
                        Exit Sub
                    End If
                    BtnBack.Enabled = True
                    BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
                    ' Swaps the current form 2 (the placeholder created in Load on the first pass) for a
                    ' new form 2 built from form 1's parameters, closing the old one; the list keeps four entries.
                    Dim newform As InterfaceItemsIBForm2 = New InterfaceItemsIBForm2(Me.ctx, Me.Uid, form.GetParameters)
                    _forms.Item(_index + 1).Close()
                    _forms.Item(_index + 1) = newform
                    newform.MdiParent = Me
                    newform.StartWorker1()
                    newform.Show()
                    newform.BringToFront()
                    _index = _index + 1
                Case 1
                    Dim form As InterfaceItemsIBForm2 = CType(_forms.Item(_index), InterfaceItemsIBForm2)
                    ' Forms 3 and 4 are the instances created in Load; they are initialized each
                    ' time Next reaches them rather than recreated.
                    Dim newform As InterfaceItemsIBForm3 = CType(_forms.Item(_index + 1), InterfaceItemsIBForm3)
                    newform.MdiParent = Me
                    Try
                        newform.Initialize(Me.ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' Exiting here leaves _index and the step label unchanged, so the user
                        ' stays on the current step.
                        Exit Sub
                    End Try
                    newform.Show()
                    newform.BringToFront()
                    _index = _index + 1
                Case 2
                    Dim form As InterfaceItemsIBForm3 = CType(_forms.Item(_index), InterfaceItemsIBForm3)
                    Dim newform As InterfaceItemsIBForm4 = CType(_forms.Item(_index + 1), InterfaceItemsIBForm4)
                    newform.MdiParent = Me
                    Try
                        newform.Initialize(Me.ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try

                    newform.Show()
                    newform.BringToFront()
                    ' On the last step Back is hidden and Next becomes a close button, so only
                    ' Case 3 remains reachable.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index = _index + 1
                Case 3
                    ' Reports success to whoever opened the wizard with ShowDialog.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Case Else
                    Exit Sub

            End Select
            ' For example, after moving to _index=2 the label reads "3", then the localized
            ' separator, then 4.
            LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            ' Catches anything the cases raise, such as an invalid cast.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The order of adding fixes which form sits at each step index, from 0 to 3.
        Me._forms.Add(New InterfaceItemsIBForm1())
        Me._forms.Add(New InterfaceItemsIBForm2(Me.ctx, String.Empty, Nothing))
        Me._forms.Add(New InterfaceItemsIBForm3(ctx))
        Me._forms.Add(New InterfaceItemsIBForm4(ctx))

        Dim newform As InterfaceItemsIBForm1 = CType(Me._forms.Item(Me._index), InterfaceItemsIBForm1)
        newform.Initialize(Me.ctx, Me.Parameters)

        newform.MdiParent = Me
        newform.Show()
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub
    ''' <summary>
    ''' Called from the constructor after InitializeComponent, so the controls already exist when
    ''' their localized texts are set.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtItemsInterfaceLbl")
        BtnBack.Text = Util.GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("TmtItemsInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtItemsInterfacePathMenuLbl")
    End Sub
End Class
