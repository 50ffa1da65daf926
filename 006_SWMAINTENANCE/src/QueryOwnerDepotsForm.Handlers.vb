' Handles events for the owner-depot form: it sets localized captions, accepts only numeric
' keystrokes in two interval boxes, and resolves typed location codes into ids on the shared
' oOwnerDepot record. Each of the three location buttons uses the location-type combo to pick a
' platform, traffic-area or rack-position lookup scoped to ctx.Depot.DPT_ID. A hit colours the box
' with TrueColor and copies id, type and code into the record. A miss clears the box and colours
' it FalseColor. The edit button opens the task-type dialog and, on OK, reloads the grid and the
' hTaskTypes lookup from the database.
Imports SW_MAINTENANCE.TMT_CONFIG_LGC_VALIDATIONS
Imports TorreVo

Partial Public Class QueryOwnerDepotsForm
    Inherits System.Windows.Forms.Form

    Private Sub LoadValuesForms()
        Try

            Using Rm As New Resources.ResXResourceSet(My.Resources.langFile)
                With Rm
                    ' Only the EDIT action changes the captions; any other action keeps the
                    ' captions set in the designer.
                    Select Case Action
                        Case Util.ActionForm.EDIT

                            Me.Text = .GetString("TmtOwnerDepotsTitleEditLbl")
                            Me.LblTitle.Text = .GetString("TmtOwnerDepotsTitleEditLbl")

                    End Select
                End With
            End Using

        Catch ex As Exception
            ' Rethrows unchanged so the caller, here the Load handler, sees the original exception
            ' and stack.
            Throw
        End Try

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Keeps the checkbox caption in step with its state; it runs on every CheckedChanged, so
    ''' setting Checked from code also updates the text.
    ''' </summary>
    Sub NameChkPregenerate()
        Try
            Using Rm As New Resources.ResXResourceSet(My.Resources.langFile)
                With Rm
                    If ChkPtwPregenerate.Checked Then
                        ChkPtwPregenerate.Text = .GetString("TmtOwnerDepotsPtwPregenerateYesLbl")
                    Else
                        ChkPtwPregenerate.Text = .GetString("TmtOwnerDepotsPtwPregenerateNoLbl")
                    End If
                End With
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub ChkPtwPregenerate_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPtwPregenerate.CheckedChanged
        NameChkPregenerate()
    End Sub

    Private Sub CreateEditTmtOwnerDepotsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The Finally block restores the default cursor even when LoadValuesForms or
            ' StartWorker1 throws.
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForms()

            StartWorker1()

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TxtWaitMinutes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPtwInterval.KeyPress,
        TxtWaitMinutes.KeyPress
        ' Setting Handled to True discards the key, so whatever TxtOnlyNumber returns True for
        ' never reaches either box.
        e.Handled = TxtOnlyNumber(e.KeyChar)
    End Sub

    Private Sub CountRows()
        ' tlabel rows count
        Using Rm As New Resources.ResXResourceSet(My.Resources.langFile)
            With Rm
                ' The count is appended straight after the localized prefix, for example prefix
                ' "Rows: " and 12 rows give "Rows: 12".
                TlsDgvCount.Text = .GetString("AppRowCountLbl") & DataGridView1.RowCount
            End With
        End Using
    End Sub

    Private Sub BtnSku_Click(sender As Object, e As EventArgs) Handles BtnSku.Click
        Try
            ' Reset first so an id from an earlier lookup cannot carry over; for a numeric type
            ' Nothing is 0, the value the test below reads as not found.
            LocationId = Nothing
            Dim LocationCode As String = TxtCodeLocation.Text

            If TxtCodeLocation.Text = String.Empty Then
                MessageBox.Show("Debe ingresar la localización")
                Exit Sub
            End If

            ' Only "M", "Z" and "U" trigger a lookup; any other selected value leaves LocationId
            ' at its reset value, so the code is rejected.
            Select Case CmbLocationType.SelectedValue

                Case "M" 'PLT
                    Dim oTlyPlatform As TLY_PLATFORMS
                    oTlyPlatform = ServiceMaintenance.TlyPlatformsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not oTlyPlatform Is Nothing Then
                        LocationId = oTlyPlatform.PTF_ID
                        LocationDescription = oTlyPlatform.PTF_DESCRIPTION
                    End If
                Case "Z" 'TRA
                    Dim oTlyArea As TLY_TRAFFIC_AREAS
                    oTlyArea = ServiceMaintenance.TlyTrafficAreasGetByCode(ctx.Depot.DPT_ID, LocationCode)
                    If Not oTlyArea Is Nothing Then
                        LocationId = oTlyArea.TRA_ID
                        LocationDescription = oTlyArea.TRA_DESCRIPTION
                    End If

                Case "U" 'UND

                    Dim o = ServiceMaintenance.TlyRackPositionsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not o Is Nothing Then
                        LocationId = o.RCP_ID
                        ' Rack positions supply no description here, so the typed code itself
                        ' serves as the description.
                        LocationDescription = LocationCode
                    End If

            End Select

            ' A failed lookup clears the text, so the user must retype; oOwnerDepot keeps whatever
            ' location it held before.
            If LocationId = 0 Then
                TxtCodeLocation.Text = ""
                TxtCodeLocation.BackColor = FalseColor
            Else
                TxtCodeLocation.BackColor = TrueColor
                Me.oOwnerDepot.ODP_UNDLV_LOCATION_ID = LocationId
                Me.oOwnerDepot.ODP_UNDLV_LOCATION_TYPE = CmbLocationType.SelectedValue
                Me.oOwnerDepot.ODP_UNDLV_LOCATION = TxtCodeLocation.Text
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        ' This local dialog variable hides the form's own oOwnerDepot record inside this method
        ' only.
        Dim oOwnerDepot As CreateEditTmtTaskTypesConfigForm
        Try
            Dim oTmtTaskTypes As New VMT_TASKTYPES_CONFIG_VO1
            ' The owner, depot and their names come from the form's field o, the row this form was
            ' opened for.
            oTmtTaskTypes.TTC_OWNER_ID = o.ODP_OWNER_ID
            oTmtTaskTypes.TTC_DEPOT_ID = o.ODP_DEPOT_ID
            oTmtTaskTypes.OWN_NAME = o.OWN_NAME
            oTmtTaskTypes.DPT_NAME = o.DPT_NAME

            oOwnerDepot = New CreateEditTmtTaskTypesConfigForm(ctx, Util.ActionForm.EDIT, o.ODP_OWNER_ID, o.ODP_DEPOT_ID, oTmtTaskTypes)

            If oOwnerDepot.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The lookup is emptied before reloading, so after an OK it holds only the rows
                ' just read back.
                Me.hTaskTypes.Clear()
                Me.Cursor = Cursors.WaitCursor
                ' A new context reads the quantities the dialog saved; the form's context keeps the ones it read first.
                Dim ttsOdp As List(Of VMT_TASKTYPES_CONFIG_VO1) = New TmtTaskTypesConfigDao(New MaintenanceContext).GetTaskTypesByOwnerAndDepot(o.ODP_OWNER_ID, o.ODP_DEPOT_ID)
                DataGridView1.DataSource = ttsOdp.ToArray
                For Each tt As VMT_TASKTYPES_CONFIG_VO1 In ttsOdp
                    ' Each entry is keyed by its task-type id, so later lookups by that id find
                    ' the freshly loaded row.
                    hTaskTypes.Add(tt.TTC_TASKTYPE_ID, tt)
                Next
            End If

        Catch ex As Exception
            ' Errors are shown to the user instead of rethrown, and the Finally block still
            ' disposes the dialog and resets the cursor.
            CCLUtilidades.ShowError(ex)
        Finally
            ' The null check covers a failure before the dialog was constructed.
            If oOwnerDepot IsNot Nothing Then oOwnerDepot.Dispose()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CmbPckStrategy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPckStrategy.SelectedIndexChanged

        ' The description is looked up only when FlatLoad is True and a value other than "0" is
        ' selected; otherwise it is just cleared.
        If FlatLoad AndAlso CmbPckStrategy.SelectedValue <> "0" Then
            Dim oPckStrategy As VOB_STRATEGIES_VO1
            ' Picking strategies come from VobStrategiesGetById, while the put-away combo below
            ' uses TmtStrategiesGetById.
            oPckStrategy = ServiceMaintenance.VobStrategiesGetById(CLng(CmbPckStrategy.SelectedValue))
            TxtPckStrategyDsc.Text = oPckStrategy.STR_NAME
        Else
            TxtPckStrategyDsc.Text = ""
        End If

    End Sub

    Private Sub CmbPtwStrategy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPtwStrategy.SelectedIndexChanged

        ' Same guard as the picking combo: FlatLoad False or a selection of "0" only clears the
        ' description.
        If FlatLoad AndAlso CmbPtwStrategy.SelectedValue <> "0" Then
            Dim oPtwStrategy As VMT_STRATEGIES_VO1
            oPtwStrategy = ServiceMaintenance.TmtStrategiesGetById(CLng(CmbPtwStrategy.SelectedValue))
            TxtPtwStrategyDsc.Text = oPtwStrategy.STR_NAME
        Else
            TxtPtwStrategyDsc.Text = ""
        End If

    End Sub

    Private Sub BtnCrsDock_Click(sender As Object, e As EventArgs) Handles BtnCrsDock.Click
        Try
            ' Cross-dock uses its own LocationIdCrsDock and description fields, so it does not
            ' disturb the unloading location's values.
            LocationIdCrsDock = Nothing
            Dim LocationCode As String = TxtCodeLocationCsrDock.Text

            If TxtCodeLocationCsrDock.Text = String.Empty Then
                MessageBox.Show("Debe ingresar la localización")
                Exit Sub
            End If

            Select Case CmbLocationTypeCrsDock.SelectedValue

                Case "M" 'PLT
                    Dim oTlyPlatform As TLY_PLATFORMS
                    oTlyPlatform = ServiceMaintenance.TlyPlatformsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not oTlyPlatform Is Nothing Then
                        LocationIdCrsDock = oTlyPlatform.PTF_ID
                        LocationDescriptionCrsDock = oTlyPlatform.PTF_DESCRIPTION
                    End If
                Case "Z" 'TRA
                    Dim oTlyArea As TLY_TRAFFIC_AREAS
                    oTlyArea = ServiceMaintenance.TlyTrafficAreasGetByCode(ctx.Depot.DPT_ID, LocationCode)
                    If Not oTlyArea Is Nothing Then
                        LocationIdCrsDock = oTlyArea.TRA_ID
                        LocationDescriptionCrsDock = oTlyArea.TRA_DESCRIPTION
                    End If

                Case "U" 'UND

                    Dim o = ServiceMaintenance.TlyRackPositionsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not o Is Nothing Then
                        LocationIdCrsDock = o.RCP_ID
                        LocationDescriptionCrsDock = LocationCode
                    End If

            End Select

            If LocationIdCrsDock = 0 Then
                TxtCodeLocationCsrDock.Text = ""
                TxtCodeLocationCsrDock.BackColor = FalseColor
            Else
                TxtCodeLocationCsrDock.BackColor = TrueColor
                ' Only a successful lookup writes the three cross-dock fields; a miss leaves them
                ' unchanged.
                Me.oOwnerDepot.ODP_CRSDOCK_LOCATION_ID = LocationIdCrsDock
                Me.oOwnerDepot.ODP_CRSDOCK_LOCATION_TYPE = CmbLocationTypeCrsDock.SelectedValue
                Me.oOwnerDepot.ODP_CRSDOCK_LOCATION = TxtCodeLocationCsrDock.Text
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnProcesstage_type_Click(sender As Object, e As EventArgs) Handles BtnProcesstage_type.Click
        Try
            ' Process stage reuses LocationId and LocationDescription shared with the
            ' unloading-location button, so after this runs they hold the process-stage result.
            LocationId = Nothing
            Dim LocationCode As String = TxtProcesstage_type.Text

            If TxtProcesstage_type.Text = String.Empty Then
                MessageBox.Show("Debe ingresar la localización")
                Exit Sub
            End If

            ' Same type dispatch as the other location buttons: "M" platform, "Z" traffic area,
            ' "U" rack position.
            Select Case CmbProcesstage_type.SelectedValue

                Case "M" 'PLT
                    Dim oTlyPlatform As TLY_PLATFORMS
                    oTlyPlatform = ServiceMaintenance.TlyPlatformsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not oTlyPlatform Is Nothing Then
                        LocationId = oTlyPlatform.PTF_ID
                        LocationDescription = oTlyPlatform.PTF_DESCRIPTION
                    End If
                Case "Z" 'TRA
                    Dim oTlyArea As TLY_TRAFFIC_AREAS
                    oTlyArea = ServiceMaintenance.TlyTrafficAreasGetByCode(ctx.Depot.DPT_ID, LocationCode)
                    If Not oTlyArea Is Nothing Then
                        LocationId = oTlyArea.TRA_ID
                        LocationDescription = oTlyArea.TRA_DESCRIPTION
                    End If

                Case "U" 'UND

                    Dim o = ServiceMaintenance.TlyRackPositionsGetByCode(ctx.Depot.DPT_ID, LocationCode)

                    If Not o Is Nothing Then
                        LocationId = o.RCP_ID
                        LocationDescription = LocationCode
                    End If

            End Select

            If LocationId = 0 Then
                TxtProcesstage_type.Text = ""
                TxtProcesstage_type.BackColor = FalseColor
            Else
                TxtProcesstage_type.BackColor = TrueColor
                ' The resolved id goes to ODP_PROCESSSTAGE_TYPE_ID, and the combo value and typed
                ' code go to the two ODP_PROCESSTAGE fields.
                Me.oOwnerDepot.ODP_PROCESSSTAGE_TYPE_ID = LocationId
                Me.oOwnerDepot.ODP_PROCESSTAGE_TYPE = CmbProcesstage_type.SelectedValue
                Me.oOwnerDepot.ODP_PROCESSTAGE = TxtProcesstage_type.Text
            End If

        Catch ex As Exception
            ' As in the other lookup buttons, a failure only shows its message; the record keeps
            ' its earlier values.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
