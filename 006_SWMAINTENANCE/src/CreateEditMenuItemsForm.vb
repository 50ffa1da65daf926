' Lets a user create or edit one menu item record in a maximized form. The constructor sets
' captions and binds the assembly and type lists. Load then builds the root tree and, when
' editing, copies the passed DataRow into the value object o and into the controls. Saving first
' validates the controls according to the selected type. It then copies them back into o and,
' after a Yes confirmation, sends o with the user name from ctx to the service's create or update
' call. The type selection also decides which controls are enabled, matching the fields that
' validation requires for each type.
Imports SW_MTCE_OBJECTS
Imports FensaLia
Imports SW_MAINTENANCE.Util

Public Class CreateEditMenuItemsForm

    Private ctx As SecurityContext
    Private service As IService
    Private action As ActionForm
    ''' <summary>
    ''' Value object sent to the service on save. In edit mode it carries MIT_ID from the row, so
    ''' the update addresses that record. After each create it is replaced by a fresh instance.
    ''' </summary>
    Private o As VMT_MENU_ITEMS_VO1 = New VMT_MENU_ITEMS_VO1
    ''' <summary>
    ''' Row of the item being edited; it stays Nothing when creating. CmbRoot_Click also uses this
    ''' to decide whether to select a stored root.
    ''' </summary>
    Private _Row As DataRow = Nothing
    Dim context As New MaintenanceContext
    ''' <summary>
    ''' SetResources runs here, before Load, so both combo boxes already have data sources when Load
    ''' assigns their SelectedValue in edit mode.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext, action As ActionForm, Optional Row As DataRow = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized

        service = New Service
        Me.ctx = ctx
        Me.action = action
        _Row = Row
        SetResources()

    End Sub
    Private Sub CreateObject()

        o = New VMT_MENU_ITEMS_VO1

    End Sub
    Private Sub CreateEditMenuItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Called with a Nothing sender so the tree is built and the edited row's root, if any,
            ' is selected without restoring an earlier pick.
            CmbRoot_Click(Nothing, Nothing)
            If action = ActionForm.CREATE Then
                CreateObject()
            Else
                o = New VMT_MENU_ITEMS_VO1

                ' DBNull columns are mapped to Nothing, but MIT_ID, MIT_NAME, MIT_TYPE_ID,
                ' MIT_SEQUENCE, MIT_INSTANCES and MIT_SHOWDIALOG are read without that check, so
                ' the row must hold values there.
                o.MIT_ID = _Row("MIT_ID")
                o.MIT_NAME = _Row("MIT_NAME")
                o.MIT_ASSEMBLY_NAME = If(IsDBNull(_Row("MIT_ASSEMBLY_NAME")), Nothing, _Row("MIT_ASSEMBLY_NAME"))
                o.MIT_OBJECT_NAME = If(IsDBNull(_Row("MIT_OBJECT_NAME")), Nothing, _Row("MIT_OBJECT_NAME"))
                o.MIT_ROOT_ID = If(IsDBNull(_Row("MIT_ROOT_ID")), Nothing, _Row("MIT_ROOT_ID"))
                o.MIT_TYPE_ID = _Row("MIT_TYPE_ID")
                o.MIT_SEQUENCE = CDec(_Row("MIT_SEQUENCE"))
                o.MIT_INSTANCES = CDec(_Row("MIT_INSTANCES"))
                o.MIT_SHOWDIALOG = _Row("MIT_SHOWDIALOG")
                o.TAS_ALIAS = If(IsDBNull(_Row("TAS_ALIAS")), Nothing, _Row("TAS_ALIAS"))

                TxtName.Text = o.MIT_NAME
                TxtResource.Text = o.MIT_OBJECT_NAME
                TxtSequence.Text = o.MIT_SEQUENCE
                ' The flag is stored as "Y" or "N" by BtnSave_Click; any other stored value leaves
                ' the box unchecked.
                ChkDialog.Checked = (o.MIT_SHOWDIALOG = "Y")
                NumInstance.Value = o.MIT_INSTANCES
                CmbAssembly.SelectedValue = o.MIT_ASSEMBLY_NAME
                ' The type is assigned last. When it differs from the default first entry,
                ' SelectedIndexChanged fires and enables or disables the resource, assembly and
                ' dialog controls for this item.
                CmbType1.SelectedValue = o.MIT_TYPE_ID

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub SetResources()

        If action = ActionForm.CREATE Then
            Me.Text = GetResxMessage("TmtMenuItemsNameCreateFrm")
            LblTitle.Text = GetResxMessage("TmtMenuItemsNameCreateFrm")
        Else
            Me.Text = GetResxMessage("TmtMenuItemsNameUpdateFrm")
            LblTitle.Text = GetResxMessage("TmtMenuItemsNameUpdateFrm")
        End If

        LblName.Text = GetResxMessage("AppNameLbl")
        LblAssembly.Text = GetResxMessage("AppAssemblyNameLbl")
        LblResource.Text = GetResxMessage("AppResourceLbl")
        LblType.Text = GetResxMessage("AppTypeLbl")
        LblRoot.Text = GetResxMessage("AppRootLbl")
        LblSequence.Text = GetResxMessage("AppSequenceLbl")
        LblInstance.Text = GetResxMessage("AppInstanceLbl")
        LblDialog.Text = GetResxMessage("AppDialogLbl")

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")
        GrpInformacion.Text = GetResxMessage("AppInformationGrp")

        ' Setting SelectedIndex to 0 picks the first entry by default. On an empty list that
        ' assignment throws, and since this runs from the constructor nothing here catches it.
        CmbAssembly.DataSource = service.TmtMenuItemsAssembliesGetCmbList
        CmbAssembly.DisplayMember = "TAS_ALIAS"
        CmbAssembly.ValueMember = "TAS_NAME"
        CmbAssembly.SelectedIndex = 0

        ' Here the members are set before DataSource, so binding uses MIT_ID as the value from the
        ' start. SelectedIndexChanged may fire during binding.
        CmbType1.DisplayMember = "MIT_NAME"
        CmbType1.ValueMember = "MIT_ID"
        CmbType1.DataSource = service.TmtMenuItemsTypeGetCmbList
        CmbType1.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Returns True only when every field required for the selected type is filled. Type 1 needs
    ''' name, assembly, resource, type, root and sequence; type 2 needs name, type, root and
    ''' sequence. Any other type value passes unchecked. The first missing field shows its message
    ''' and ends the check.
    ''' </summary>
    Private Function ValidateFields()

        Try

            If CmbType1.SelectedValue = 1 Then

                If TxtName.Text = String.Empty Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateName"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If CmbAssembly.SelectedValue = Nothing Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateAssembly"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If TxtResource.Text = String.Empty Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateResource"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If CmbType1.SelectedValue = Nothing Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateType"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If CmbRoot.CCLSelectedValue = Nothing Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateRoot"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' The sequence is only checked for being non-empty; whether it is numeric is not
                ' tested here.
                If TxtSequence.Text = String.Empty Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateSequence"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If


            ElseIf CmbType1.SelectedValue = 2 Then

                If TxtName.Text = String.Empty Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateName"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If CmbType1.SelectedValue = Nothing Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateType"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If CmbRoot.CCLSelectedValue = Nothing Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateRoot"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If TxtSequence.Text = String.Empty Then
                    MessageBox.Show(GetResxMessage("TmtMenuItemsValidateSequence"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            End If

            Return True


        Catch ex As Exception
            ' A failure while comparing the selected values counts as invalid once the message is
            ' shown.
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try


    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try

            If ValidateFields() Then

                ' Control values overwrite o, so in edit mode fields not shown on the form, such
                ' as MIT_ID and TAS_ALIAS, keep what Load read from the row.
                o.MIT_SHOWDIALOG = IIf(ChkDialog.Checked = True, "Y", "N")
                o.MIT_NAME = TxtName.Text
                o.MIT_OBJECT_NAME = TxtResource.Text
                o.MIT_TYPE_ID = CmbType1.SelectedValue
                o.MIT_ROOT_ID = CmbRoot.CCLSelectedValue

                ' The text goes straight into the sequence. A value that cannot be converted
                ' throws and is reported by the Catch below, and nothing is saved.
                o.MIT_SEQUENCE = TxtSequence.Text
                o.MIT_INSTANCES = NumInstance.Value
                o.MIT_OBJECT_TYPE = "WF"

                ' Type 2 items store an empty assembly name. The resource text is still copied
                ' above even though its box is disabled for that type.
                If CmbType1.SelectedValue = 2 Then
                    o.MIT_ASSEMBLY_NAME = ""
                Else
                    o.MIT_ASSEMBLY_NAME = CmbAssembly.SelectedValue
                End If

                o.MIT_TYPE_ID = CmbType1.SelectedValue

                If action = ActionForm.CREATE Then

                    If MessageBox.Show(GetResxMessage("TmtMenuItemsCreateConfirm"),
                                       GetResxMessage("AppMessageConfirm"),
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        ' After a create the form stays open with its controls filled. Replacing o
                        ' afterwards means the next save sends a new object rather than the one
                        ' just created.
                        service.TmtMenuItemsCreate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtMenuItemsCreateMessage"),
                                        GetResxMessage("AppMessage"),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button1)

                        CreateObject()

                    End If

                Else

                    If MessageBox.Show(GetResxMessage("TmtMenuItemsUpdateConfirm"),
                                   GetResxMessage("AppMessageConfirm"),
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        service.TmtMenuItemsUpdate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtMenuItemsUpdateMessage"),
                                        GetResxMessage("AppMessage"),
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button1)
                        ' After an update the form closes, so a second update cannot be sent from
                        ' the same form.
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


    End Sub

    Private Sub CmbType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbType1.SelectedIndexChanged

        ' Type 2 disables the controls that ValidateFields ignores for it, and type 1 enables
        ' them. Any other value leaves their state unchanged.
        If CmbType1.SelectedValue = 2 Then
            TxtResource.Enabled = False
            CmbAssembly.Enabled = False
            ChkDialog.Enabled = False
        ElseIf CmbType1.SelectedValue = 1 Then
            TxtResource.Enabled = True
            CmbAssembly.Enabled = True
            ChkDialog.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Each click reloads the list from the service and resets the selection to "0", or to the
    ''' edited row's root; on a user click the pick made before the reload is then restored.
    ''' </summary>
    Private Sub CmbRoot_Click(sender As Object, e As EventArgs) Handles CmbRoot.Click

        Dim zones As List(Of VMT_MENU_ITEMS_VO1)
        Try
            ' Captured before the nodes are cleared, because clearing can lose the current
            ' selection.
            Dim previous As Object = CmbRoot.CCLSelectedValue

            zones = service.TmtMenuItemsRootGetCmbList()
            CmbRoot.NodesClear()
            ' The default node with value "0" is the parent of the whole tree, and entries without
            ' a root hang from it.
            CmbRoot.InsertNode(CmbRoot.CCLDefaultNodeName, CmbRoot.CCLDefaultNodeValue, "0")
            For indexList As Integer = 0 To zones.Count - 1
                ' Each entry is placed under the node whose value equals its MIT_ROOT_ID; a top-level
                ' menu (no MIT_ROOT_ID) under "0", as MenuFrm places it.
                CmbRoot.InsertNode(zones(indexList).MIT_NAME, zones(indexList).MIT_ID, If(zones(indexList).MIT_ROOT_ID, 0).ToString)
            Next
            CmbRoot.CreateNodes("0", Nothing)
            CmbRoot.ExpandAllNodes()
            CmbRoot.CCLSelectedValue = "0"
            ' DBNull.ToString gives an empty string, so an edited top-level item selects "" rather
            ' than "0".
            If Not _Row Is Nothing Then CmbRoot.CCLSelectedValue = _Row("MIT_ROOT_ID").ToString()
            ' Only a real click restores the earlier pick, overriding both defaults above; the
            ' Load call passes Nothing and skips this.
            If sender IsNot Nothing AndAlso previous IsNot Nothing Then CmbRoot.CCLSelectedValue = previous
            CmbRoot.BringToFront()

        Catch ex As Exception
            ' Errors here are shown through CCLUtilidades.ShowError rather than the MessageBox
            ' used elsewhere, and the tree may be left partly filled.
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

End Class
