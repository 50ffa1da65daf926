' Creates or edits one margin record that links a customer, an item and a margin value under the
' current depot and owner. The constructor sets captions from the action. The Load handler then
' either builds a fresh record or copies the passed row into the shared field o and the text
' boxes. The two search dialogs fill the customer and item parts of o, and the margin value is
' read from its text box only at save time. Saving validates o, asks for confirmation, and then
' sends it with the user name to the service's create or update call.
Imports SW_MAINTENANCE.Util

Public Class CreateEditExpnMarginCstItemsForm

    Private ctx As FensaLia.SecurityContext
    Dim service As IService
    ''' <summary>
    ''' Set once in the constructor; SetResources, Load and the save handler all branch on it to
    ''' choose between create and update.
    ''' </summary>
    Private action As ActionForm
    ''' <summary>
    ''' Record being built or edited; the search and save handlers all write into it, so Load must
    ''' have set it before any button is used.
    ''' </summary>
    Dim o As VMT_EXPN_MARGIN_CST_ITM_VO1
    ''' <summary>
    ''' Read only when editing; if no row was passed in that mode, the first column access in Load
    ''' fails and the error is shown in a message box.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, action As ActionForm, Optional Row As DataRow = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        Me.WindowState = Windows.Forms.FormWindowState.Maximized
        service = New Service()

        Me.ctx = ctx
        Me.action = action
        _Row = Row
        ' Must follow the assignment of action above, because every caption choice in SetResources
        ' branches on it.
        SetResources()
    End Sub

    ''' <summary>
    ''' Stamps a fresh record with the context's depot and owner ids only; customer and item stay at
    ''' their defaults, so ValidateFields rejects the record until both are picked.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_EXPN_MARGIN_CST_ITM_VO1()
        o.EMCI_DEPOT_ID = ctx.Depot.DPT_ID
        o.EMCI_OWNER_ID = ctx.Owner.OWN_ID
    End Sub
    Private Sub CreateEditExpnMarginItemForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If action = ActionForm.CREATE Then
                CreateObject()
            Else


                o = New VMT_EXPN_MARGIN_CST_ITM_VO1()
                ' Each column is assigned straight from the row; if a value cannot be converted,
                ' the catch below shows the message and o is left partly filled.
                o.EMCI_ID = _Row("EMCI_ID")
                o.EMCI_OWNER_ID = _Row("EMCI_OWNER_ID")
                o.EMCI_DEPOT_ID = _Row("EMCI_DEPOT_ID")
                o.EMCI_CUSTOMER_ID = _Row("EMCI_CUSTOMER_ID")
                o.CST_UID = _Row("CST_UID")
                o.CST_NAME = _Row("CST_NAME")
                o.EMCI_ITEM_ID = _Row("EMCI_ITEM_ID")
                o.MAI_SKU = _Row("MAI_SKU")
                o.MAI_DESCRIPTION = _Row("MAI_DESCRIPTION")
                o.EMCI_MARGIN_VALUE = _Row("EMCI_MARGIN_VALUE")

                TxtSku.Text = o.MAI_SKU
                TxtProduct.Text = o.MAI_DESCRIPTION
                ' The margin is shown as text; on save it is read back from this box rather than
                ' from o.
                TxtMarginValue.Text = o.EMCI_MARGIN_VALUE
                TxtId.Text = o.CST_UID
                TxtCustomer.Text = o.CST_NAME
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub SetResources()

        If action = ActionForm.CREATE Then
            Me.Text = GetResxMessage("TmtExpnMarginCstItemsNameCreateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginCstItemsNameCreateFrm")
        Else

            Me.Text = GetResxMessage("TmtExpnMarginCstItemsNameUpdateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginCstItemsNameUpdateFrm")
        End If

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")

        GrpClientSearch.Text = GetResxMessage("GrpClientSearch")
        GrpProductSearch.Text = GetResxMessage("GrpProductSearch")
        GrbMarginValue.Text = GetResxMessage("GrpMarginValueSearch")

        LblName.Text = GetResxMessage("AppProduct")
        LblSku.Text = GetResxMessage("AppSkuLbl")
        LblMarginValue.Text = GetResxMessage("AppMarginValueLbl")
        LblId.Text = GetResxMessage("AppIdLbl")
        LblCustomer.Text = GetResxMessage("AppCustomer")
        BtnSave.Visible = True
    End Sub
    ''' <summary>
    ''' Checks the customer, then the item, then the margin text, and stops at the first failure
    ''' with its message. For example, if a customer was picked but no item, EMCI_ITEM_ID is still 0
    ''' and only the product message appears. Any exception also yields False.
    ''' </summary>
    Private Function ValidateFields()
        Try

            If o.CST_UID = Nothing Then
                MessageBox.Show(GetResxMessage("TmtMarginCustomerValidateClient"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If o.EMCI_ITEM_ID = 0 Then
                MessageBox.Show(GetResxMessage("TmtExpnMarginItemValidateProduct"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If TxtMarginValue.Text = String.Empty Then
                MessageBox.Show(GetResxMessage("TmtExpnMarginItemValidateMarginValue"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then

                ' Taken from the box at click time, after validation; if this assignment throws,
                ' the catch below runs and nothing reaches the service.
                o.EMCI_MARGIN_VALUE = TxtMarginValue.Text

                If action = ActionForm.CREATE Then
                    If MessageBox.Show(GetResxMessage("TmtExpnMarginCstItemsCreateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        service.TmtExpnMarginCstItemsCreate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginCstItemsCreateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        ' Replaces o so the next entry starts with no customer or item, then
                        ' empties the boxes; the form stays open for further entries.
                        CreateObject()
                        Clean()
                    End If
                Else
                    If MessageBox.Show(GetResxMessage("TmtExpnMarginCstItemsUpdateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        service.TmtExpnMarginCstItemsUpdate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginCstItemsUpdateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' An update closes the form, since o stays bound to the edited row's ids.
                        Me.Close()
                    End If
                End If


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Clean()
        TxtSku.Text = String.Empty
        TxtProduct.Text = String.Empty
        TxtMarginValue.Text = String.Empty
        TxtId.Text = String.Empty
        TxtCustomer.Text = String.Empty
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim Form As New SW_MTCE_OBJECTS.TmtCustomersFindForm(ctx)
            ' ShowDialog of this finder returns the chosen customer, or Nothing when no customer
            ' is chosen; in that case o and the boxes are left as they were.
            Dim output As SW_MTCE_OBJECTS.VMT_CUSTOMERS_VO1 = Form.ShowDialog()
            If Not output Is Nothing Then
                o.EMCI_CUSTOMER_ID = output.CST_ID
                o.CST_UID = output.CST_UID
                o.CST_NAME = output.CST_NAME
                TxtId.Text = output.CST_UID
                TxtCustomer.Text = output.CST_NAME
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' The context owner is copied into a new TMT_OWNERS through the service, and that copy
            ' is what the item finder receives.
            Dim ow As New TMT_OWNERS()

            service.CopyObject(ctx.Owner, ow)
            Dim Form As New FindTmtItemsForm(ctx, ow)
            Dim output As SWInventory.VMT_ITEMS_VO1 = Form.ShowDialog()
            ' Nothing means no item was chosen, so the earlier item selection, if any, is kept.
            If Not output Is Nothing Then
                o.EMCI_ITEM_ID = output.MAI_ID
                o.MAI_SKU = output.MAI_SKU
                o.MAI_DESCRIPTION = output.MAI_DESCRIPTION
                TxtSku.Text = output.MAI_SKU
                TxtProduct.Text = output.MAI_DESCRIPTION
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TxtMarginValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMarginValue.KeyPress
        Try
            ' Control keys such as backspace pass, as do keys that IsNumeric accepts; for example,
            ' '5' is kept while 'a' is swallowed and triggers the notice.
            If Not IsNumeric(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
                MsgBox("Debes ingresar solo numeros en el campo Margen de Valor", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Rethrows with the original stack, so the handler adds no handling of its own.
            Throw
        End Try
    End Sub
End Class
