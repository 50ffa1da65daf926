' Loads one owner-depot configuration into a tabbed form, localizes its captions, keeps the
' cartonization checkboxes consistent, and checks and writes the edited values back. LoadData
' copies the fields of o into the controls and copies selected ids into oOwnerDepot. Save later
' fills the remaining fields of oOwnerDepot from the controls. BtnSave_Click drives the write path
' in a fixed order: ValidateForm, a Yes/No confirmation, Save, then DialogResult.OK. The
' form-level state shared across these methods is o, oOwnerDepot, Action and the task-type
' collections filled during load.
Imports System.Windows.Forms.DataVisualization.Charting
Imports TorreVo
Imports System.Resources
Imports SW_CONTROLLER.TMT_OWNERS
Imports SWControlPanel
Imports SWPacking
Imports PrivaTo
Imports SWControlPanel.Util


Partial Public Class QueryOwnerDepotsForm
    Inherits System.Windows.Forms.Form

#Region "Pestaña General"

#Region "Methods"

    ''' <summary>
    ''' Fills every tab from o, binds the task-type grid, and then restores the cartonization
    ''' checkbox state and captions. Any exception is shown to the user and then rethrown to the
    ''' caller.
    ''' </summary>
    Private Sub LoadData()
        Try

            ' The wait cursor stays on through the service calls below; the Finally block resets
            ' it on both the success and the failure path.
            Cursor = Cursors.WaitCursor
            FlatLoad = True

            ' Datos generales del cliente-depósito.
            oOwnerDepot.ODP_ID = o.ODP_ID 'UPDATE
            ' The owner and depot names are only displayed. Save takes the owner and depot ids
            ' from o, not from these labels.
            LblOwnerValue.Text = o.OWN_NAME
            LblDepotValue.Text = o.DPT_NAME

            ' Datos de la pestaña Cartonización.
            ChkCartonizeEnable.Checked = IIf(o.ODP_ENABLE_CARTONIZACION = "Y", True, False)
            ChkCartonizeSalesOrder.Checked = IIf(o.ODP_CARTONIZE_SALES_ORDERS = "Y", True, False)
            ChkCartonizeManufacture.Checked = IIf(o.ODP_CARTONIZE_MANUFACTURING = "Y", True, False)

            ' Datos de la pestaña Pallet.
            If o.ODP_PCL = "Y" Then
                ' Exactly one radio button is set: any value of ODP_PCL other than "Y", including
                ' Nothing, selects No.
                RbtPlcYes.Checked = True
            Else
                RbtPlcNo.Checked = True
            End If
            '1. We have to control if the parameter fields are empty in order to don't show a Nullable Number exception:
            If (o.ODP_SKIPTASK_WAIT_MINUTES IsNot Nothing) Then
                ' A null value leaves the textbox at its designer text. ValidateForm then rejects
                ' the form if that text is empty or "0".
                TxtWaitMinutes.Text = o.ODP_SKIPTASK_WAIT_MINUTES
            End If

            ' Datos de la pestaña Putaway.
            ' Pre-generación
            ChkPtwPregenerate.Checked = IIf(o.ODP_PUTAWAY_PREGENERATE = "Y", True, False)
            ' Regenerate interval.
            '2. We have to control if the parameter fields are empty in order to don't show a Nullable Number exception:
            If (o.ODP_PUTAWAY_REG_INTERVAL IsNot Nothing) Then
                ' As with the wait minutes, a null interval leaves the textbox untouched.
                ' ValidateForm requires it to be non-empty before Save converts it with CLng.
                TxtPtwInterval.Text = o.ODP_PUTAWAY_REG_INTERVAL
            End If
            ' Put-away strategy
            Dim alerts As String = ""
            ' One resource set serves every lookup in this block and is disposed at End Using.
            Using langR As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If (o.ODP_PUTAWAY_STRATEGY_ID IsNot Nothing) Then
                    ' The stored strategy is looked up again so that its current state and name
                    ' can be checked, not just its id.
                    Dim strategy As VMT_STRATEGIES_VO1 = ServiceMaintenance.TmtStrategiesGetById(o.ODP_PUTAWAY_STRATEGY_ID)
                    If (strategy IsNot Nothing) Then
                        ' The combo and description are filled only when the strategy's state
                        ' matches StateMaintenance.A. Otherwise the combo keeps its default, which
                        ' ValidateForm treats as "0" and rejects.
                        If (strategy.STR_STATE = PrivaTo.Util.StateMaintenance.A.ToString) Then
                            CmbPtwStrategy.SelectedValue = o.ODP_PUTAWAY_STRATEGY_ID
                            TxtPtwStrategyDsc.Text = strategy.STR_NAME
                        Else
                            alerts &= langR.GetString("TmtOwnerDepotsStatePtwStrategyInactiveAlert") + " [" + o.OWN_NAME + "]." & vbLf
                        End If
                    End If
                End If

                ' Delivery strategy
                If (o.ODP_DELIVERY_STRATEGY_ID IsNot Nothing) Then
                    ' The delivery strategy follows the same rule as put-away. Here the combo is
                    ' set from the fetched strategy's STR_ID rather than from o.
                    Dim strategy As VOB_STRATEGIES_VO1 = ServiceMaintenance.VobStrategiesGetById(o.ODP_DELIVERY_STRATEGY_ID)
                    If (strategy IsNot Nothing) Then
                        If (strategy.STR_STATE = PrivaTo.Util.StateMaintenance.A.ToString) Then
                            CmbPckStrategy.SelectedValue = strategy.STR_ID
                            TxtPckStrategyDsc.Text = strategy.STR_NAME
                        Else
                            alerts &= langR.GetString("TmtOwnerDepotsStatePckStrategyInactiveAlert") + " [" + o.OWN_NAME + "]." & vbLf
                        End If
                    End If
                End If

                ' Datos de la pestaña Despacho.
                ' Location type
                CmbLocationTypeCrsDock.SelectedValue = IIf(o.ODP_CRSDOCK_LOCATION_TYPE = Nothing, 0, o.ODP_CRSDOCK_LOCATION_TYPE)
                TxtCodeLocationCsrDock.Text = o.ODP_CRSDOCK_LOCATION
                ' A null task type id selects value 0, which Save treats as "nothing chosen" and
                ' skips.
                cmbTipoTareaDespacho.SelectedValue = IIf(o.ODP_OTT_ID Is Nothing, 0, o.ODP_OTT_ID)
                chkCartonizacionCxS.Checked = IIf(o.ODP_CXS = "Y", True, False)

                ' The cross-dock location id is carried into oOwnerDepot only when one exists. The
                ' type is read back from the combo, so it is the value just loaded or 0.
                If (o.ODP_CRSDOCK_LOCATION_ID IsNot Nothing) Then
                    oOwnerDepot.ODP_CRSDOCK_LOCATION_ID = o.ODP_CRSDOCK_LOCATION_ID
                    oOwnerDepot.ODP_CRSDOCK_LOCATION_TYPE = CmbLocationTypeCrsDock.SelectedValue
                End If
                If (o.ODP_OTT_ID IsNot Nothing) Then
                    oOwnerDepot.ODP_OTT_ID = o.ODP_OTT_ID
                    ' The final value of ODP_OTT_ID is the combo's SelectedValue, which was set
                    ' from o.ODP_OTT_ID a few lines above.
                    oOwnerDepot.ODP_OTT_ID = cmbTipoTareaDespacho.SelectedValue
                End If

                ' Datos de la pestaña Locations.
                ' Location type
                CmbLocationType.SelectedValue = IIf(o.ODP_UNDLV_LOCATION_TYPE = Nothing, 0, o.ODP_UNDLV_LOCATION_TYPE)
                ' The undelivered-location tab is filled the same way as cross docking: the code
                ' is shown in the textbox, and the id and type reach oOwnerDepot only if an id is
                ' present.
                TxtCodeLocation.Text = o.ODP_UNDLV_LOCATION
                If (o.ODP_UNDLV_LOCATION_ID IsNot Nothing) Then
                    oOwnerDepot.ODP_UNDLV_LOCATION_ID = o.ODP_UNDLV_LOCATION_ID
                    oOwnerDepot.ODP_UNDLV_LOCATION_TYPE = CmbLocationType.SelectedValue
                End If

                ' Process order type
                CmbProcessorder_type.SelectedValue = IIf(o.ODP_PROCESSORDER_TYPE_ID Is Nothing, 0, o.ODP_PROCESSORDER_TYPE_ID)

                ' Process stage type
                If (o.ODP_PROCESSTAGE_TYPE IsNot Nothing) Then
                    ' The process stage combo is left untouched when no type is stored.
                    CmbProcesstage_type.SelectedValue = o.ODP_PROCESSTAGE_TYPE
                End If
                If (o.ODP_PROCESSTAGE IsNot Nothing) Then
                    ' The stage code, its type and its type id are copied together, and only when
                    ' a stage code exists.
                    TxtProcesstage_type.Text = o.ODP_PROCESSTAGE
                    oOwnerDepot.ODP_PROCESSSTAGE_TYPE_ID = o.ODP_PROCESSSTAGE_TYPE_ID
                    oOwnerDepot.ODP_PROCESSTAGE_TYPE = o.ODP_PROCESSTAGE_TYPE
                    oOwnerDepot.ODP_PROCESSTAGE = o.ODP_PROCESSTAGE
                End If

                ' Task confirmation
                If (o.ODP_ENABLE_PICK_CFT = "Y") Then
                    ' These flags are only ever set to checked, never cleared. A form that starts
                    ' with the box checked keeps it checked whatever the loaded value is.
                    ChkEnableTaskPicking.Checked = True
                End If
                If (o.ODP_ENABLE_PALLET_CFT = "Y") Then
                    ChkEnableTaskPallet.Checked = True
                End If

                ' Resupply
                If (o.ODP_REPLENISH_TASKS = "Y") Then
                    ChkResupply.Checked = True
                End If

                ' Print labels
                If (o.ODP_INBOUND_PRINT_LPN = "Y") Then
                    ChkPrintLabels.Checked = True
                End If

                ' Validity
                If (o.ODP_EXPN_MARGIN IsNot Nothing) Then
                    ' A null margin leaves the validity textbox as it is. Save converts this text
                    ' with CLng.
                    TxtValidity.Text = o.ODP_EXPN_MARGIN
                End If

            End Using

            ' Task Types.
            Dim ttsOdp As List(Of VMT_TASKTYPES_CONFIG_VO1) = TmtTaskTypesConfigDao.GetTaskTypesByOwnerAndDepot(o.ODP_OWNER_ID, o.ODP_DEPOT_ID)

            ' The grid binds to an array copy. Later additions to the list or the collections
            ' below do not appear in the grid.
            DataGridView1.DataSource = ttsOdp.ToArray

            ' Each configured task type goes into both collections: hTaskTypes keyed by task type
            ' id, and lVo1TaskTypesConfig in grid order.
            For Each tt As VMT_TASKTYPES_CONFIG_VO1 In ttsOdp
                hTaskTypes.Add(tt.TTC_TASKTYPE_ID, tt)
                lVo1TaskTypesConfig.Add(tt)
            Next

            ' Apply Style to Grids
            ApplyCustomStyleDG1()

            ' Grid Columns
            Dim colorForeground As Color
            ' The grid is read-only with full-row selection, so task types are changed through
            ' BtnEdit and not by editing cells.
            DataGridView1.ReadOnly = True
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            'Apply style to Grid
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_CODE", Util.GetResxMessage("AppCodeLbl"), 100, 0, True, colorForeground, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_NAME", Util.GetResxMessage("AppNameLbl"), 150, 1, True, colorForeground, False, False)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TTT_STATE", Util.GetResxMessage("AppStateLbl"), 100, 2, True, colorForeground, False, False)

            'Nombramos los campos checbox de rotacion reg y ctp
            NameChkPregenerate()

            'Para poder desenergizar los campos NO hemos usado el disabled sino el Enabled de la ocntrol. 
            'En WebBrowenser se usa mas Enabled.
            EnableChksCartonize()
            ' These captions are set explicitly because CheckedChanged does not fire when a loaded
            ' value matches the checkbox's current state.
            NameChksCartonize("Enabled")
            NameChksCartonize("SalesOrder")
            NameChksCartonize("Manufacture")

        Catch ex As Exception
            ' The message box shows the error here. Throw then keeps the original exception and
            ' stack trace for the caller.
            MessageBox.Show(ex.Message)
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Applies localized captions from the language resource file to the form and all tab controls.
    ''' The checkbox captions set here are the "No" variants; NameChksCartonize replaces them to
    ''' match the real checked state.
    ''' </summary>
    Private Sub SetResources()
        Using langR As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            ' This assigns the form's Name property, not its Text.
            Name = langR.GetString("TmtOwnerDepotsNameFrm")
            BtnSave.Text = langR.GetString("AppSaveBtn")
            BtnClose.Text = langR.GetString("AppCloseBtn")


            LblOwner.Text = langR.GetString("TmtOwnerNameLbl")
            LblDepot.Text = langR.GetString("TmtDepotNameLbl")

            ' General Tab
            TabGeneral.Text = langR.GetString("TmtOwnerDepotsTabGeneralLbl")

            ' Cartonizacion
            GrpCartonization.Text = langR.GetString("TmtOwnerDepotsCartonizeGrp")
            LblCartonizeEnable.Text = langR.GetString("TmtOwnerDepotsCartonizeEnabledLbl")
            ChkCartonizeEnable.Text = langR.GetString("TmtOwnerDepotsCartonizeEnabledNoLbl")
            LblCartonizeManufacture.Text = langR.GetString("TmtOwnerDepotsCartonizeManufactureLbl")
            ChkCartonizeManufacture.Text = langR.GetString("TmtOwnerDepotsCartonizeManufactureNoLbl")
            LblCartonizeSalesOrder.Text = langR.GetString("TmtOwnerDepotsCartonizeSalesOrderLbl")
            ChkCartonizeSalesOrder.Text = langR.GetString("TmtOwnerDepotsCartonizeSalesOrderNoLbl")

            ' Pallet
            GrpPallet.Text = langR.GetString("TmtOwnerDepotsPalletLbl")
            LblPlc.Text = langR.GetString("TmtOwnersPlcLbl")
            RbtPlcYes.Text = langR.GetString("TmtOwnerPlcYesRbt")
            RbtPlcNo.Text = langR.GetString("TmtOwnerPlcNoRbt")

            'Resuply
            GrbResupply.Text = langR.GetString("AppResupplyGrb")
            LblResupply.Text = langR.GetString("TmtOwnerDepotsResupplyLbl")

            ' Task Tab
            TabTask.Text = langR.GetString("TmtOwnerDepotsTabTaskLbl")
            GrpSkipTask.Text = langR.GetString("TmtOwnersDepotsSkipTaskGrp")
            LblWaitMinutes.Text = langR.GetString("TmtOwnerDepotsWaitMinutesLbl")

            GrpTaskTypes.Text = langR.GetString("TmtTaskTypesGrp")
            BtnEdit.Text = langR.GetString("AppEditBtn")

            ' Locations Tab
            GrbLocation.Text = langR.GetString("AppLocationGrb")
            LblLocationType.Text = langR.GetString("AppLocationTypeLbl")

            ' Locations Cross Docking
            GrbLocationCrsDock.Text = langR.GetString("AppLocationCrossDockingGrb")
            LblLocationTypeCrsDock.Text = langR.GetString("AppLocationTypeLbl")


            ' Validity
            GrbValidity.Text = langR.GetString("TmtOwnerDepotsValidityGrp")
            LblValidity.Text = langR.GetString("TmtOwnerDepotsValidityLbl")

            ' Labels
            GrbPrintLabels.Text = langR.GetString("TmtOwnerDepotsPrintLabelsGrp")
            LblPrintLabels.Text = langR.GetString("TmtOwnerDepotsPrintLabelsLbl")

            LblEnableTaskPicking.Text = langR.GetString("AppEnableConfirmationTaskPickingLbl")
            LblEnableTaskPallet.Text = langR.GetString("AppEnableConfirmationTaskPalletLbl")

            ' Picking
            GrpPicking.Text = langR.GetString("TmtOwnerDepotsPickingGrp")
            LblPckStrategy.Text = langR.GetString("TmtOwnerDepotsPckStrategyLbl")
            LblPckStrategyDsc.Text = langR.GetString("TmtOwnerDepotsPckStrategyDscLbl")

            ' Put-away
            GrpPutaway.Text = langR.GetString("TmtOwnerDepotsPutawayGrp")
            ChkPtwPregenerate.Text = langR.GetString("TmtOwnerDepotsPtwPregenerateNoLbl")
            LblPtwPregenerate.Text = langR.GetString("TmtOwnerDepotsPtwPregenerateLbl")
            LblPtwRegInterval.Text = langR.GetString("TmtOwnerDepotsPtwRegIntervalLbl")
            LblPtwStrategy.Text = langR.GetString("TmtOwnerDepotsPtwStrategyLbl")
            LblPtwStrategyDsc.Text = langR.GetString("TmtOwnerDepotsPtwStrategyDscLbl")

            LblProcesstage_type.Text = langR.GetString("AppProcesStageTypeLbl")
            LblProcessorder_type.Text = langR.GetString("AppProcessOrderTypeLbl")

            LblPathMenu.Text = langR.GetString("TmtOwnerDepotsPathMenuLbl")
        End Using
    End Sub


    '*****************************Cartonizacion*******************************
    Public Sub EnableChksCartonize()
        If ChkCartonizeEnable.Checked Then
            ChkCartonizeManufacture.Enabled = True
            ChkCartonizeSalesOrder.Enabled = True
        Else
            ChkCartonizeManufacture.Enabled = False
            ChkCartonizeManufacture.Checked = False
            ChkCartonizeSalesOrder.Enabled = False
            ChkCartonizeSalesOrder.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the Yes or No caption of one cartonization checkbox from its current Checked state.
    ''' OptionValue must be exactly "Enabled", "SalesOrder" or "Manufacture"; any other string
    ''' changes nothing.
    ''' </summary>
    Public Sub NameChksCartonize(ByVal OptionValue As String)
        Using langR As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Select Case OptionValue
                Case "Enabled"
                    If (ChkCartonizeEnable.Checked) Then
                        ChkCartonizeEnable.Text = langR.GetString("TmtOwnerDepotsCartonizeEnabledYesLbl")
                    Else
                        ChkCartonizeEnable.Text = langR.GetString("TmtOwnerDepotsCartonizeEnabledNoLbl")
                    End If
                Case "SalesOrder"
                    If (ChkCartonizeSalesOrder.Checked) Then
                        ChkCartonizeSalesOrder.Text = langR.GetString("TmtOwnerDepotsCartonizeSalesOrderYesLbl")
                    Else
                        ChkCartonizeSalesOrder.Text = langR.GetString("TmtOwnerDepotsCartonizeSalesOrderNoLbl")
                    End If
                Case "Manufacture"
                    If (ChkCartonizeManufacture.Checked) Then
                        ChkCartonizeManufacture.Text = langR.GetString("TmtOwnerDepotsCartonizeManufactureYesLbl")
                    Else
                        ChkCartonizeManufacture.Text = langR.GetString("TmtOwnerDepotsCartonizeManufactureNoLbl")
                    End If
            End Select
        End Using
    End Sub

    '*****************************Fin Cartonizacion*******************************

#End Region
#Region "Handles"

    ''' <summary>
    ''' The enable rule runs before the caption update, so unchecking the master clears the
    ''' sub-options first and their own handlers then rename them.
    ''' </summary>
    Private Sub ChkEnable_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCartonizeEnable.CheckedChanged
        EnableChksCartonize()
        NameChksCartonize("Enabled")
    End Sub

    Private Sub ChkCartonizeSalesOrder_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCartonizeSalesOrder.CheckedChanged
        NameChksCartonize("SalesOrder")
    End Sub

    Private Sub ChkCartonizeManufacture_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCartonizeManufacture.CheckedChanged
        NameChksCartonize("Manufacture")
    End Sub


#End Region

#End Region

#Region "Save"

#Region "Methods"

    ''' <summary>
    ''' Copies the control values into oOwnerDepot and persists them only when Action is Edit; in
    ''' any other mode the object is filled but not sent. It assumes ValidateForm has already
    ''' passed, and any exception goes back to BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Try

            ' Datos generales del cliente-depósito.
            oOwnerDepot.ODP_OWNER_ID = o.ODP_OWNER_ID
            oOwnerDepot.ODP_DEPOT_ID = o.ODP_DEPOT_ID
            ' The record is always written as not deleted.
            oOwnerDepot.ODP_DELETED = "N"

            ' Datos de la pestaña Cartonización.
            oOwnerDepot.ODP_ENABLE_CARTONIZACION = IIf(ChkCartonizeEnable.Checked = True, "Y", "N")
            oOwnerDepot.ODP_CARTONIZE_SALES_ORDERS = IIf(ChkCartonizeSalesOrder.Checked = True, "Y", "N")
            oOwnerDepot.ODP_CARTONIZE_MANUFACTURING = IIf(ChkCartonizeManufacture.Checked = True, "Y", "N")

            ' Datos de la pestaña Pallet.
            oOwnerDepot.ODP_PCL = IIf(RbtPlcYes.Checked = True, "Y", "N")
            ' Skipt Task.
            oOwnerDepot.ODP_SKIPTASK_WAIT_MINUTES = CLng(TxtWaitMinutes.Text)

            'Si no ha seleccionado una estrategua distinto de NADA, guardamos el nuevo dato
            If (CmbPckStrategy.SelectedValue <> "0") Then
                oOwnerDepot.ODP_DELIVERY_STRATEGY_ID = CmbPckStrategy.SelectedValue
            End If

            ' Datos de la pestaña Putaway.
            ' Pre-generación
            oOwnerDepot.ODP_PUTAWAY_PREGENERATE = IIf(ChkPtwPregenerate.Checked = True, "Y", "N")
            ' Regenerate interval.
            oOwnerDepot.ODP_PUTAWAY_REG_INTERVAL = CLng(TxtPtwInterval.Text)
            ' Put-away strategy
            'Si no ha seleccionado una estrategia que no sea NADA, modificamos el dato
            If (CmbPtwStrategy.SelectedValue <> "0") Then
                oOwnerDepot.ODP_PUTAWAY_STRATEGY_ID = CmbPtwStrategy.SelectedValue
            End If

            ' As with the strategies, "0" keeps the existing ODP_OTT_ID. On load that value was
            ' already copied from the combo.
            If (cmbTipoTareaDespacho.SelectedValue <> "0") Then
                oOwnerDepot.ODP_OTT_ID = cmbTipoTareaDespacho.SelectedValue
            End If

            oOwnerDepot.ODP_CXS = IIf(chkCartonizacionCxS.Checked = True, "Y", "N")
            ' Unlike the strategy combos, the process order type is copied even when it is 0.
            oOwnerDepot.ODP_PROCESSORDER_TYPE_ID = CmbProcessorder_type.SelectedValue

            ' Datos de la pestaña Locations.
            ' Print labels
            oOwnerDepot.ODP_INBOUND_PRINT_LPN = IIf(ChkPrintLabels.Checked = True, "Y", "N")

            ' Datos de la pestaña Validity.
            oOwnerDepot.ODP_EXPN_MARGIN = CLng(TxtValidity.Text)

            oOwnerDepot.ODP_ENABLE_PICK_CFT = IIf(ChkEnableTaskPicking.Checked = True, "Y", "N")
            oOwnerDepot.ODP_ENABLE_PALLET_CFT = IIf(ChkEnableTaskPallet.Checked = True, "Y", "N")
            oOwnerDepot.ODP_REPLENISH_TASKS = IIf(ChkResupply.Checked = True, "Y", "N")

            If Action = Util.ActionForm.Edit Then
                ' The current user name is passed to the update together with the filled object.
                ServiceMaintenance.TmtOwnerDepotsUpdateParameters(oOwnerDepot, ctx.UserName)

            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Collects every problem into a single message instead of stopping at the first one, then
    ''' shows it once with an information icon. It returns False if any check fails. Example: an
    ''' empty wait time and a task type with quantity 0 give two lines in one box.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim sAlerta As String
        Dim validate As Boolean = True

        sAlerta = ""

        Using langR As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

            ' A whitespace-only wait time is caught by Trim. The zero check compares the untrimmed
            ' text with the literal "0".
            If (TxtWaitMinutes.Text.Trim() = "" Or TxtWaitMinutes.Text = "0") Then
                sAlerta = sAlerta & langR.GetString("TmtRestOwnerDepotsWaitMinutesAlert") + vbLf
                validate = False
            End If

            ' Put-away regeneration interval
            If (TxtPtwInterval.Text = "") Then
                sAlerta = sAlerta & langR.GetString("TmtRestOwnerDepotsPtwIntervalAlert") + vbLf
                validate = False
            End If
            ' Put-away strategy
            If (CmbPtwStrategy.SelectedValue = "0") Then
                sAlerta = sAlerta + langR.GetString("TmtRestOwnerDepotsPtwStrategyAlert") + vbLf
                validate = False
            End If


            ' Task type config
            If (DataGridView1.RowCount = 0) Then
                sAlerta = sAlerta & langR.GetString("TmtTaskTypesConfigTaskTypesAlert") + vbLf
                validate = False
            Else
                For Each row As DataGridViewRow In DataGridView1.Rows
                    ' Each row with a zero task quantity adds its own line, naming the task type
                    ' from the TTT_NAME cell.
                    If (row.Cells("TTC_TASKS_QTY").Value = 0) Then
                        sAlerta = sAlerta & (langR.GetString("TmtTaskTypesConfigQtyAlert") + " " & row.Cells("TTT_NAME").Value & vbLf)
                        validate = False
                    End If
                Next
            End If

            If (Not validate) Then
                MessageBox.Show(sAlerta, langR.GetString("TmtRestOwnerDepotsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return validate

    End Function

#End Region

#Region "Handles"

    ''' <summary>
    ''' Runs validation, asks for confirmation, saves, and closes the form with OK. Every exception,
    ''' including conversion failures inside Save, is reported through ShowError and the form stays
    ''' open.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateForm() Then

                Using langR As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    ' The CREATE mode gets the first confirmation text; every other mode,
                    ' including Edit, gets the second.
                    Dim confirmMessage As String = IIf(Action = Util.ActionForm.CREATE, langR.GetString("TmtOwnerDepotsMsgBoxConfirm1Alert"), langR.GetString("TmtOwnerDepotsMsgBoxConfirm2Alert"))

                    If (MessageBox.Show(confirmMessage, langR.GetString("TmtOwnerDepotsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then
                        Save()
                        ' Only Edit shows the "edited" notice, which matches Save, where only Edit
                        ' writes to the service.
                        If Action = Util.ActionForm.Edit Then
                            MessageBox.Show(langR.GetString("TmtOwnerDepotsEditedAlert"), langR.GetString("TmtOwnerDepotsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If

                        ' Setting DialogResult on a form shown with ShowDialog closes it and
                        ' returns OK to the caller.
                        DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End Using
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
