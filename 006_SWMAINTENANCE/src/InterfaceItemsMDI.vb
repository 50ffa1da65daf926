''' <summary>
''' Runs a four-step wizard as an MDI parent, hosting one child form per step and moving between
''' them with Back and Next. Load builds the four forms into _forms and shows the first. Next checks
''' the current step and prepares the following form before showing it; Back shows the previous form
''' again. _index is the shared cursor over _forms, and LblStep shows the step position, e.g. "2"
''' plus the resource text plus "4". On the last step, Next closes the window with DialogResult.OK.
''' </summary>
Public Class InterfaceItemsMDI

    Dim ctx As FensaLia.SecurityContext
    Dim _forms As List(Of Form) = New List(Of Form)()
    ''' <summary>
    ''' Index into _forms of the step in front, from 0 to 3; only Back and Next change it.
    ''' </summary>
    Dim _index As Integer = 0 'Obtiene el elemento del Arreglo de Formularios con los cuales trabaja la Interfaz
    ''' <summary>
    ''' Only handed to the first form's Initialize in Load.
    ''' </summary>
    Dim Parameters As Hashtable = New Hashtable 'Variable que se enviará como parámetros a los formularios que componen la secuencia.

    ''' <summary>
    ''' Read when building steps 2, 3 and 4; nothing in this class assigns them.
    ''' </summary>
    Public Uid As String
    Public CountRegister As String


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        ' SetResources comes after InitializeComponent because the controls it labels must already
        ' exist.
        SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click

        ' The switch is on the target step. From _index 0 the target is -1, so Case Else leaves
        ' everything unchanged. From _index 2 the target is 1, which enables Back and shows form 1
        ' again.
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
        ' Moving back does not close the current form; BringToFront just raises the earlier one
        ' over it.
        _forms(_index).MdiParent = Me
        _forms(_index).Show()
        _forms(_index).BringToFront()
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click

        'Cada formulario está en la colección _forms de la clase.


        Try
            Select Case _index
                Case 0
                    'Primera Transición
                    Dim _frmTmp As InterfaceItemsForm1 = _forms(_index)
                    ' If the first form rejects its input, the wizard stays on step 1.
                    If Not _frmTmp.ValidateConstrains Then
                        Exit Sub
                    Else
                        BtnBack.Enabled = True
                        BtnNext.Text = Util.GetResxMessage("TmtItemsInterfaceNextBtn")


                        ' El segundo formulario está inicializado recien para que lleve los parametros recibidos desde el form1 (MDI) 
                        _forms(_index + 1).Close()
                        _forms(_index + 1).Dispose()
                        _forms(_index + 1) = New InterfaceItemsForm2(ctx, Uid, _frmTmp.GetParameters)

                        Dim _fr As InterfaceItemsForm2 = _forms(_index + 1)
                        _fr.MdiParent = Me
                        _fr.StartWorker1()
                        _fr.Show()
                        _fr.BringToFront()
                        _index += 1
                    End If

                Case 1

                    'Segunda Transición
                    Dim _frmTmp As InterfaceItemsForm2 = _forms.Item(_index)
                    Dim _frmTmp2 As InterfaceItemsForm3 = _forms.Item(_index + 1)

                    _frmTmp2.MdiParent = Me
                    ' If Initialize throws, the error is shown and _index is not advanced, so the
                    ' user stays on step 2.
                    Try
                        _frmTmp2.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try


                    _frmTmp2.Show()
                    _frmTmp2.BringToFront()
                    _index += 1

                Case 2
                    'Tercera Transición
                    Dim _frmTmp As InterfaceItemsForm3 = _forms.Item(_index)
                    Dim _frmTmp2 As InterfaceItemsForm4 = _forms.Item(_index + 1)

                    _frmTmp2.MdiParent = Me
                    Try
                        ' CountRegister is passed only to the final step's form.
                        _frmTmp2.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try
                    _frmTmp2.Show()
                    _frmTmp2.BringToFront()
                    ' Back is hidden on the last step, and Next becomes a close button.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    _index += 1

                Case 3

                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Case Else
                    Exit Sub
            End Select


            ' The step label is rebuilt only after a transition that did not exit early.
            LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The order of insertion sets the step order that _index walks.
        _forms.Add(New InterfaceItemsForm1())
        _forms.Add(New InterfaceItemsForm2(ctx, String.Empty, Nothing))
        _forms.Add(New InterfaceItemsForm3(ctx))
        _forms.Add(New InterfaceItemsForm4(ctx))

        Dim _form1 As InterfaceItemsForm1 = _forms.Item(_index)
        _form1.Initialize(ctx, Parameters)
        _form1.MdiParent = Me
        _form1.Show()
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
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
