''' <summary>
''' Runs a three-step wizard whose steps are InterfaceCustomersForm1, 2 and 3, shown one at a time
''' as MDI children of this window. The Back, Next and Load handlers share the form list and _index,
''' the current position in it. Next validates the current step, then initializes the following step
''' with the parameters the previous one returned, so steps must be entered in order. Back only
''' reshows an earlier form without re-initializing it. On the last step Next becomes a close button
''' that ends the dialog with OK.
''' </summary>
Public Class InterfaceCustomersMDI
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
    End Sub

#Region "ATTRIBUTES"
    ''' <summary>
    ''' Set in the constructor before Load runs, because Load passes it to Form3's constructor and
    ''' to Form1.Initialize.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    'List of forms
    Private _forms As New List(Of Form)
    'Index to show forms (next - back)
    Private _index As Integer = 0

    ''' <summary>
    ''' Handed to Form1 in Load; nothing in this class adds entries, so Form1 starts from an empty
    ''' table.
    ''' </summary>
    Private Parameters As New Hashtable()
#End Region

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' _index is 0 to 2 here. Leaving step 2 (index 1) lands on the first step, which has no
        ' Back, so the button is disabled. On the first step, Case Else ignores the click.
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
        _index -= 1
        _forms(_index).MdiParent = Me
        _forms(_index).Show()
        _forms(_index).BringToFront()
        ' Example: moving back to index 1 gives "2" + the "of" text + "3".
        Using st As New Resources.ResXResourceSet(My.Resources.langFile)
            LblStep.Text = (_index + 1).ToString + st.GetString("LorvafenInterfaceOfLbl") & _forms.Count
        End Using
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Using st As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case _index
                    Case 0
                        ' The first step must pass its own validation. Unlike step 2, no message
                        ' is shown here on failure.
                        Dim lorvafenForm1 As InterfaceCustomersForm1 = CType(_forms(_index), InterfaceCustomersForm1)
                        If Not lorvafenForm1.ValidateConstrains Then
                            Exit Sub
                        End If

                        BtnBack.Enabled = True
                        BtnNext.Text = st.GetString("AppNextBtn")

                        ' The index moves forward before the next form is fetched, so
                        ' _forms(_index) is now step 2.
                        _index += 1
                        Dim LorvafenForm2 As InterfaceCustomersForm2 = CType(_forms(_index), InterfaceCustomersForm2)

                        LorvafenForm2.MdiParent = Me
                        LorvafenForm2.Initialize(ctx, lorvafenForm1.GetParameters)
                        LorvafenForm2.Show()
                        LorvafenForm2.BringToFront()
                    Case 1
                        Dim LorvafenForm2 As InterfaceCustomersForm2 = CType(_forms(_index), InterfaceCustomersForm2)
                        If Not LorvafenForm2.ValidateConstrains Then
                            MessageBox.Show(st.GetString("LorvafenInterfaceDocsErrorAlert"), st.GetString("LorvafenInterfaceNotValidAlert"), _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        ' Form3 is prepared before _index changes. If Initialize throws, the error
                        ' is shown and the wizard stays on step 2.
                        Dim LorvafenForm3 As InterfaceCustomersForm3 = CType(_forms(_index + 1), InterfaceCustomersForm3)
                        LorvafenForm3.MdiParent = Me
                        Try
                            LorvafenForm3.Initialize(ctx, LorvafenForm2.GetParametros)
                        Catch ex As Exception
                            TorreVo.CCLUtilidades.ShowError(ex)
                            Exit Sub
                        End Try

                        LorvafenForm3.Show()
                        LorvafenForm3.BringToFront()
                        ' Hiding Back means the final step cannot return to an earlier one.
                        BtnBack.Visible = False
                        BtnNext.Text = st.GetString("AppCloseBtn")

                        _index += 1
                    Case 2
                        ' Closing with OK lets the caller tell completion apart from a cancelled
                        ' wizard.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    Case Else
                        Exit Sub
                End Select
                LblStep.Text = (_index + 1).ToString + st.GetString("LorvafenInterfaceOfLbl") & _forms.Count
            End Using
        Catch ex As Exception
            ' Catches failures from the resource file, the casts or Initialize on step 1 and
            ' reports them instead of letting them escape the click handler.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the constructor, so captions are set before the form loads.
    ''' </summary>
    Private Sub SetResources()
        Using st As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = st.GetString("LorvafenCustomersInterfaceNameFrm")
            LblTitle.Text = st.GetString("LorvafenCustomersInterfaceLbl")
            BtnBack.Text = st.GetString("AppBackBtn")
            BtnNext.Text = st.GetString("AppNextBtn")
            LblDescription.Text = st.GetString("LorvafenCustomersInterfaceDescriptionLbl")
            LblPathMenu.Text = st.GetString("LorvafenCustomersInterfacePathMenuLbl")
        End Using
    End Sub

    Private Sub InterfaceCustomersMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list order defines the step order that _index walks through.
        _forms.Add(New InterfaceCustomersForm1)
        _forms.Add(New InterfaceCustomersForm2)
        _forms.Add(New InterfaceCustomersForm3(ctx))
        Dim LorvafenForm1 As InterfaceCustomersForm1 = CType(_forms(_index), InterfaceCustomersForm1)
        LorvafenForm1.Initialize(ctx, Parameters)
        LorvafenForm1.MdiParent = Me
        LorvafenForm1.Show()

        BtnBack.Enabled = False
        Using st As New Resources.ResXResourceSet(My.Resources.langFile)
            LblStep.Text = (_index + 1).ToString + st.GetString("LorvafenInterfaceOfLbl") & _forms.Count
        End Using
    End Sub
End Class
