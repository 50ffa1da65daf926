' Runs a four-step wizard as an MDI container, showing one child form per step and tracking the
' current step in _index. Load builds all four child forms up front and shows the first one. Next
' validates or initializes the following form before showing it, and Back re-shows an earlier one.
' Every child shares the security context, while Uid and CountRegister are read only when Next
' builds or initializes the form that uses them.
Imports FensaLia
Public Class InterfaceItemsLocationMDI

#Region "Private variables"
    Private ctx As SecurityContext
    ''' <summary>
    ''' Child forms in step order. Slot 1 is replaced each time the wizard leaves step 0.
    ''' </summary>
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' Zero-based current step. It changes by one per click and stays between 0 and 3.
    ''' </summary>
    Private _index As Integer = 0
    Private Parameters As New Hashtable
    ''' <summary>
    ''' Uid is read when the second form is built and when the third is initialized. CountRegister
    ''' is read only when the fourth is initialized.
    ''' </summary>
    Public Uid As String
    Public CountRegister As String
#End Region

#Region "Contructor"
    Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        ' Captions are set after InitializeComponent so resource texts overwrite the designer
        ' defaults.
        SetResources()
    End Sub
#End Region

#Region "Controller"
    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click

        ' Button state is set for the step being returned to: leaving step 1 lands on step 0, so
        ' Back is disabled. At step 0 there is nothing earlier, so the click does nothing.
        Select Case _index
            Case 1
                BtnBack.Enabled = False
            Case 2
                BtnBack.Enabled = True
            Case 3
                BtnBack.Visible = True
            Case Else
                Exit Sub
        End Select

        ' The earlier form is not recreated. The existing instance is reattached and raised above
        ' the later one, which stays open behind it.
        _index -= 1
        _forms.Item(_index).MdiParent = Me
        _forms.Item(_index).Show()
        _forms.Item(_index).BringToFront()
        ' Shows the one-based step: with _index 1 and four forms, the label reads "2", then the
        ' resource text, then "4".
        LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("VinLpnRelocateInterfaceOfLbl") & _forms.Count
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Try

            ' Each case advances at most one step. A failed validation or Initialize exits before
            ' _index changes, so the label and buttons keep the current step.
            Select Case _index
                Case 0
                    Dim form1 As InterfaceItemsLocationForm1 = DirectCast(_forms.Item(_index), InterfaceItemsLocationForm1)
                    If Not form1.ValidateConstrains() Then
                        Exit Sub
                    Else
                        BtnBack.Enabled = True
                        BtnNext.Text = Util.GetResxMessage("VinLpnRelocateInterfaceNextBtn")
                        ' The step-two form is rebuilt on every pass out of step 0 so it gets the
                        ' first form's current parameters. The previous instance, including the
                        ' placeholder from Load, is disposed first.
                        _forms.Item(_index + 1).Dispose()
                        _forms.Item(_index + 1) = New InterfaceItemsLocationForm2(ctx, Uid, form1.GetParameters())
                        Dim form2 As InterfaceItemsLocationForm2 = DirectCast(_forms.Item(_index + 1), InterfaceItemsLocationForm2)
                        form2.MdiParent = Me
                        form2.StartWorker1()
                        form2.Show()
                        form2.BringToFront()
                        _index += 1
                    End If
                Case 1
                    Dim form2 As InterfaceItemsLocationForm2 = DirectCast(_forms.Item(_index), InterfaceItemsLocationForm2)
                    ' Forms 3 and 4 are the instances from Load. Going back and then forward again
                    ' calls Initialize on the same object again.
                    Dim form3_1 As InterfaceItemsLocationForm3 = DirectCast(_forms.Item(_index + 1), InterfaceItemsLocationForm3)
                    form3_1.MdiParent = Me
                    Try
                        form3_1.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form3_1.Show()
                    form3_1.BringToFront()
                    _index += 1
                Case 2
                    Dim form3 As InterfaceItemsLocationForm3 = DirectCast(_forms.Item(_index), InterfaceItemsLocationForm3)
                    Dim form4 As InterfaceItemsLocationForm4 = DirectCast(_forms.Item(_index + 1), InterfaceItemsLocationForm4)
                    form4.MdiParent = Me
                    Try
                        form4.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    form4.Show()
                    form4.BringToFront()
                    ' Back is hidden on the last step, so the wizard cannot return once it reaches
                    ' step four, and Next now closes it.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index += 1
                Case 3
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("VinLpnRelocateInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' All four slots are filled here so _forms.Count is 4 from the first label on. The second
        ' entry is a placeholder with an empty Uid and no parameters.
        _forms.Add(New InterfaceItemsLocationForm1())
        _forms.Add(New InterfaceItemsLocationForm2(ctx, "", Nothing))
        _forms.Add(New InterfaceItemsLocationForm3(ctx))
        _forms.Add(New InterfaceItemsLocationForm4(ctx))
        Dim form0 As InterfaceItemsLocationForm1 = DirectCast(_forms.Item(_index), InterfaceItemsLocationForm1)
        form0.Initialize(ctx, Parameters)
        form0.MdiParent = Me
        form0.Show()
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString() & Util.GetResxMessage("VinLpnRelocateInterfaceOfLbl") & _forms.Count
    End Sub
#End Region

#Region "UI"
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("VinLpnSettingsInterfaceNameFrm")
        LblTitle.Text = Util.GetResxMessage("VinReplenishLabelsInterfaceNameFrm")
        BtnBack.Text = Util.GetResxMessage("VinLpnRelocateInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("VinLpnRelocateInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("VinReplenishLabelsInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("VinReplenishLabelsInterfacePathMenuLbl")
    End Sub
#End Region
End Class
