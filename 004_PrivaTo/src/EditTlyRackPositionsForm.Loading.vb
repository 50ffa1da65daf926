' Loads the data an edit form needs to change one or more selected rack positions. The constructor
' keeps the security context and the selected rows and applies localized texts. StartWorker1 then
' runs the lookup-list queries on a background thread, storing them in form fields. When the
' worker completes, those fields are bound to the combo boxes and the selected rows' IDs are
' collected. StartWorker1 must run after construction, because the completion handler expects
' every list to have been assigned.
Imports FensaLia
Imports System.ComponentModel
Imports System.Text
Imports TorreVo.InputControl
Imports System.Data.Entity.Core.Objects
Partial Public Class EditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every lookup list loaded in DoWork comes through this one service instance, created with the
    ''' form.
    ''' </summary>
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach DoWork and RunWorkerCompleted to this
    ''' worker.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ''' <summary>
    ''' InitializeComponent must come before SetResources, because the controls it fills must
    ''' already exist. DoWork later reads ctx.Owner.OWN_ID, and IdEditRackPositions reads dtSelect.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal dtSelect As DataTable)

        ' This call is required by designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        'Set translate resources
        SetResources()
        ' Set datatable
        Me.dtSelect = dtSelect
    End Sub
    ''' <summary>
    ''' Only Text properties are set here. The unit labels start blank, the total starts at "0" and
    ''' its unit label stays hidden.
    ''' </summary>
    Private Sub SetResources()
        'Set form title
        Using resManager As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resManager.GetString("TlyRackPositionsNameFrm")
            LblTitle.Text = resManager.GetString("TlyRackPositionsTitleEditLbl")
            BtnSave.Text = resManager.GetString("AppSaveBtn")
            BtnClose.Text = resManager.GetString("AppCloseBtn")

            ' Maintenance 1 - 2
            GrpRackPositionsSelect.Text = resManager.GetString("TlyRackPositionsSelectGrp")
            LblRackPositionsSelect.Text = resManager.GetString("TlyRackPositionsSelectLbl")
            LblColumns.Text = resManager.GetString("TlyRackPositionsColumnLbl")
            LblHeights.Text = resManager.GetString("TlyRackPositionsHeightLbl")
            LblDepths.Text = resManager.GetString("TlyRackPositionsDepthLbl")
            GrpCharacteristics.Text = resManager.GetString("TlyRackPositionsCharacteristicsGrp")
            LblMultireference.Text = resManager.GetString("TlyRackPositionsMultireferenceLbl")
            RbtYes.Text = resManager.GetString("TlyRackPositionsMultireferenceYesRbt")
            RbtNo.Text = resManager.GetString("TlyRackPositionsMultireferenceNoRbt")
            LblRackTypes.Text = resManager.GetString("TlyRackTypesNameLbl")
            LblState.Text = resManager.GetString("TlyRackPositionsStateLbl")
            LblTypeRackPosition.Text = resManager.GetString("TlyRackPositionsTypeRackPositionsLbl")
            LblAreaInput.Text = resManager.GetString("TlyRackPositionsAreaInputLbl")
            LblAreaPicking.Text = resManager.GetString("TlyRackPositionsAreaPickingLbl")
            LblAreaSupply.Text = resManager.GetString("TlyRackPositionsAreaSupply")
            LblPIA.Text = resManager.GetString("TlyRackPositionsPiaDescriptionLbl")
            LblOwner.Text = resManager.GetString("TmtOwnersNameLbl")
            LblItem.Text = resManager.GetString("TmtItemsNameLbl")
            GrpAllowedLpns.Text = resManager.GetString("TlyRackPositionsAllowedLpnsGrp")
            LblAllowedLpns.Text = resManager.GetString("TlyRackPositionsAllowedLpnsLbl")
            GrpDimensions.Text = resManager.GetString("TlyRackPositionsDimensionsGrp")
            LblUoms.Text = resManager.GetString("TinUomsNameLbl")
            LblHeight.Text = resManager.GetString("TlyRackPositionsHeightLbl")
            LblUomHeight.Text = ""
            LblWigth.Text = resManager.GetString("TlyRackPositionsWidthLbl")
            LblUomWidth.Text = ""
            LblDepth.Text = resManager.GetString("TlyRackPositionsDepthLbl")
            LblUomDepth.Text = ""
            LblTotalDimensions.Text = resManager.GetString("TlyRackPositionsTotalDimensions")
            LblTotalDimensionsValue.Text = "0"
            LblUomTotalDimensions.Visible = False
            LblPathMenu.Text = resManager.GetString("TlyRackPositionsPathMenuLbl")
        End Using

    End Sub
    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException on a busy worker, so a second call during a
    ''' load is ignored instead.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy = True Then
            Exit Sub
        End If
        ' Start the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' The lists load one after another, so a failing call leaves that list and every later one
    ''' unassigned. The exception is passed on, so RunWorkerCompleted receives it in e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
            RackPositionTypes = ServiceMaintenance.TlyRackPositionsGetRackPosition()
            RackTypes = ServiceMaintenance.TlyRackTypesGetCList(Util.StateMaintenance.I.ToString)
            LocationStates = ServiceMaintenance.TlyLocationStatesGetCList()
            ' Units are filtered by the current owner's ID, so ctx.Owner must be set. Otherwise
            ' this call fails and the error reaches e.Error.
            Uoms = ServiceMaintenance.TinUomsGetCList(ctx.Owner.OWN_ID, Util.StateMaintenance.I.ToString)
        Catch
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rethrowing e.Error skips all binding when any list failed to load. The Finally block still
    ''' restores the cursor.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.Cursor = Cursors.WaitCursor
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If

            ' DisplayMember and ValueMember name properties of the list items. Setting
            ' SelectedIndex to 0 throws ArgumentOutOfRangeException when a list is empty, and the
            ' handler then stops before the later combos are bound.
            CmbRackPositionTypes.DataSource = RackPositionTypes.ToArray
            CmbRackPositionTypes.DisplayMember = "DESCRIPTION"
            CmbRackPositionTypes.ValueMember = "CODE"
            CmbRackPositionTypes.SelectedIndex = 0

            CmbRackTypes.DataSource = RackTypes.ToArray
            CmbRackTypes.DisplayMember = "RCT_DESCRIPTION"
            CmbRackTypes.ValueMember = "RCT_ID"
            CmbRackTypes.SelectedIndex = 0

            CmbState.DataSource = LocationStates.ToArray
            CmbState.DisplayMember = "RLS_NAME"
            CmbState.ValueMember = "RLS_CODE"
            CmbState.SelectedIndex = 0

            CmbUoms.DataSource = Uoms.ToArray
            CmbUoms.DisplayMember = "UOM_DESCRIPTION"
            CmbUoms.ValueMember = "UOM_ID"
            CmbUoms.SelectedIndex = 0

            ' FlatLoad is set only after every binding and both calls succeed. An exception
            ' anywhere above leaves it unchanged.
            ConfigCheckBoxes()
            IdEditRackPositions()
            FlatLoad = True
        Catch ex As Exception
            Throw
        Finally
            ' This runs even when an error is rethrown, so the form never stays on the wait
            ' cursor.
            CmbRackTypes.Focus()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Each ID is followed by a comma, so rows with RCP_ID 5 and 8 give "5,8," with a trailing
    ''' comma. An empty table leaves ListIDs as "".
    ''' </summary>
    Private Sub IdEditRackPositions()
        ListIDs = ""
        For Each Row As DataRow In dtSelect.Rows
            ListIDs &= Row.Item("RCP_ID").ToString & ","
        Next
    End Sub

End Class
