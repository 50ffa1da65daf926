' Creates or edits one restriction attribute record through a WinForms dialog. On Edit, the
' constructor copies a grid DataRow into a view object. Load sets the titles and starts a
' background worker that fetches the data types, states and task types. Its completion handler
' binds those lists and, for Edit, loads the record. Changing the task type refetches the object
' list, and changing the object refills the column-name list. Two flags, FlatLoad and
' FlatTaskType, gate these cascading handlers during startup binding. Save validates the form,
' including a per-object duplicate-name check, asks for confirmation, then sends the entity to the
' service for create or update.
Imports System.Data.Entity.Core
Imports System.ComponentModel
Imports System.Resources

Public Class CreateEditTmtRestAttributesForm_Mod

#Region "Declaraciones"
    ''' <summary>
    ''' Its UserName is passed to the service on every create and update, as the user of the change.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Source row for Edit only; every column read in the constructor must exist in it.
    ''' </summary>
    Private _Row As DataRow = Nothing
    Dim Context As MaintenanceContext
    ''' <summary>
    ''' Every read and write in this form goes through this service instance.
    ''' </summary>
    Private Service As IService = New Service
    Private Action As ActionForm
    ''' <summary>
    ''' Entity sent to the service; LoadData sets its RSA_ID on Edit so the update targets the
    ''' existing record, while on Create RSA_ID is left at its default.
    ''' </summary>
    Private oAttributes As TMT_RESTRICTION_ATTRIBUTES
    ''' <summary>
    ''' Snapshot of the edited record; on Create it is an empty instance and is not consulted by the
    ''' duplicate check.
    ''' </summary>
    Private o As VMT_REST_ATTRIBUTES_VO1
    ''' <summary>
    ''' Stays False until the worker completion handler finishes, so binding or setting CmbTypeTask
    ''' during startup only clears the object list instead of querying the service.
    ''' </summary>
    Private FlatLoad As Boolean
    ''' <summary>
    ''' FlatTaskType is True only after the object list has been filled, by a task-type change or
    ''' by LoadData. Until then, object changes clear the column names instead of loading them.
    ''' </summary>
    Private FlatTaskType As Boolean
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' These four lists are filled on the worker thread and bound only in the completion handler;
    ''' Objects is later replaced by the task-type-filtered list.
    ''' </summary>
    Dim StateTypes As List(Of ComboItemDto)
    Dim Objects As List(Of TMT_RESTRICTION_OBJECTS)
    Dim DataTypes As List(Of TMT_RESTRICTION_DATATYPES)
    Dim TaskTypes As List(Of TMT_TASK_TYPES)
#End Region

#Region "Inicio"
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As ActionForm, Optional ByVal Row As DataRow = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        _Row = Row
        Me.Action = Action

        SetResources()
        Context = New MaintenanceContext
        oAttributes = New TMT_RESTRICTION_ATTRIBUTES

        ' On Create the view object stays empty; on Edit it mirrors the grid row, and LoadData
        ' later pushes its values into the controls.
        Select Case Action
            Case ActionForm.Create
                o = New VMT_REST_ATTRIBUTES_VO1
            Case ActionForm.Edit
                o = New VMT_REST_ATTRIBUTES_VO1
                o.RDT_ALIAS = _Row("RDT_ALIAS")
                o.RDT_NAME = _Row("RDT_NAME")
                o.RDT_QUOTE = _Row("RDT_QUOTE")
                o.RSA_ALIAS = _Row("RSA_ALIAS")
                o.RSA_DATA_TYPE_ID = _Row("RSA_DATA_TYPE_ID")
                o.RSA_DESCRIPTION = _Row("RSA_DESCRIPTION")
                o.RSA_ID = _Row("RSA_ID")
                o.RSA_NAME = _Row("RSA_NAME")
                o.RSA_OBJECT_ID = _Row("RSA_OBJECT_ID")
                o.RSA_QUERYABLE = _Row("RSA_QUERYABLE")
                o.RSA_STATE = _Row("RSA_STATE")
                o.RSO_ALIAS = _Row("RSO_ALIAS")
                o.RSO_DESCRIPTION = _Row("RSO_DESCRIPTION")
                o.RSO_NAME = _Row("RSO_NAME")
                o.RSO_STATE = _Row("RSO_STATE")
                o.TTT_ID = _Row("TTT_ID")
                o.TTT_NAME = _Row("TTT_NAME")
                o.TTT_STATE = _Row("TTT_STATE")
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already running, so a call while busy is ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub
#Region "BackgroundWorker1"
    ''' <summary>
    ''' Runs off the UI thread and only calls the service, never touching controls; a rethrown
    ''' exception surfaces as e.Error in the completion handler.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            ' The list fetched here is never bound; CmbObject is always filled by a
            ' task-type-filtered fetch instead.
            Objects = Service.TmtRestrictionObjectsGetCList(Nothing)
            DataTypes = Service.TmtRestDataTypesGetCList()
            StateTypes = Service.TlyStateTypes()
            TaskTypes = Service.TmtTaskTypesGetByCList()
        Catch
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the UI thread. On e.Error it shows the message and returns, but Finally still opens
    ''' the gate and resets the cursor, leaving the combos unbound.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            If e.Error IsNot Nothing Then MessageBox.Show(e.Error.Message) : Return
            CmbDataType.DataSource = DataTypes.ToArray
            CmbDataType.DisplayMember = "RDT_ALIAS"
            CmbDataType.ValueMember = "RDT_ID"
            ' Needs at least one row: with an empty list, setting index 0 throws and the Catch
            ' rethrows it.
            CmbDataType.SelectedIndex = 0
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0
            ' Binding fires CmbTypeTask_SelectedIndexChanged while FlatLoad is still False, so
            ' that call only clears the object list.
            CmbTypeTask.DataSource = TaskTypes.ToArray
            CmbTypeTask.DisplayMember = "TTT_NAME"
            CmbTypeTask.ValueMember = "TTT_ID"
            CmbTypeTask.SelectedIndex = 0

            ' Runs before FlatLoad is set, so the task-type change LoadData makes does not trigger
            ' the cascade.
            If Action = ActionForm.Edit Then LoadData()

        Catch ex As Exception
            Throw
        Finally
            FlatLoad = True
            ' On Create the first task type was selected while the gate was closed, so the handler
            ' is called by hand to load its objects and columns; on Edit, LoadData has already
            ' done this.
            If Action = ActionForm.Create Then CmbTypeTask_SelectedIndexChanged(CmbTypeTask, EventArgs.Empty)
            CmbTypeTask.Focus()
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Sets the controls in cascade order: task type, then objects for that type, then the object,
    ''' then its columns. Setting CmbObject's source and value fires its handler while FlatTaskType
    ''' is False, which clears CmbName; the explicit fill below then repopulates it.
    ''' </summary>
    Private Sub LoadData()
        ' Without this, Save's update would carry no record id.
        oAttributes.RSA_ID = o.RSA_ID
        TxtAlias.Text = o.RSA_ALIAS
        TxtDescription.Text = o.RSA_DESCRIPTION
        CmbTypeTask.SelectedValue = o.TTT_ID

        Objects = Service.TmtRestrictionObjectsGetCList(CmbTypeTask.SelectedValue)
        CmbObject.DataSource = Objects.ToArray
        CmbObject.DisplayMember = "RSO_ALIAS"
        CmbObject.ValueMember = "RSO_ID"

        CmbObject.SelectedValue = o.RSA_OBJECT_ID
        Dim Object_ As VMT_RESTRICTION_OBJECTS_VO2
        ' The object's RSO_NAME is the table whose columns become the choices for the attribute
        ' name.
        Object_ = Service.TmtRestrictionObjectsGetById(CmbObject.SelectedValue)
        CmbName.DataSource = Service.TmtTableNamesGetCListColumns(Object_.RSO_NAME)
        CmbName.DisplayMember = "Display"
        CmbName.ValueMember = "Value"
        CmbName.SelectedValue = o.RSA_NAME
        ' From here on, a user change of object reloads the column list instead of clearing it.
        FlatTaskType = True

        CmbDataType.SelectedValue = o.RSA_DATA_TYPE_ID

        CmbState.SelectedValue = o.RSA_STATE

        ' Only "Y" checks the box; any other stored value shows as unchecked.
        ChkQuery.Checked = IIf(o.RSA_QUERYABLE = "Y", True, False)
        NameChkQuery()

        ' Runs only from LoadData, so the inactive-object warning appears only on Edit.
        StateInactive()
    End Sub

    Private Sub StateInactive()

        Try
            Dim bool As Boolean = True
            Dim msg As String = ""

            Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                If o.RSO_STATE = PrivaTo.Util.StateMaintenance.I.ToString Then
                    msg += "" + resourceSet.GetString("TmtRestAttributesStateObjectInactiveAlert") + " [" & o.RSO_ALIAS & "]." & vbLf
                    bool = False
                End If

                If bool = False Then
                    MessageBox.Show(msg, resourceSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If

            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed texts from the language resource file. ChkQuery starts with the "No" label to
    ''' match its unchecked default, and NameChkQuery switches it afterwards.
    ''' </summary>
    Private Sub SetResources()
        Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Name = resourceSet.GetString("TmtRestAttributesNameFrm")
            BtnSave.Text = resourceSet.GetString("AppSaveBtn")
            BtnClose.Text = resourceSet.GetString("AppCloseBtn")
            LblName.Text = resourceSet.GetString("TmtRestAttributesNameLbl")
            LblAlias.Text = resourceSet.GetString("TmtRestAttributesAliasLbl")
            LblObject.Text = resourceSet.GetString("TmtRestObjectNameLbl")
            LblDataType.Text = resourceSet.GetString("TmtRestDataTypeNameLbl")
            LblState.Text = resourceSet.GetString("TmtRestAttributesStateLbl")
            LblDescription.Text = resourceSet.GetString("TmtRestAttributesDescriptionLbl")
            LblQueryable.Text = resourceSet.GetString("TmtRestAttributesQueryableLbl")
            ChkQuery.Text = resourceSet.GetString("TmtRestAttributesQueryableNoLbl")
            LblTask.Text = resourceSet.GetString("TlyTaskTypeNameLbl")

            LblPathMenu.Text = resourceSet.GetString("TmtRestAttributesPathMenuLbl")

        End Using
    End Sub
#Region "LoadData"
    ''' <summary>
    ''' The title depends on Action. Both gates are closed here, before the worker starts, so no
    ''' cascade runs during binding.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case ActionForm.Create
                        Me.Text = resourceSet.GetString("TmtRestAttributesTitleCreateLbl")
                        LblTitle.Text = resourceSet.GetString("TmtRestAttributesTitleCreateLbl")
                    Case ActionForm.Edit
                        Me.Text = resourceSet.GetString("TmtRestAttributesTitleEditLbl")
                        LblTitle.Text = resourceSet.GetString("TmtRestAttributesTitleEditLbl")
                End Select
            End Using

            FlatLoad = False
            FlatTaskType = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' FlatLoad is cleared again after starting the worker. The completion handler runs on the UI
    ''' thread only after Load returns, so its setting of FlatLoad to True still comes last.
    ''' </summary>
    Private Sub CreateEditTmtRestAttributesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForms()

            StartWorker1()
            FlatLoad = False
        Catch ex As Exception
            Throw
        Finally
            ' If the worker is running, the wait cursor is left for the completion handler to
            ' reset.
            If Not BackgroundWorker1.IsBusy Then Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region "Funciones"
    ''' <summary>
    ''' Copies the current control values into the entity. Service exceptions are rethrown out of
    ''' BtnSave_Click, so the success message and the closing of the form are skipped.
    ''' </summary>
    Private Sub Save()

        Try

            oAttributes.RSA_NAME = CmbName.SelectedValue
            oAttributes.RSA_ALIAS = TxtAlias.Text
            oAttributes.RSA_DESCRIPTION = TxtDescription.Text
            oAttributes.RSA_OBJECT_ID = CmbObject.SelectedValue
            oAttributes.RSA_DATA_TYPE_ID = CmbDataType.SelectedValue
            oAttributes.RSA_STATE = CmbState.SelectedValue
            ' Stored as "Y"/"N", the same encoding LoadData reads back.
            oAttributes.RSA_QUERYABLE = IIf(ChkQuery.Checked, "Y", "N")

            Select Case Action
                Case ActionForm.Create
                    Service.TmtRestAttributesCreate(oAttributes, ctx.UserName)
                Case ActionForm.Edit
                    Service.TmtRestAttributesUpdate(oAttributes, ctx.UserName)
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs every check, collects one line per failure, and shows them together in a single
    ''' message. Returns False if any check failed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim bool As Boolean = True
        Dim msg As String = ""

        Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            If CmbName.SelectedValue = "" Then
                msg += "" + resourceSet.GetString("TmtRestAttributesNameAlert") + vbLf
                bool = False
            End If

            If TxtAlias.Text = "" Then
                msg += "" + resourceSet.GetString("TmtRestAttributesAliasAlert") + vbLf
                bool = False
            End If

            If TxtDescription.Text.Trim() = "" Then
                msg += "" + resourceSet.GetString("TmtRestAttributesDescriptionAlert") + vbLf
                bool = False
            End If

            If CmbObject.SelectedValue = 0 Then
                msg += "" + resourceSet.GetString("TmtRestAttributesObjectAlert") + vbLf
                bool = False
            End If

            If CmbDataType.SelectedValue = 0 Then
                msg += "" + resourceSet.GetString("TmtRestAttributesDataTypeAlert") + vbLf
                bool = False
            End If

            If CmbState.SelectedValue = "" Then
                msg += "" + resourceSet.GetString("TmtRestAttributesStateAlert") + vbLf
                bool = False
            End If

            ' Looks up an attribute with the same column name under the selected object. This runs
            ' even when earlier checks failed.
            Dim Existing As VMT_REST_ATTRIBUTES_VO1 = Service.TmtRestAttributesGetByName(CmbObject.SelectedValue, CmbName.SelectedValue)

            If Existing IsNot Nothing Then
                If Action = 0 Then  ''Cuando se está creando
                    msg += "" + resourceSet.GetString("TmtRestAttributesNameDuplicatedAlert") + vbLf
                    bool = False
                ElseIf Action = ActionForm.Edit AndAlso Not Existing.RSA_ID = o.RSA_ID Then
                    msg += "" + resourceSet.GetString("TmtRestAttributesNameDuplicatedAlert") + vbLf
                    bool = False
                End If
            End If

            If bool = False Then
                MessageBox.Show(msg, resourceSet.GetString("TmtRestrictionAttributesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using

        Return bool
    End Function
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Flow: validate, ask Yes/No, save, report, then close. Answering No keeps the form open with
    ''' its values.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim bool As Boolean = ValidateForm()

        If bool Then
            Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Dim message As String = IIf(Action = ActionForm.Create,
                        resourceSet.GetString("TmtRestAttributesMsgBoxConfirm1Alert"),
                        resourceSet.GetString("TmtRestAttributesMsgBoxConfirm2Alert"))

                Dim msgBox As DialogResult = MessageBox.Show(message,
                resourceSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"),
                MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button1)

                If msgBox = DialogResult.Yes Then

                    Save()

                    Select Case Action
                        Case ActionForm.Create
                            MessageBox.Show(resourceSet.GetString("TmtRestAttributesCreatedAlert"), resourceSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case ActionForm.Edit
                            MessageBox.Show(resourceSet.GetString("TmtRestAttributesEditedAlert"), resourceSet.GetString("TmtRestAttributesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' Signals to the opener that a record was written; BtnClose closes without
                    ' setting this.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End Using

        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When the gate is open and an object is selected, replaces CmbName with that object's table
    ''' columns; otherwise it clears the list. A service error also clears the list and shows the
    ''' message instead of propagating.
    ''' </summary>
    Private Sub CmbObject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbObject.SelectedIndexChanged
        Try
            If FlatTaskType AndAlso CmbObject.SelectedValue IsNot Nothing Then
                Dim Object_ As VMT_RESTRICTION_OBJECTS_VO2 = Service.TmtRestrictionObjectsGetById(CmbObject.SelectedValue)
                CmbName.DataSource = Service.TmtTableNamesGetCListColumns(Object_.RSO_NAME)
                CmbName.DisplayMember = "Display"
                CmbName.ValueMember = "Value"
            Else
                CleanList(2)
            End If
        Catch ex As Exception
            CleanList(2)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the checkbox label in step with its state; it is called directly by LoadData as well
    ''' as from CheckedChanged.
    ''' </summary>
    Private Sub NameChkQuery()
        Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            If ChkQuery.Checked Then
                ChkQuery.Text = resourceSet.GetString("TmtRestAttributesQueryableYesLbl")
            Else
                ChkQuery.Text = resourceSet.GetString("TmtRestAttributesQueryableNoLbl")
            End If
        End Using
    End Sub

    Private Sub ChkQuery_CheckedChanged(sender As Object, e As EventArgs) Handles ChkQuery.CheckedChanged
        NameChkQuery()
    End Sub


    ''' <summary>
    ''' Refetches the objects for the chosen task type and selects the first one. It then opens
    ''' FlatTaskType and calls the object handler directly, since events raised during binding ran
    ''' with the gate closed. With zero objects, SelectedValue is Nothing and the object handler
    ''' clears CmbName.
    ''' </summary>
    Private Sub CmbTypeTask_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTypeTask.SelectedIndexChanged

        Try
            If CmbTypeTask.SelectedValue IsNot Nothing AndAlso FlatLoad Then
                Objects = Service.TmtRestrictionObjectsGetCList(CmbTypeTask.SelectedValue)
                CmbObject.DataSource = Objects.ToArray
                CmbObject.DisplayMember = "RSO_ALIAS"
                CmbObject.ValueMember = "RSO_ID"
                If Objects.Count > 0 Then CmbObject.SelectedIndex = 0

                FlatTaskType = True
                CmbObject_SelectedIndexChanged(CmbObject, EventArgs.Empty)
            Else
                ' Reached while FlatLoad is False or no task type is selected, and also closes the
                ' object gate.
                CleanList(1)
                FlatTaskType = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Level 1 clears the object list and Level 2 clears the column-name list; any other value does
    ''' nothing. DataSource is detached first because a bound ComboBox rejects changes to Items.
    ''' </summary>
    Private Sub CleanList(ByVal Level As Long)

        Select Case Level
            Case 1
                CmbObject.DataSource = Nothing
                CmbObject.Items.Clear()
                CmbObject.Text = ""
            Case 2
                CmbName.DataSource = Nothing
                CmbName.Items.Clear()
                CmbName.Text = ""
        End Select

    End Sub


#End Region

End Class
