' Windows Forms dialog that creates or edits a margin value tied to an item type for the current
' owner and depot. The constructor sets captions and binds the item-type combo before Load runs.
' Load then builds the working value object: for creation it is stamped with the context's depot
' and owner, and for editing it is copied from the supplied row. Save validates the inputs, copies
' them into that object, asks for confirmation and calls the service's create or update with the
' user name. After a create the form stays open with a fresh object and cleared fields, while an
' update closes it.
Imports SW_MTCE_OBJECTS
Imports SW_MTCE_OBJECTS.VO
Imports System.Data
Imports Util 'Libreria de clases propia

Public Class CreateEditExpnMarginItemTypesForm
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As ActionForm
    ''' <summary>
    ''' Working record shared by Load, save and CreateObject; it is only assigned once Load has run.
    ''' </summary>
    Private o As VMT_EXPN_MARGIN_ITEM_TYPES_VO1
    ''' <summary>
    ''' Read only in edit mode, where it must hold the MITT_ID, MITT_MARGIN_VALUE,
    ''' MITT_ITEMTYPE_DESCRIPTION and MITT_ITEMTYPE_ID columns.
    ''' </summary>
    Private _Row As DataRow = Nothing

    Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As ActionForm, Optional ByVal Row As DataRow = Nothing)
        ' La llamada a InitializeComponent() es necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        'Maximizamos el formulario
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        service = New Service()
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        ' Runs in the constructor so the combo is already bound when Load assigns SelectedValue in
        ' edit mode.
        SetResources()


    End Sub
    Private Sub CreateObject()
        o = New VMT_EXPN_MARGIN_ITEM_TYPES_VO1
        ' New records take depot and owner from the security context; the edit branch in Load does
        ' not set these two fields.
        o.MITT_DEPOT_ID = ctx.Depot.DPT_ID
        o.MITT_OWNER_ID = ctx.Owner.OWN_ID

    End Sub

    Private Sub CreateEditExpnMarginItemTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If (action = Util.ActionForm.CREATE) Then
                CreateObject()
            Else
                o = New VMT_EXPN_MARGIN_ITEM_TYPES_VO1
                ' The CLng, CDec and CStr conversions throw on DBNull or missing columns, and the
                ' catch below shows that message instead.
                o.MITT_ID = CLng(_Row.Item("MITT_ID"))
                o.MITT_MARGIN_VALUE = CDec(_Row.Item("MITT_MARGIN_VALUE"))
                o.MITT_ITEMTYPE_DESCRIPTION = CStr(_Row.Item("MITT_ITEMTYPE_DESCRIPTION"))
                o.MITT_ITEMTYPE_ID = CLng(_Row.Item("MITT_ITEMTYPE_ID"))

                TxtValue.Text = o.MITT_MARGIN_VALUE
                ' Selects the combo entry whose ITT_ID equals the row's item type; no entry
                ' changes if none matches.
                CmbName.SelectedValue = o.MITT_ITEMTYPE_ID

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub SetResources()
        If (action = Util.ActionForm.CREATE) Then
            Me.Text = GetResxMessage("TmtExpnMarginItemTypesNameCreateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginItemTypesNameCreateFrm")
        Else
            Me.Text = GetResxMessage("TmtExpnMarginItemTypesNameUpdateFrm")
            LblTitle.Text = GetResxMessage("TmtExpnMarginItemTypesNameUpdateFrm")
        End If

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")
        GrpProductSearch.Text = GetResxMessage("GrpProducteSearch")
        LblDescription.Text = GetResxMessage("AppDescriptionLbl")
        LblValue.Text = GetResxMessage("AppValueLbl")

        Dim oT As VMT_ITEM_TYPES_VO1
        Dim collection As New List(Of VMT_ITEM_TYPES_VO1)()
        'agregar al combo vacio
        oT = New VMT_ITEM_TYPES_VO1
        oT.ITT_DESCRIPTION = "-"
        ' Placeholder at index 0 with ID 0, so the list always offers an empty choice ahead of the
        ' service's items.
        oT.ITT_ID = 0
        collection.Add(oT)
        collection.AddRange(service.TmtExpnMarginItemTypesGetCmbList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID))

        CmbName.DataSource = collection
        CmbName.DisplayMember = "ITT_DESCRIPTION"
        CmbName.ValueMember = "ITT_ID"


        CmbName.SelectedIndex = 0

        BtnSave.Visible = True
    End Sub
    Private Function ValidateFields()
        Try
            ' SelectedValue is an Object compared late-bound, so Nothing becomes 0 here and the
            ' "-" placeholder (value 0) counts as no selection.
            If (CmbName.SelectedValue = Nothing) Then
                MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesValidateItemType"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If (TxtValue.Text = String.Empty) Then
                MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesValidateMarginValue"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' IsNumeric uses the current culture, so input such as "12.5" passes here and CDec
            ' parses it on save.
            If (Not IsNumeric(TxtValue.Text)) Then
                MessageBox.Show("Debes ingresar solo numeros en el Valor", GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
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
            ' ValidateFields declares no return type, so its Boolean comes back as Object and is
            ' converted here.
            If (CBool(ValidateFields())) Then
                ' The values are copied before confirmation, so answering No leaves them in the
                ' object without saving anything.
                o.MITT_MARGIN_VALUE = CDec(TxtValue.Text)
                o.MITT_ITEMTYPE_ID = CLng(CmbName.SelectedValue)

                If (action = Util.ActionForm.CREATE) Then
                    If (MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesCreateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                        service.TmtExpnMarginItemTypesCreate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesCreateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh object replaces the saved one so the next save inserts a new
                        ' record rather than reusing it.
                        CreateObject()
                        Clean()
                    End If

                Else
                    If (MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesUpdateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes) Then
                        service.TmtExpnMarginItemTypesUpdate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtExpnMarginItemTypesUpdateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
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
        TxtValue.Text = String.Empty
        ' Value 0 reselects the "-" placeholder added in SetResources.
        CmbName.SelectedValue = 0
    End Sub
End Class
