''' <summary>
''' Runs a four-step wizard inside an MDI parent window, keeping one child form per step in a list
''' and a zero-based index for the current step. On load it builds all four forms and shows the
''' first. Next checks the current step, then prepares and shows the following form. The second form
''' is rebuilt from the first form's parameters, and the last two are initialized with the security
''' context, Uid and CountRegister. Back shows the previous form again, and the final Next closes
''' the wizard with an OK result.
''' </summary>
Public Class InterfaceRegulatoryMDI
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Ordered step forms; a position in this list is a step number, so step forms must be read and
    ''' replaced by index.
    ''' </summary>
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' Zero-based position in _forms of the step now shown; the step label displays it plus one.
    ''' </summary>
    Private _index As Integer = 0
    ''' <summary>
    ''' Handed to the first form's Initialize on load.
    ''' </summary>
    Private Parameters As New Hashtable
    Public Uid As String
    Public CountRegister As String
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        ' Runs after InitializeComponent because it writes to controls that method creates.
        SetResources()

    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Selects on the step being returned to. From _index 2 it matches Case 1, keeps Back
        ' enabled and moves to step 1. At _index 0 the value is -1, so it exits without moving.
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
        ' Label reads current step, resource text, then total; for example, on the second of four
        ' steps it shows "2", the text, then "4".
        LblStep.Text = (_index + 1).ToString & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count

    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click

        Try

            Select Case _index
                Case 0

                    Dim form As InterfaceRegulatoryForm1 = CType(_forms(_index), InterfaceRegulatoryForm1)

                    ' A failed check leaves the wizard on the first step.
                    If Not form.ValidateConstrains() Then
                        Exit Sub
                    End If

                    BtnBack.Enabled = True
                    BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")

                    ' Drops the second-step form created on load or on an earlier pass and builds
                    ' a new one from the first form's current parameters, so its data follows any
                    ' edits made after going back.
                    _forms(_index + 1).Dispose()
                    _forms(_index + 1) = New InterfaceRegulatoryForm2(ctx, Uid, form.GetParameters())
                    Dim frm As InterfaceRegulatoryForm2 = CType(_forms(_index + 1), InterfaceRegulatoryForm2)
                    frm.MdiParent = Me
                    ' Starts the new form's worker before the form is shown.
                    frm.StartWorker1()
                    frm.Show()

                    frm.BringToFront()
                    _index += 1
                Case 1
                    Dim ffrm1 = CType(_forms(_index), InterfaceRegulatoryForm2)
                    Dim nfrm = CType(_forms(_index + 1), InterfaceRegulatoryForm3)
                    nfrm.MdiParent = Me
                    Try
                        nfrm.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") _
                                        & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Asterisk,
                                        MessageBoxDefaultButton.Button1)
                        ' Leaves _index and the label unchanged, so the user stays on the current
                        ' step after the alert.
                        Exit Sub
                    End Try
                    nfrm.Show()
                    nfrm.BringToFront()
                    _index += 1
                Case 2
                    Dim frm = CType(_forms(_index), InterfaceRegulatoryForm3)
                    Dim nfrm2 = CType(_forms(_index + 1), InterfaceRegulatoryForm4)

                    nfrm2.MdiParent = Me
                    Try
                        nfrm2.Initialize(ctx, Uid, CountRegister)

                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") _
                                        & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Asterisk,
                                        MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    nfrm2.Show()
                    nfrm2.BringToFront()
                    ' Hides Back from this point on, so once the last form is initialized the user
                    ' cannot return.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index += 1
                Case 3
                    ' Only reached on the last step, where Next acts as the close button.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                Case Else
                    Exit Sub
            End Select
            LblStep.Text = (_index + 1).ToString & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "",
            MessageBoxButtons.OK, MessageBoxIcon.Asterisk,
            MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        _forms.Add(New InterfaceRegulatoryForm1())
        ' The second-step form starts with an empty Uid and no parameters; the move off step one
        ' replaces it.
        _forms.Add(New InterfaceRegulatoryForm2(ctx, String.Empty, Nothing))
        _forms.Add(New InterfaceRegulatoryForm3(ctx))
        _forms.Add(New InterfaceRegulatoryForm4(ctx))

        Dim frm1 = CType(_forms(_index), InterfaceRegulatoryForm1)
        frm1.Initialize(ctx, Parameters)

        frm1.MdiParent = Me
        frm1.Show()

        ' Starts with Back disabled because the first step has no earlier form.
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString & Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count

    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtRegulatoryInterfaceNameFrm")

        LblTitle.Text = Util.GetResxMessage("TmtRegulatoryInterfaceNameFrm")
        BtnBack.Text = Util.GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = Util.GetResxMessage("TmtRegulatoryInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtRegulatoryInterfacePathMenuLbl")
    End Sub


End Class
