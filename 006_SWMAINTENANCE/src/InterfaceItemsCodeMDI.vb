' Runs a four-step wizard as an MDI parent whose child forms are held in a list and stepped
' through with the Next button. Load builds all four children and shows the first. Each Next click
' uses the current step index to validate or initialize the next child, show it on top and advance
' the index. The security context is passed to every child, while Uid and CountRegister are read
' only when moving to the later steps.
Imports System.Collections.Generic
Imports System.ComponentModel 'BackgroundWorker en Form2
Imports SW_MTCE_OBJECTS 'InterfaceItemsCode
Imports FensaLia
Imports SW_MAINTENANCE.Util

Public Class InterfaceItemsCodeMDI
     
    Private ctx As SecurityContext

    ''' <summary>
    ''' Child forms in step order; the index and the step label both depend on this order and count.
    ''' </summary>
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' Zero-based current step, from 0 to 3; the label shows it plus one, so index 1 reads as step
    ''' 2 of 4.
    ''' </summary>
    Private _index As Integer = 0
    Private Parameters As New Hashtable ' Lista de Parámetros para pasarlos entre Formularios 
    Public Uid As String ' Identificador Único al que se hace referencia en las paginas que conforman el componente 
    Public CountRegister As String

    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click

    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click

        Try

            ' A failed validation or initialization exits early, leaving the index and label
            ' unchanged so the same step can be retried.
            Select Case _index
                Case 0
                    Dim lform As InterfaceItemsCodeForm1 = _forms(_index)
                    If Not lform.ValidateConstrains Then Exit Sub
                    BtnBack.Enabled = True
                    BtnNext.Text = GetResxMessage("TmtItemsInterfaceNextBtn")
                    ' The placeholder Form2 created at load is disposed and replaced, so the new
                    ' instance receives Uid and the first form's parameters before its worker
                    ' starts.
                    _forms(_index + 1).Dispose()
                    _forms(_index + 1) = New InterfaceItemsCodeForm2(ctx, Uid, lform.GetParameters)
                    Dim lFormT As InterfaceItemsCodeForm2 = _forms(_index + 1)
                    lFormT.MdiParent = Me
                    lFormT.StartWorker1()
                    lFormT.Show()
                    lFormT.BringToFront()
                    _index += 1

                Case 1
                    Dim lForm2 As InterfaceItemsCodeForm2 = _forms(_index)
                    Dim lform3 As InterfaceItemsCodeForm3 = _forms(_index + 1)
                    lform3.MdiParent = Me
                    ' If Initialize throws, the error is shown and Form3 stays hidden, keeping the
                    ' wizard on step 2.
                    Try
                        lform3.Initialize(ctx, Uid)
                    Catch ex As Exception
                        MessageBox.Show(GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try

                    lform3.Show()
                    lform3.BringToFront()
                    _index += 1

                Case 2
                    Dim lForm3 As InterfaceItemsCodeForm3 = _forms(_index)
                    Dim lform4 As InterfaceItemsCodeForm4 = _forms(_index + 1)
                    lform4.MdiParent = Me
                    Try
                        lform4.Initialize(ctx, Uid, CountRegister)
                    Catch ex As Exception
                        MessageBox.Show(GetResxMessage("TmtInterfaceProcessErrorAlert") & ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End Try

                    lform4.Show()
                    lform4.BringToFront()
                    ' Once the last form is shown, Back is hidden and Next becomes the close
                    ' button for case 3.
                    BtnBack.Visible = False
                    BtnNext.Text = GetResxMessage("AppCloseBtn")
                    _index += 1

                Case 3
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Case Else
                    Exit Sub
            End Select

            ' Runs after a case advances the index, so moving from index 0 to 1 displays step 2 of
            ' 4.
            LblStep.Text = (_index + 1).ToString & GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub InterfaceItemsMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The order of these adds sets the step order; Form2 starts with an empty Uid and no
        ' parameters until step 0 replaces it.
        _forms.Add(New InterfaceItemsCodeForm1)
        _forms.Add(New InterfaceItemsCodeForm2(ctx, String.Empty, Nothing))
        _forms.Add(New InterfaceItemsCodeForm3(ctx))
        _forms.Add(New InterfaceItemsCodeForm4(ctx))

        Dim lForm As InterfaceItemsCodeForm1 = _forms(_index)
        lForm.Initialize(ctx, Parameters)
        lForm.MdiParent = Me
        lForm.Show()
        BtnBack.Enabled = False
        LblStep.Text = (_index + 1).ToString & GetResxMessage("TmtItemsInterfaceOfLbl") & _forms.Count
    End Sub

    ''' <summary>
    ''' Called from the constructor; the Next text set here is later swapped for the close text on
    ''' the last step.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = GetResxMessage("TmtItemsInterfaceNameFrm")
        LblTitle.Text = GetResxMessage("TmtItemsInterfaceLbl")
        BtnBack.Text = GetResxMessage("TmtItemsInterfaceBackBtn")
        BtnNext.Text = GetResxMessage("TmtItemsInterfaceNextBtn")
        LblDescription.Text = GetResxMessage("TmtItemsInterfaceDescriptionLbl")
        LblPathMenu.Text = GetResxMessage("TmtItemsInterfacePathMenuLbl")
    End Sub


End Class
