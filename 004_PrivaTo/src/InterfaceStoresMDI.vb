' Runs a three-step wizard inside this MDI window. Load creates the three step forms, stores them
' in order in a list and shows the first one. Next validates the current step and passes its
' parameters to the next form's Initialize before showing it. Back re-shows an earlier form. The
' shared _index tracks which step is showing, and every move rewrites the "step n of 3" label from
' the language resources.
Imports FensaLia
Public Class InterfaceStoresMDI

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' The step forms in wizard order; _index is the position of the form now showing.
    ''' </summary>
    Private _forms As New List(Of Form)
    Private _index As Integer = 0
    ''' <summary>
    ''' Passed to the first form's Initialize; this class never adds entries, so that form receives
    ''' an empty table.
    ''' </summary>
    Private Parameters As New Hashtable


    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Branches on the target step. Going back to step 0 disables Back because there is no
        ' earlier step. Any other target, such as -1 when _index is 0, exits without moving.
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
        ' The earlier form is the same instance created in Load and is not initialized again here.
        _forms.Item(_index).MdiParent = Me
        _forms.Item(_index).Show()
        _forms.Item(_index).BringToFront()
        'translate
        Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            LblStep.Text = (_index + 1).ToString + res.GetString("TmtInterfaceOfLbl") + CStr(_forms.Count)
        End Using

    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                ' Step 0 stops silently when its form fails validation. Step 1 shows an alert
                ' first. Step 2 closes the wizard.
                Select Case _index

                    Case 0
                        Dim frmo1 As InterfaceStoresForm1 = _forms.Item(_index)
                        If Not frmo1.ValidateConstrains Then
                            Exit Sub
                        End If
                        BtnBack.Enabled = True
                        BtnNext.Text = res.GetString("AppNextBtn")
                        ' The index is advanced before the lookup, so form 2 comes from position
                        ' 1.
                        _index = _index + 1
                        Dim frmo2 As InterfaceStoresForm2 = _forms.Item(_index)
                        frmo2.MdiParent = Me
                        frmo2.Initialize(ctx, frmo1.GetParameters())
                        frmo2.Show()
                        frmo2.BringToFront()
                    Case 1
                        Dim frmo2 As InterfaceStoresForm2 = _forms.Item(_index)
                        If Not frmo2.ValidateConstrains Then
                            MessageBox.Show(res.GetString("TmtInterfaceDocsErrorAlert"), res.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        Dim frmo3 As InterfaceStoresForm3 = _forms.Item(_index + 1)
                        frmo3.MdiParent = Me

                        Try
                            ' Initialize is wrapped on its own so that a failure shows the error
                            ' and leaves _index and the buttons unchanged, keeping the user on
                            ' step 2.
                            frmo3.Initialize(ctx, frmo2.GetParametros)
                        Catch exb As Exception
                            TorreVo.CCLUtilidades.ShowError(exb)
                            Exit Sub
                        End Try

                        frmo3.Show()
                        frmo3.BringToFront()
                        ' Back is hidden on the last step, so the third form cannot be left once
                        ' it has been initialized.
                        BtnBack.Visible = False
                        BtnNext.Text = res.GetString("AppCloseBtn")
                        ' The index is advanced only after form 3 has initialized and is showing.
                        _index = _index + 1

                    Case 2
                        ' On the last step Next reads as Close and ends the wizard with OK.
                        DialogResult = Windows.Forms.DialogResult.OK
                        Close()

                    Case Else
                        Exit Sub
                End Select
                'translate
                LblStep.Text = (_index + 1).ToString + res.GetString("TmtInterfaceOfLbl") + CStr(_forms.Count)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, so the labels and buttons already
    ''' exist.
    ''' </summary>
    Private Sub SetResources()
        Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = res.GetString("TmtStoresInterfaceNameFrm")
            LblTitle.Text = res.GetString("TmtStoresInterfaceLbl")
            BtnBack.Text = res.GetString("AppBackBtn")
            BtnNext.Text = res.GetString("AppNextBtn")
            LblDescription.Text = res.GetString("TmtStoresInterfaceDescriptionLbl")
            LblPathMenu.Text = res.GetString("TmtStoresInterfacePathMenuLbl")
        End Using
    End Sub

    Private Sub InterfaceCustomersMDI_Load(sender As Object, e As EventArgs) Handles Me.Load
        _forms.Add(New InterfaceStoresForm1)
        _forms.Add(New InterfaceStoresForm2)
        ' Only the third form receives the context through its constructor; the other two get it
        ' through Initialize.
        _forms.Add(New InterfaceStoresForm3(ctx))
        Dim frmo As InterfaceStoresForm1 = _forms.Item(_index)
        frmo.Initialize(ctx, Parameters)
        frmo.MdiParent = Me
        frmo.Show()
        BtnBack.Enabled = False
        'translate
        Using res As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            LblStep.Text = (_index + 1).ToString + res.GetString("TmtInterfaceOfLbl") + CStr(_forms.Count)
        End Using
    End Sub

End Class
