' Creates or edits one margin item for the current depot and owner. The constructor stores the
' security context, the create-or-edit action and, for editing, a grid row, and SetResources
' labels the form from that action. Load fills the value object o either from the context or from
' the row's columns. BtnSearch puts the chosen product's id, SKU and description into o. BtnSave
' copies the typed margin into o, validates, asks for confirmation and passes o to the service's
' insert or update call.
Imports SW_MAINTENANCE.Util
Imports SW_MTCE_OBJECTS
Imports PrivaTo
Imports FensaLia

Public Class CreateEditExpnMarginItemForm

    Private ctx As SecurityContext
    Private service As IService
    Private action As ActionForm
    ''' <summary>
    ''' The record sent to the service. Its depot and owner come from the context on create and from
    ''' the row on edit.
    ''' </summary>
    Private o As VMT_EXPN_MARGIN_ITEMS_VO1
    ''' <summary>
    ''' Read only in edit mode, where Load expects it to carry every column it reads.
    ''' </summary>
    Private _Row As DataRow = Nothing


    Public Sub New(ByRef ctx As SecurityContext, action As ActionForm, Optional Row As DataRow = Nothing)

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        service = New Service
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        ' The labels depend only on action, so they can be set here, before Load runs.
        SetResources()


    End Sub

    ''' <summary>
    ''' Resets o for a new entry. Item, SKU and margin stay empty until a search and a save fill
    ''' them.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_EXPN_MARGIN_ITEMS_VO1
        o.EMIT_DEPOT_ID = ctx.Depot.DPT_ID
        o.EMIT_OWNER_ID = ctx.Owner.OWN_ID
    End Sub

    Private Sub CreateEditExpnMarginItemForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Any action other than CREATE is treated as an edit and reads from _Row.
            If action = ActionForm.CREATE Then
                CreateObject()
            Else
                o = New VMT_EXPN_MARGIN_ITEMS_VO1
                o.EMIT_DEPOT_ID = _Row.Item("EMIT_DEPOT_ID")
                o.EMIT_OWNER_ID = _Row.Item("EMIT_OWNER_ID")
                o.EMIT_ITEM_ID = _Row.Item("EMIT_ITEM_ID")
                o.EMIT_ID = _Row.Item("EMIT_ID")
                o.EMIT_MARGIN_VALUE = _Row.Item("EMIT_MARGIN_VALUE")
                o.MAI_SKU = _Row.Item("MAI_SKU")
                o.MAI_DESCRIPTION = _Row.Item("MAI_DESCRIPTION")

                TxtSku.Text = o.MAI_SKU
                TxtProduct.Text = o.MAI_DESCRIPTION
                TxtMarginValue.Text = o.EMIT_MARGIN_VALUE
            End If

        Catch ex As Exception
            ' If Load fails before the record's ids are read, Save is disabled. A later failure (a
            ' null margin or description) leaves the ids in o, and the margin is typed again.
            If o Is Nothing OrElse o.EMIT_ID = 0 Then BtnSave.Enabled = False
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetResources()
        If action = ActionForm.CREATE Then
            Me.Text = GetResxMessage("TmtExpnMarginItemNameCreateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginItemNameCreateFrm")
        Else
            Me.Text = GetResxMessage("TmtExpnMarginItemNameUpdateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginItemNameUpdateFrm")
        End If

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")

        LblName.Text = GetResxMessage("AppProductLbl")
        LblSku.Text = GetResxMessage("AppSkuLbl")
        LblMarginValue.Text = GetResxMessage("AppValueLbl")
        GrpProductSearch.Text = GetResxMessage("GrpProducteSearch")

        BtnSave.Visible = True
    End Sub

    Private Function ValidateFields()
        Try
            ' On create, o.MAI_SKU is set only by a product search, so this forces the user to
            ' pick one. On edit the SKU came from the row and is not checked.
            If action = ActionForm.CREATE AndAlso String.IsNullOrEmpty(o.MAI_SKU) Then
                MessageBox.Show(GetResxMessage("TmtExpnMarginItemValidateProduct"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Only an empty box is rejected here. Any other text reaches BtnSave_Click as typed.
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
                ' The margin is copied before the confirmation, so it stays in o even if the user
                ' answers No.
                o.EMIT_MARGIN_VALUE = TxtMarginValue.Text

                If action = ActionForm.CREATE Then
                    If MessageBox.Show(GetResxMessage("TmtExpnMarginItemCreateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        service.TmtExpnMarginItemInsert(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginItemCreateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' After an insert the form stays open. A fresh o and cleared boxes let
                        ' another item be added, and that save needs a new search.
                        CreateObject()
                        Clean()
                    End If
                Else
                    If MessageBox.Show(GetResxMessage("TmtExpnMarginItemUpdateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        service.TmtExpnMarginItemUpdate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginItemUpdateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' An edit ends after one successful update.
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' An exception from the margin assignment or the service call is shown here, and the
            ' form stays open.
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only clears the boxes. The caller resets o separately, as after an insert.
    ''' </summary>
    Private Sub Clean()
        TxtSku.Text = String.Empty
        TxtProduct.Text = String.Empty
        TxtMarginValue.Text = String.Empty

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Dim OwnerTmp As New TMT_OWNERS
            ' The find form gets OwnerTmp, filled by service.CopyObject from the context owner,
            ' not ctx.Owner itself.
            service.CopyObject(ctx.Owner, OwnerTmp)

            Dim frm As New FindTmtItemsForm(ctx, OwnerTmp)
            Dim client As SWInventory.VMT_ITEMS_VO1
            client = frm.ShowDialog()
            frm.Dispose()
            ' Nothing means no product was picked, so o and the boxes keep their values. In edit
            ' mode a pick replaces the record's item id.
            If Not client Is Nothing Then
                o.EMIT_ITEM_ID = client.MAI_ID
                o.MAI_SKU = client.MAI_SKU
                o.MAI_DESCRIPTION = client.MAI_DESCRIPTION

                TxtSku.Text = client.MAI_SKU
                TxtProduct.Text = client.MAI_DESCRIPTION
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
