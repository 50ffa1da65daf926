' Lets the user create or edit one unit-of-measure record for the current owner, using a form
' whose mode comes from the Action passed to the constructor. In edit mode the constructor copies
' the selected row into oVinUoms, and on Load a background worker fetches the state and UOM-type
' lists. When the worker finishes, the two combos are bound and LoadData then fills the controls.
' Saving runs ValidateForm, asks for confirmation, fills the TIN_UOMS entity from the controls,
' and calls create or update on the maintenance service.
Imports System.ComponentModel

Public Class CreateEditTinUomsForm_Mod

    Private ctx As FensaLia.SecurityContext
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' Every lookup, duplicate check and write in this form goes through this one service instance.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private Action As Util.ActionForm
    ''' <summary>
    ''' The entity that Save sends to the service; in edit mode only its UOM_ID is set before Save.
    ''' </summary>
    Public o As TIN_UOMS
    ''' <summary>
    ''' Holds the original values of the edited row; stays empty for CREAR and is Nothing for any
    ''' other Action.
    ''' </summary>
    Public oVinUoms As VIN_UOMS_VO1


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm, Optional Row As DataRow = Nothing)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ctx = _ctx
        _Row = Row
        Me.Action = Action

        SetResources()

        ' Starts empty; for an edit its UOM_ID is filled in below from Row.
        Me.o = New TIN_UOMS()

        Select Case Action
            Case Util.ActionForm.CREAR
                Me.oVinUoms = New VIN_UOMS_VO1()
            Case Util.ActionForm.EDITAR
                Me.oVinUoms = New VIN_UOMS_VO1()
                ' These column reads need every listed column in the row; a DBNull value would
                ' fail the conversion into the typed property.
                Me.oVinUoms.UOM_ID = _Row("UOM_ID")
                Me.o.UOM_ID = Me.oVinUoms.UOM_ID
                Me.oVinUoms.UOM_CODE = _Row("UOM_CODE")
                Me.oVinUoms.UOM_DESCRIPTION = _Row("UOM_DESCRIPTION")
                Me.oVinUoms.UOM_OWNER_ID = _Row("UOM_OWNER_ID")
                Me.oVinUoms.UOM_STATE = _Row("UOM_STATE")
                Me.oVinUoms.UOM_TYPE_ID = _Row("UOM_TYPE_ID")
                Me.oVinUoms.UOT_NAME = _Row("UOT_NAME")
        End Select

    End Sub

#Region "Load Forms"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker()

    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    Private UomTypes As List(Of TMT_UOM_TYPES_VL)


    ''' <summary>
    ''' RunWorkerAsync raises an exception while the worker is running, so a second call during a
    ''' load is ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Trae la lista de datos mientras sale el formulario en el main
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs off the UI thread, so it only fills the two list fields; the controls are touched
        ' later in RunWorkerCompleted.
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
            UomTypes = ServiceMaintenance.TmtUomTypesGetCList()
        Catch ex As Exception
            ' An exception here is not lost: the worker puts it in e.Error, and the completed
            ' handler rethrows it on the UI thread.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Establece los orígenes de datos de los combos y, si Action = EDITAR, carga los datos
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If

            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Preselects the first entry so a new record starts with a value; in edit mode
            ' LoadData replaces this choice.
            CmbState.SelectedIndex = 0

            CmbUomType.DataSource = UomTypes.ToArray()
            CmbUomType.DisplayMember = "UOT_NAME"
            CmbUomType.ValueMember = "UOT_ID"
            CmbUomType.SelectedIndex = 0

            ' LoadData has to come after both DataSource assignments, because SelectedValue can
            ' only pick an item that is already bound.
            If Action = Util.ActionForm.EDITAR Then
                LoadData()
            End If

        Catch ex As Exception
            Throw

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Carga solo los datos para modificar
    ''' </summary>
    Private Sub LoadData()

        Me.o.UOM_ID = Me.oVinUoms.UOM_ID

        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        TxtDescription.Text = Me.oVinUoms.UOM_DESCRIPTION
        TxtCode.Text = Me.oVinUoms.UOM_CODE
        ' The combos select by their ValueMember, so UOM_TYPE_ID must match a UOT_ID and UOM_STATE
        ' must match a CODE from the fetched lists.
        CmbUomType.SelectedValue = Me.oVinUoms.UOM_TYPE_ID
        CmbState.SelectedValue = Me.oVinUoms.UOM_STATE

    End Sub


    Private Sub SetResources()
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Every text comes from the language resource file, so a missing key gives Nothing
            ' instead of a label.
            Me.Name = rm.GetString("TinUomsNameFrm")

            BtnSave.Text = rm.GetString("AppSaveBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")

            LblOwner.Text = rm.GetString("TmtOwnersNameLbl")
            LblDescription.Text = rm.GetString("TinUomsDescriptionLbl")
            LblState.Text = rm.GetString("TinUomsStateLbl")
            LblCode.Text = rm.GetString("TinUomsCodeLbl")
            LblUomType.Text = rm.GetString("TinUomsTypeLbl")

            LblPathMenu.Text = rm.GetString("TlyLanesPathMenuLbl")
        End Using
    End Sub

    Private Function ValidateForm() As Boolean
        ' All checks run and each failure adds a line to alerta, so the user sees every problem in
        ' one message box.
        Dim valido As Boolean = True
        Dim alerta As String = ""
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)

            If TxtDescription.Text.Trim = "" Then
                alerta &= rm.GetString("TinUomsDescriptionAlert") & vbLf
                valido = False

            Else
                ' The duplicate lookup is by owner and code, and it runs only when the description
                ' is filled in.
                Dim oTinUoms As TIN_UOMS = ServiceMaintenance.TinUomsGetByCode(ctx.Owner.OWN_ID, TxtCode.Text)
                If oTinUoms IsNot Nothing Then
                    If Action = Util.ActionForm.CREAR Then
                        alerta &= rm.GetString("TinUomsCodeDuplicatedAlert") & vbLf
                        valido = False

                    ElseIf Action = Util.ActionForm.EDITAR AndAlso oTinUoms.UOM_ID <> o.UOM_ID Then
                        alerta &= rm.GetString("TinUomsCodeDuplicatedAlert") & vbLf
                        valido = False

                    End If
                End If
            End If

            If TxtCode.Text.Trim = "" Then
                alerta &= rm.GetString("TinUomsCodeAlert") & vbLf
                valido = False
            End If

            ' A type value of "0" counts as no type chosen.
            If CmbUomType.SelectedValue = "0" Then
                alerta &= rm.GetString("TmtUomsTypeAlert") & vbLf
                valido = False
            End If

            If CmbState.SelectedValue = "" Then
                alerta &= rm.GetString("TinUomsStateAlert") & vbLf
                valido = False
            End If

            If valido = False Then
                MessageBox.Show(alerta, rm.GetString("TinUomsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using

        Return valido

    End Function

    Private Sub Save()

        Try
            ' Description and code are stored in upper case, whatever case the user typed.
            o.UOM_DESCRIPTION = TxtDescription.Text.ToUpper
            o.UOM_OWNER_ID = ctx.Owner.OWN_ID
            o.UOM_CODE = TxtCode.Text.ToUpper
            o.UOM_TYPE_ID = CmbUomType.SelectedValue
            o.UOM_STATE = CmbState.SelectedValue

            ' Service exceptions are rethrown to BtnSave_Click, which then never reaches the
            ' success message or the close.
            Select Case Action
                Case Util.ActionForm.CREAR
                    ServiceMaintenance.TinUomsCreate(o, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    ServiceMaintenance.TinUomsUpdate(o, ctx.UserName)
            End Select

        Catch ex As Exception
            Throw

        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)

                Dim msg As String
                ' The confirmation text depends on the mode: Confirm1 for create and Confirm2 for
                ' edit.
                msg = IIf(Action = Util.ActionForm.CREAR, rm.GetString("TinUomsMsgBoxConfirm1Alert"), rm.GetString("TinUomsMsgBoxConfirm2Alert"))

                If MessageBox.Show(msg, rm.GetString("TinUomsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' If the user answers No, nothing is saved and the form stays open for more
                    ' edits.
                    Save()

                    Select Case Action
                        Case Util.ActionForm.CREAR
                            MessageBox.Show(rm.GetString("TinUomsCreatedAlert"), rm.GetString("TmtItemsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.EDITAR
                            MessageBox.Show(rm.GetString("TinUomsEditedAlert"), rm.GetString("TmtItemsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Select

                    ' The OK result tells the caller that a record was written.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    Me.Close()
                End If
            End Using
        End If

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing here leaves DialogResult unchanged, unlike a successful save.
        Me.Close()
    End Sub

    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = rm.GetString("TinUomsTitleCreateLbl")
                        LblTitle.Text = rm.GetString("TinUomsTitleCreateLbl")
                    Case Util.ActionForm.EDITAR
                        Me.Text = rm.GetString("TinUomsTitleEditLbl")
                        LblTitle.Text = rm.GetString("TinUomsTitleEditLbl")
                End Select
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CreateEditTinUomsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The worker starts first so the lists load while the title and owner label are set; the
        ' combos stay unbound until it completes.
        StartWorker1()
        LoadValuesForms()
    End Sub
End Class
