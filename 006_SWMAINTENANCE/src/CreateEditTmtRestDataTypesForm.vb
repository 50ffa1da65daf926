' Drives a dialog that creates or edits one restriction data type record with a name, an alias and
' a Y/N quote flag. The constructor fixes the mode, and the Load handler sets the mode-specific
' titles and then starts a background worker. In edit mode, that worker's completion handler
' copies the passed record into the controls. On Save, the inputs are validated and the user
' confirms. The controls are then written into a separate working entity, which goes to the
' service's create or update call along with the security context's user name.
Imports PrivaTo

Public Class CreateEditTmtRestDataTypesForm
    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    Private Service As IService = New Service
    Private Action As Util.ActionForm
    ''' <summary>
    ''' Working entity that Save fills and sends to the service; in edit mode it receives only the
    ''' ID from the record held in o, and the other fields come from the controls.
    ''' </summary>
    Private oDataType As TMT_RESTRICTION_DATATYPES
    Private o As TMT_RESTRICTION_DATATYPES
    ''' <summary>
    ''' Action decides everything later: Create gives o an empty entity, Edit keeps the caller's
    ''' record in o. The resource labels are set here, before the form is shown.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, _
                   ByVal Action As Util.ActionForm, _
                   Optional _o As TMT_RESTRICTION_DATATYPES = Nothing)
        InitializeComponent()
        ctx = _ctx
        Me.Action = Action
        SetResources()
        '<Entities> 
        Context = New MaintenanceContext
        oDataType = New TMT_RESTRICTION_DATATYPES

        '</Entities>
        Select Case Action
            Case Util.ActionForm.Create
                'CREATE CLASS (return empty object)
                o = New TMT_RESTRICTION_DATATYPES
            Case Util.ActionForm.Edit
                'EDIT CLASS
                o = _o
        End Select
    End Sub
    ''' <summary>
    ''' Background
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Guard against a second RunWorkerAsync while one is pending, which BackgroundWorker rejects
    ''' with an exception.
    ''' </summary>
    Public Sub StartWorker1()
        'verifies if the backgroundworker is not running before starting the process
        If BackgroundWorker1.IsBusy = True Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundWorker1.DoWork
        Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' In edit mode this is where the record reaches the controls, after the Load handler has
    ''' already set the titles.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If Action = Util.ActionForm.Edit Then
                LoadData()
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Focus and cursor are reset whether or not loading succeeded.
            TxtName.Focus()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Copying RDT_ID here is what lets the later update call target the edited record, since Save
    ''' copies only name, alias and quote.
    ''' </summary>
    Private Sub LoadData()
        oDataType.RDT_ID = o.RDT_ID
        TxtName.Text = o.RDT_NAME
        TxtAlias.Text = o.RDT_ALIAS
        ' Only the exact value "Y" ticks the box; any other value, including "N", leaves it clear.
        ChkQuote.Checked = IIf(o.RDT_QUOTE = "Y", True, False)
    End Sub
    ''' <summary>
    ''' Every string comes from langFile by key, and the resource set is disposed when the Using
    ''' block ends.
    ''' </summary>
    Private Sub SetResources()
        Using resxenum As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Name = resxenum.GetString("TmtRestrictionObjectsNameFrm")
            '<Buttons>
            BtnSave.Text = resxenum.GetString("AppSaveBtn")
            BtnClose.Text = resxenum.GetString("AppCloseBtn")
            '</Buttons>

            '<Labels>
            LblName.Text = resxenum.GetString("TmtRestDataTypesNameLbl")
            LblAlias.Text = resxenum.GetString("TmtRestDataTypesAliasLbl")
            LblQuote.Text = resxenum.GetString("TmtRestDataTypesQuoteLbl")
            ChkQuote.Text = resxenum.GetString("TmtRestDataTypesYesLbl")
            LblPathMenu.Text = resxenum.GetString("TmtRestDataTypesPathMenuLbl")
            '</Labels>
        End Using
    End Sub
    ''' <summary>
    ''' The wait cursor is restored in Finally as soon as the worker is started; the completion
    ''' handler sets it again later.
    ''' </summary>
    Private Sub CreateEditTmtRestrictionObjectsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Exceptions from the service propagate to the Save button handler, so no success message is
    ''' shown and the form stays open.
    ''' </summary>
    Private Sub Save()
        Try
            oDataType.RDT_NAME = TxtName.Text
            oDataType.RDT_ALIAS = TxtAlias.Text
            ' Stored as "Y" when ticked and "N" otherwise, the same values LoadData reads.
            oDataType.RDT_QUOTE = IIf(ChkQuote.Checked = True, "Y", "N")

            Select Case Action
                Case Util.ActionForm.Create
                    Service.TmtRestDataTypesCreate(oDataType, ctx.UserName)
                Case Util.ActionForm.Edit
                    Service.TmtRestDataTypesUpdate(oDataType, ctx.UserName)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs every check before returning, appending one localized line per failure so that all
    ''' problems appear in a single message box.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim ifValid As Boolean = True
        Dim message As String = ""
        Using resxenum As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

            ' Only an exactly empty string counts as missing; text made of spaces passes.
            If TxtName.Text = "" Then
                message &= resxenum.GetString("TmtRestDataTypesNameAlert") & vbLf
                ifValid = False
            Else
                Dim oDataType2 As TMT_RESTRICTION_DATATYPES
                oDataType2 = Service.TmtRestDataTypesGetByName(TxtName.Text)
                If Not oDataType2 Is Nothing Then
                    If Action = Util.ActionForm.Create Then
                        message &= resxenum.GetString("TmtRestDataTypesNameDuplicatedAlert") & vbLf
                        ifValid = False
                    ElseIf Action = Util.ActionForm.Edit AndAlso oDataType2.RDT_NAME <> o.RDT_NAME Then
                        message &= resxenum.GetString("TmtRestDataTypesNameDuplicatedAlert") & vbLf
                        ifValid = False
                    End If
                End If
            End If

            ' Alias is required, but its uniqueness is not checked.
            If TxtAlias.Text = "" Then
                message &= resxenum.GetString("TmtRestDataTypesAliasAlert") & vbLf
                ifValid = False
            End If

            If Not ifValid Then
                MessageBox.Show(
                    message,
                    resxenum.GetString("TmtRestDataTypesMsgBoxNotValidAlert"),
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Information,
                    MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return ifValid
    End Function
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If ValidateForm() Then
            Using resxenum As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                ' IIf evaluates both GetString calls before choosing the Create or Edit
                ' confirmation text.
                Dim mensaje As String = IIf(Action = Util.ActionForm.Create,
                                            resxenum.GetString("TmtRestDataTypesMsgBoxConfirm1Alert"),
                                            resxenum.GetString("TmtRestDataTypesMsgBoxConfirm2Alert"))
                If MessageBox.Show(mensaje,
                               resxenum.GetString("TmtRestDataTypesMsgBoxConfirmAlert"),
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    'GUARDAMOS
                    Save()
                    ' Reached only if Save did not throw, so the success message means the service
                    ' call returned.
                    Select Case Action
                        Case Util.ActionForm.Create
                            MessageBox.Show(
                            resxenum.GetString("TmtRestDataTypesCreatedAlert"),
                            resxenum.GetString("TmtRestDataTypesMsgBoxConfirmAlert"),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information,
                            MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.Edit
                            MessageBox.Show(
                                resxenum.GetString("TmtRestDataTypeEditedAlert"),
                                resxenum.GetString("TmtRestDataTypesMsgBoxConfirmAlert"),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information,
                                MessageBoxDefaultButton.Button1)
                    End Select
                    ' Setting OK lets the caller of ShowDialog know that a record was written;
                    ' BtnClose leaves the result unset.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                End If
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Sets the window caption and the title label from the same resource key for the current mode.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Using rsrcParams As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.Create
                        Text = rsrcParams.GetString("TmtRestDataTypesTitleCreateLbl")
                        LblTitle.Text = rsrcParams.GetString("TmtRestDataTypesTitleCreateLbl")
                    Case Util.ActionForm.Edit
                        Text = rsrcParams.GetString("TmtRestDataTypesTitleEditLbl")
                        LblTitle.Text = rsrcParams.GetString("TmtRestDataTypesTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
