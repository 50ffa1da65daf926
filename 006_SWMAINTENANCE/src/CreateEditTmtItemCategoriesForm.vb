''' <summary>
''' Creates or edits an item category of the current owner and depot (QueryTmtItemCategoriesForm opens it
''' with CREATE, or with EDIT and the grid row): code, name, description, the parent category and the item
''' data the category asks for, each flag saved as "Y"/"N" through TmtItemCategoriesCreate / Update.
''' </summary>
Public Class CreateEditTmtItemCategoriesForm

    ''' <summary>
    ''' Owner and depot ids taken from here both filter the parent list and stamp the saved
    ''' category.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As Util.ActionForm
    ''' <summary>
    ''' Only set in EDIT mode. Its ITC_ID removes the category from its own parent list and
    ''' identifies the record to update.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        Me.service = New Service()
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        SetResources()
    End Sub

    ''' <summary>The flag check boxes with the category column each one stands for.</summary>
    Private Function Flags() As Dictionary(Of String, CheckBox)
        ' The keys are column names of _Row and are used only when loading. BtnSave_Click sets the
        ' flags one by one with YN, so a new flag needs an entry here and an assignment there. A
        ' new dictionary is built on every call.
        Return New Dictionary(Of String, CheckBox) From {{"ITC_RSNI", ChkRsni}, {"ITC_ITEM_LOT", ChkLot}, {"ITC_ITEM_SERIAL", ChkSerial},
            {"ITC_ITEM_CREATED_DATE", ChkCreatedDate}, {"ITC_ITEM_EXPIRY_DATE", ChkExpiryDate}, {"ITC_ITEM_WEIGHING", ChkWeighing}, {"ITC_ITEM_OUTBOUND_SERIAL", ChkOutboundSerial}}
    End Function

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage(If(action = Util.ActionForm.CREATE, "TmtItemCategoriesNameCreateFrm", "TmtItemCategoriesNameUpdateFrm"))
        LblTitle.Text = Me.Text
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblRoot.Text = Util.GetResxMessage("AppRootLbl")
        ChkRsni.Text = Util.GetResxMessage("AppSerialPickingLbl")
        ChkLot.Text = Util.GetResxMessage("TmtItemsLotLbl")
        ChkSerial.Text = Util.GetResxMessage("TmtItemsSerialLbl")
        ChkCreatedDate.Text = Util.GetResxMessage("TmtItemsCreatedDateLbl")
        ChkExpiryDate.Text = Util.GetResxMessage("TmtItemsExpiryDateLbl")
        ChkWeighing.Text = Util.GetResxMessage("AppWeightLbl")
        ChkOutboundSerial.Text = Util.GetResxMessage("AppDispatchSerialsLbl")
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        GrpSearch.Text = Util.GetResxMessage("AppInformationGrp")
    End Sub

    Private Sub CreateEditTmtItemCategoriesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The parent list: "no parent" (id 0) and the other categories of the owner and depot.
            Dim Roots As New List(Of VMT_ITEM_CATEGORIES_VO2) From {New VMT_ITEM_CATEGORIES_VO2 With {.ITC_ID = 0, .ITC_NAME = Util.GetResxMessage("DdlFirstValueName")}}
            ' In CREATE mode Id is 0, so the filter drops only service entries with id 0, and the
            ' "no parent" entry added above stays. In EDIT mode it removes the category itself, so
            ' it cannot be chosen as its own parent.
            Dim Id As Long = If(_Row Is Nothing, 0L, CLng(_Row("ITC_ID")))
            Roots.AddRange(service.RootGetListType(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID).Where(Function(r) r.ITC_ID <> Id))
            ' DisplayMember and ValueMember are set before DataSource, so the binding shows
            ' ITC_NAME and returns ITC_ID from the start.
            CmbRoot.DisplayMember = "ITC_NAME"
            CmbRoot.ValueMember = "ITC_ID"
            CmbRoot.DataSource = Roots
            If action = Util.ActionForm.EDIT Then
                TxtCode.Text = _Row("ITC_CODE").ToString
                TxtName.Text = _Row("ITC_NAME").ToString
                TxtDescription.Text = _Row("ITC_DESCRIPTION").ToString
                ' A DBNull parent selects the "no parent" entry with id 0.
                CmbRoot.SelectedValue = If(IsDBNull(_Row("ITC_ROOT_ID")), 0L, CLng(_Row("ITC_ROOT_ID")))
                For Each f In Flags()
                    ' A box is checked only for exactly "Y". Any other value, including a DBNull
                    ' that turns into "", leaves it unchecked.
                    f.Value.Checked = _Row(f.Key).ToString = "Y"
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function ValidateFields() As Boolean
        ' Like the brand form, this rejects only an exactly empty box, with no Trim, and stops at
        ' the first failure.
        If TxtCode.Text = String.Empty Then
            MessageBox.Show(Util.GetResxMessage("TmtItemCategoriesValidateCode"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If TxtName.Text = String.Empty Then
            MessageBox.Show(Util.GetResxMessage("TmtItemCategoriesValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Not ValidateFields() Then Return
            Dim Key = If(action = Util.ActionForm.CREATE, "TmtItemCategoriesCreate", "TmtItemCategoriesUpdate")
            ' The question comes before anything is built, so answering No changes nothing.
            If MessageBox.Show(Util.GetResxMessage(Key & "Confirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
            ' SelectedValue is the chosen ITC_ID. For example, parent 15 is saved as 15, while 0
            ' ("no parent") is saved as an empty Long? (null).
            Dim Root = CLng(CmbRoot.SelectedValue)
            Dim YN = Function(c As CheckBox) If(c.Checked, "Y", "N")
            ' A new object is built from the controls on every save. For an update the category id
            ' is not set on it but is passed separately from _Row.
            Dim o As New VMT_ITEM_CATEGORIES_VO1 With {.ITC_OWNER_ID = ctx.Owner.OWN_ID, .ITC_DEPOT_ID = ctx.Depot.DPT_ID, .ITC_CODE = TxtCode.Text, .ITC_NAME = TxtName.Text,
                .ITC_DESCRIPTION = TxtDescription.Text, .ITC_ROOT_ID = If(Root = 0, New Long?, Root), .ITC_RSNI = YN(ChkRsni), .ITC_ITEM_LOT = YN(ChkLot),
                .ITC_ITEM_SERIAL = YN(ChkSerial), .ITC_ITEM_CREATED_DATE = YN(ChkCreatedDate), .ITC_ITEM_EXPIRY_DATE = YN(ChkExpiryDate),
                .ITC_ITEM_WEIGHING = YN(ChkWeighing), .ITC_ITEM_OUTBOUND_SERIAL = YN(ChkOutboundSerial)}
            If action = Util.ActionForm.CREATE Then
                service.TmtItemCategoriesCreate(o, ctx.UserName)
            Else
                service.TmtItemCategoriesUpdate(CLng(_Row("ITC_ID")), o, ctx.UserName)
            End If
            MessageBox.Show(Util.GetResxMessage(Key & "Message"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting OK lets a caller that used ShowDialog see that a save happened. Unlike the
            ' brand form, both modes close after success.
            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On a failed create or update the form stays open with the entered values, and
            ' DialogResult is not set.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing here sets no DialogResult, so a modal caller gets Cancel.
        Me.Close()
    End Sub
End Class
