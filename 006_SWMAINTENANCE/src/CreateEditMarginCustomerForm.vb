' Provides a maximized form for creating or editing one customer's margin value within the current
' depot and owner from the security context. The constructor stores the context, the mode and an
' optional grid row, then sets captions by mode. On load, a value object is either built fresh or
' filled from the row's columns. The customer search and the save handler share that object. Save
' validates, asks for confirmation, parses the margin and then calls the service's insert or
' update.
Imports FensaLia
Imports SW_MTCE_OBJECTS
Imports Util

Public Class CreateEditMarginCustomerForm
    Private ctx As SecurityContext
    Private service As IService
    Private action As ActionForm
    ''' <summary>
    ''' This is shared state: load creates it, the customer search sets its customer id, and save
    ''' fills in the margin before sending it to the service.
    ''' </summary>
    Private o As VMT_EXPN_MARGIN_CUSTOMER_VO1
    ''' <summary>
    ''' This is only read in edit mode, so a non-create form needs a row with every column that load
    ''' reads.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Public Sub New(ByRef ctx As SecurityContext, ByVal action As ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        Me.service = New Service()
        Me.action = action
        ' The action must be assigned before SetResources runs, because the captions depend on the
        ' mode.
        Me._Row = Row
        SetResources()
    End Sub

    ''' <summary>
    ''' This stamps depot and owner from the context and leaves customer id and margin unset until
    ''' the search and save fill them.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_EXPN_MARGIN_CUSTOMER_VO1()
        o.EMCS_DEPOT_ID = Me.ctx.Depot.DPT_ID
        o.EMCS_OWNER_ID = Me.ctx.Owner.OWN_ID
    End Sub

    Private Sub CreateEditMarginCustomerForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If (action = ActionForm.CREATE) Then
                CreateObject()
            Else
                o = New VMT_EXPN_MARGIN_CUSTOMER_VO1
                ' If the row is Nothing or a column holds DBNull, this conversion throws. The
                ' catch below shows the message, and the form stays open with a partly filled
                ' object.
                o.EMCS_ID = CLng(Me._Row("EMCS_ID"))
                o.EMCS_OWNER_ID = CLng(Me._Row("EMCS_OWNER_ID"))
                o.EMCS_DEPOT_ID = CLng(Me._Row("EMCS_DEPOT_ID"))
                o.EMCS_CUSTOMER_ID = CLng(Me._Row("EMCS_CUSTOMER_ID"))
                o.CST_UID = CStr(Me._Row("CST_UID"))
                o.CST_NAME = CStr(Me._Row("CST_NAME"))
                o.EMCS_MARGIN_VALUE = CDec(Me._Row("EMCS_MARGIN_VALUE"))
                Me.TxtCustomerManage.Text = o.CST_NAME
                Me.TxtMarginManage.Text = CStr(o.EMCS_MARGIN_VALUE)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub SetResources()
        If (Me.action.Equals(ActionForm.CREATE)) Then
            Me.Text = Util.GetResxMessage("TmtCreateEditMarginCustomerNameFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TmtCreateEditMarginCustomerNameFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtUpdateEditMarginCustomerNameFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TmtUpdateEditMarginCustomerNameFrm")
        End If
        Me.BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        Me.GrpSearch.Text = Util.GetResxMessage("TmtCreateEditMarginCustomerNameFrm")
        Me.LblCustomerManage.Text = Util.GetResxMessage("TmtCreateEditMarginCustomerLbl")
        Me.lblMarginManage.Text = Util.GetResxMessage("TmtCreateEditMarginValueLbl")

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' ValidateFields has no declared return type, so its result arrives as Object and is
            ' converted here.
            If (CBool(ValidateFields())) Then
                If (action.Equals(ActionForm.CREATE)) Then
                    If (MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                        ' Convert.ToDecimal parses with the current culture, so text such as "abc"
                        ' throws a FormatException, which the catch below reports.
                        Me.o.EMCS_MARGIN_VALUE = Convert.ToDecimal(TxtMarginManage.Text)
                        service.EmcsMarginCustomerInsert(Me.o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh object is needed so the next entry does not reuse the previous
                        ' customer id. The cleared customer box then forces a new search before
                        ' validation passes.
                        CreateObject()
                        Clean()
                    End If
                Else
                    If (MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                        Me.o.EMCS_MARGIN_VALUE = Convert.ToDecimal(TxtMarginManage.Text)
                        service.EmcsMarginCustomerUpdate(Me.o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnSearchCustomer_Click(sender As Object, e As EventArgs) Handles BtnSearchCustomer.Click
        Dim rowF As VMT_CUSTOMERS_VO1
        Dim f As New TmtCustomersFindForm(Me.ctx)
        ' The search form's ShowDialog returns a customer object, and Nothing means the user
        ' picked none, which leaves the form unchanged.
        rowF = f.ShowDialog()
        If (Not rowF Is Nothing) Then
            ' Only the id goes into the shared object, and the name is shown in the text box that
            ' validation checks.
            Me.o.EMCS_CUSTOMER_ID = rowF.CST_ID
            Me.TxtCustomerManage.Text = rowF.CST_NAME
        End If

    End Sub

    ''' <summary>
    ''' Only emptiness is checked here, and a non-numeric margin is caught later when save parses
    ''' it.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If (String.IsNullOrEmpty(TxtCustomerManage.Text)) Then
                MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerValidateCustomer"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If (String.IsNullOrEmpty(TxtMarginManage.Text)) Then
                MessageBox.Show(Util.GetResxMessage("TmtQueryMarginCustomerValidateMargin"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' This clears the text boxes only, and resetting the object is left to CreateObject.
    ''' </summary>
    Private Sub Clean()
        TxtCustomerManage.Text = String.Empty
        TxtMarginManage.Text = String.Empty
    End Sub

    Private Sub BtnClose_Click_1(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
