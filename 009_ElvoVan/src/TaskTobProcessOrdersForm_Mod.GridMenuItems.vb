' Handles the context-menu commands of the picking-task grid, choosing the action by the clicked
' item's name: assigning users, changing priority, splitting or merging picking tasks, enabling,
' completing or cancelling tasks, creating re-pick tasks, confirming tasks and printing labels.
' Most branches act on the selected rows through a ServiceOutbound call and then call Search to
' reload the grid. GetTasksIds turns the grid's selected rows into a comma-separated task ID list
' for the bulk service calls. GetPickingTasks copies a grid DataRow into a VOB_PICKING_TASKS_VO3
' for the split, merge and re-pick dialogs. Any exception resets the cursor and is passed to
' ShowError.
Imports TorreVo.CCLUtilidades
Imports System.IO
Imports TorreVo

Partial Public Class TaskTobProcessOrdersForm_Mod
	Inherits System.Windows.Forms.Form
	Implements CCLIDatagridControl
    ''' <summary>
    ''' Passed to the merge dialog; this file only reads it.
    ''' </summary>
    Dim ProcessId As Int64
	''' <summary>
	''' Task type passed to the assign and split dialogs.
	''' </summary>
	Dim TypeTaskDoIt As String
	''' <summary>
	''' Its runtime type decides which task type the assign dialog receives.
	''' </summary>
	Dim orden As Object

    ''' <summary>
    ''' Row is the grid's current row and DatosSeleccionados holds the selected rows. After the
    ''' Select Case, a second name test handles the user menu items that are created at run time.
    ''' </summary>
    Private Sub DgvPickingTasks_BRIVIVIAClickBotonesMenuItems(ByVal sender As Object, ByVal NombreBoton As String, ByVal Row As DataRow, ByVal CurrentCell As DataGridViewCell, ByVal DatosSeleccionados As DataTable) Handles DgvPickingTasks.CCLClickBotonesMenuItems
		Try
			' May be Nothing, so the branches that use e check it first.
			Dim e As TMT_TASKS = GetTasks(Row)
			Select Case NombreBoton
				Case "TlsAssingUsers"
					If Not e Is Nothing Then
						' If orden is a VOB_PICKING_TASKS_VO3, TypeTaskDoIt is passed; otherwise
						' the PC task type is passed.
						Dim dia = New AssingTaskForm(ctx, e, If(TypeOf orden Is VOB_PICKING_TASKS_VO3, TypeTaskDoIt, Util.TaskTypes.PC.ToString), Me.DgvPickingTasks.CCLDataGridView.SelectedRows)
						If dia.ShowDialog() = DialogResult.OK Then
							Search()
						End If
					End If
				Case "TlsIncrement"
					If Not e Is Nothing Then
						Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
							Me.Cursor = Cursors.WaitCursor
							' The service receives the new absolute priority rather than a step.
							' For example, priority 3 is sent as 4.
							ServiceOutbound.SpTasksPriorityChange(e.TSK_ID, e.TSK_PRIORITY + 1, ctx.UserName)
							Search()
							' The cursor is restored here only on success; on an exception, the
							' Catch block restores it.
							Me.Cursor = Cursors.Default
						End Using
					End If
				Case "TlsDecrement"
					If Not e Is Nothing Then
						Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
							Me.Cursor = Cursors.WaitCursor
							ServiceOutbound.SpTasksPriorityChange(e.TSK_ID, e.TSK_PRIORITY - 1, ctx.UserName)
							Search()
							Me.Cursor = Cursors.Default
						End Using
					End If
				Case "TlsSplitTasks"
					' The selection count only gates this action; the split always uses the
					' current row (FilaActual).
					If DatosSeleccionados.Rows.Count > 0 Then
						Dim e01 As New VOB_PICKING_TASKS_VO3
						GetPickingTasks(e01, Me.DgvPickingTasks.FilaActual)

						Dim pickaux As New TobPickingTasksSplitForm(ctx, e01, TypeTaskDoIt)
						pickaux.ShowDialog()

						If pickaux.DialogResult = Windows.Forms.DialogResult.OK Then
							Search()
						End If
					End If
				Case "TlsMergeTasks"
					If DatosSeleccionados.Rows.Count > 0 Then
						Dim listPickingTasks As New List(Of VOB_PICKING_TASKS_VO3)
						' Builds one value object per selected row. CType is needed because
						' GetPickingTasks returns Object.
						For i = 0 To DatosSeleccionados.Rows.Count - 1
							Dim e01 As New VOB_PICKING_TASKS_VO3
							listPickingTasks.Add(CType(GetPickingTasks(e01, DatosSeleccionados.Rows(i)), VOB_PICKING_TASKS_VO3))
						Next
                        Dim pickaux As New TobPickingTasksMergeForm(ctx, listPickingTasks, ProcessId)
                        pickaux.ShowDialog()

						If pickaux.DialogResult = Windows.Forms.DialogResult.OK Then
							Search()
						End If
					End If
				Case "ENABLETASKToolStripMenuItem"
					If DatosSeleccionados.Rows.Count > 0 Then
						Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
							If MessageBox.Show(rs.GetString("TmtTasksEnableAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
								Me.Cursor = Cursors.WaitCursor
								' GetTasksIds reads the grid's SelectedRows, not
								' DatosSeleccionados.
								ServiceOutbound.SpTasksEnableAll(GetTasksIds(), ctx.UserName)
								Search()
								Me.Cursor = Cursors.Default
								MessageBox.Show(rs.GetString("TmtTasksEnableSuccess"), rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
							End If
						End Using
					End If
				Case "COMPLETETASKToolStripMenuItem"
					If DatosSeleccionados.Rows.Count > 0 Then
						Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
							If MessageBox.Show(rs.GetString("TmtTasksCompleteAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
								Me.Cursor = Cursors.WaitCursor
								ServiceOutbound.SpTasksCompleteAll(GetTasksIds(), ctx.UserName)
								Search()
								Me.Cursor = Cursors.Default
								MessageBox.Show(rs.GetString("TmtTasksCompleteSuccess"), rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
							End If
						End Using
					End If
				Case "CANCELTASKToolStripMenuItem"
					If DatosSeleccionados.Rows.Count > 0 Then
						Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
							If MessageBox.Show(rs.GetString("TmtTasksCancelAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
								Me.Cursor = Cursors.WaitCursor
								ServiceOutbound.SpTasksCancelAll(GetTasksIds(), ctx.UserName)
								Search()
								Me.Cursor = Cursors.Default
								MessageBox.Show(rs.GetString("TmtTasksCancelSuccess"), rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
							End If
						End Using
					End If
				Case "TlsCreateRePickTask"
					If DatosSeleccionados.Rows.Count > 0 Then
						Dim e2 As New VOB_PICKING_TASKS_VO3
						GetPickingTasks(e2, Me.DgvPickingTasks.FilaActual)
						' The service validates first; if it returns False, nothing happens and no
						' message is shown.
						If ServiceOutbound.SpProcessPktaskIncVld(e2.TPK_PROCESS_ORDER_ID, e2.TPK_ID, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID) Then
							'Logica de crear tasks
							Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
								If MessageBox.Show(rs.GetString("OrderPickingMsgBoxConfirmCreateRePickTaskAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
									Me.Cursor = Cursors.WaitCursor
									ServiceOutbound.SpProcessPktaskInc(e2.TPK_PROCESS_ORDER_ID, e2.TPK_ID, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)
									Search()
									Me.Cursor = Cursors.Default
									MessageBox.Show(rs.GetString("OrderPickingCreateRePickTaskCreate"), rs.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
								End If
							End Using
						End If
					End If
				Case "TlsPrintLabel"
					If DatosSeleccionados.Rows.Count > 0 Then
						Dim e3 As VOB_PICKING_TASKS_VO3 = Nothing
						Dim taskids As String = String.Empty
						' Joins the TSK_IDs with semicolons and no trailing separator. For
						' example, tasks 5 and 7 become "5;7".
						For index As Integer = 0 To DatosSeleccionados.Rows.Count - 1
							taskids &= DatosSeleccionados.Rows(index)("TSK_ID").ToString
							If index <> DatosSeleccionados.Rows.Count - 1 Then
								taskids &= ";"
							End If
						Next
						If MessageBox.Show(Util.GetResxMessage("ConfirmPackingSlipPrintLabels"), Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
							Me.PrintlabelsTaskPicking(taskids)
						End If
					End If

                Case "TlsTaskConfirm"
                    If MessageBox.Show(Util.GetResxMessage("TaskTobProcessOrdersMsgBoxConfirmTaskAlert"), Util.GetResxMessage("AppDescription"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        Dim tasksid As String = Nothing
                        ' Appends each selected TPK_ID followed by a semicolon, and the next step
                        ' removes the last semicolon. For example, rows 3 and 4 give "3;4;", which
                        ' becomes "3;4".
                        For Each Drow As DataRow In DgvPickingTasks.CCLDatosSeleccionados.Rows
                            tasksid = tasksid & Drow("TPK_ID") & ";"
                        Next
                        tasksid = tasksid.Substring(0, tasksid.Length - 1)
                        ServiceOutbound.TaskTobProcessOrdersConfirmCreate(ctx.Owner.OWN_ID,
                                                                                ctx.Depot.DPT_ID,
                                                                                tasksid,
                                                                                ctx.UserName)

                        MessageBox.Show(Util.GetResxMessage("TaskTobProcessOrdersMsgBoxSuccessTaskAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        ' Runs the Search overload with True instead of the parameterless Search
                        ' used elsewhere.
                        Me.Search(True)
                    End If
                Case "TlsPrintPackingListLabel"
                    If DatosSeleccionados.Rows.Count > 0 Then
						' Only the current row's task is printed, even when more rows are
						' selected.
						Dim TaskId As Int64 = Row("TSK_ID")
						Dim lastRow = DatosSeleccionados.Rows.Count - 1
						If TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2) Then
							' The service returns the label content to print for this process and
							' task; both IDs are narrowed to Integer with CInt.
							Dim dplprint = ServiceOutbound.sp_label_packinglist(CInt(oProcessVo1.PRO_ID), CInt(TaskId), Nothing, ctx.UserName)
							' The printer is looked up by the depot's plant and the current user;
							' if there is none, the handler stops with a warning.
							Dim Printer As TMT_PRINTERS = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
							If Printer Is Nothing Then
								MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
								Exit Sub
							Else
								' The tick count makes each temporary file name unique in the
								' working directory.
								Dim fileName = Path.Combine(Directory.GetCurrentDirectory(), "tmpdplfile" & Now.Ticks & ".dat")
								Debug.WriteLine(fileName)
								Using sw As StreamWriter = File.CreateText(fileName)
									sw.Write(dplprint)
									sw.Close()
								End Using
								' The Finally block deletes the temporary file even if sending to
								' the printer throws.
								Try
									RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, fileName)
								Finally
									File.Delete(fileName)
								End Try
								TorreVo.CCLUtilidades.ShowAlert("Impresion generada con exito")
							End If
						End If
					End If
			End Select
			' These items carry a user ID after a "*" in their Name. A checked item removes the
			' task's user. An unchecked item assigns the parsed ID; for example,
			' "UNameToolStripMenuItem*42" assigns user 42.
			If NombreBoton.Contains("UNameToolStripMenuItem") Then
				Dim tls As ToolStripMenuItem = sender
				Dim add = False

                ' User assignment applies only to picking tasks; any other task type exits without
                ' a change.
                If TipoTareaSeleccionada = TipoTarea.Picking Then
					If DatosSeleccionados.Rows.Count = 0 Then
						Exit Sub
					End If
					For i = 0 To DatosSeleccionados.Rows.Count - 1
						' The state check below applies only to rows that already have a user.
						add = IIf(String.IsNullOrEmpty(DatosSeleccionados.Rows(i)("TSK_USER_ID").ToString), False, True)
						Dim id As Int64 = DatosSeleccionados.Rows(i)("TSK_ID")
						If add Then
							' A row with a user and a state other than PE, AC or PS shows an alert
							' and exits. Rows updated earlier in the loop stay updated, and the
							' grid is not reloaded.
							If DatosSeleccionados.Rows(i)("TSK_STATE").ToString <> "PE" And DatosSeleccionados.Rows(i)("TSK_STATE").ToString <> "AC" And DatosSeleccionados.Rows(i)("TSK_STATE").ToString <> "PS" Then
								ShowAlert(Util.GetResxMessage("AppMsgBoxAlertTitle"))
								Exit Sub
							End If
						End If
						If tls.Checked Then
							ServiceOutbound.TmtTasksUpdateUser(id, Nothing, ctx.UserName)
						Else
							ServiceOutbound.TmtTasksUpdateUser(id, CType(tls.Name.Split("*")(1), Int64), ctx.UserName)
						End If
					Next
				Else
					Exit Sub
				End If


				' Reloads the grid once, after all selected rows have been updated.
				Search()
			End If
		Catch ex As Exception
			Me.Cursor = Cursors.Default
			ShowError(ex)
		End Try
	End Sub

    ''' <summary>
    ''' Builds a comma-separated list from the TSK_ID cells of the selected rows. For example, rows
    ''' with IDs 5 and 7 give "5,7". This separator differs from the semicolons used by the print
    ''' and confirm branches.
    ''' </summary>
    Private Function GetTasksIds() As String
        Dim result As String = String.Empty
        For index As Integer = 0 To DgvPickingTasks.CCLDataGridView.SelectedRows.Count - 1
            If result <> String.Empty Then result &= ","
            result &= DgvPickingTasks.CCLDataGridView.SelectedRows(index).Cells("TSK_ID").Value.ToString
        Next
        Return result
    End Function

    ''' <summary>
    ''' Fills the ByRef object and also returns it; with no declared return type, the result is
    ''' Object. Only TSK_ENABLED_DATE is checked for DBNull; every other column is assigned
    ''' directly.
    ''' </summary>
    Private Function GetPickingTasks(ByRef o As VOB_PICKING_TASKS_VO3, Row As DataRow)
        Try
            o.TPK_ID = Row("TPK_ID")
            o.TPK_PROCESS_ORDER_ID = Row("TPK_PROCESS_ORDER_ID")
            o.TPK_CURRENTLINE_ID = Row("TPK_CURRENTLINE_ID")
            o.TPK_LOCATIONDST_TYPE = Row("TPK_LOCATIONDST_TYPE")
            o.TPK_LOCATIONDST_ID = Row("TPK_LOCATIONDST_ID")
            o.TPK_LOCATIONDST = Row("TPK_LOCATIONDST")
            o.TSK_ID = Row("TSK_ID")
            If Not Row.IsNull("TSK_ENABLED_DATE") Then
                o.TSK_ENABLED_DATE = Row("TSK_ENABLED_DATE")
            End If
            o.TSK_STATE = Row("TSK_STATE")
            o.TSK_PRIORITY = Row("TSK_PRIORITY")
            o.TSK_USER_ID = Row("TSK_USER_ID")
            o.TST_DESCRIPTION = Row("TST_DESCRIPTION")
            o.USR_NAME = Row("USR_NAME")
            ' The decimal count is converted to Int64 by Convert.ToInt64, which rounds rather than
            ' truncates.
            o.TOB_PKTASKLINES_COUNT = Convert.ToInt64(CType(Row("TOB_PKTASKLINES_COUNT"), Decimal))
            o.TPL_QTY = CType(Row("TPL_QTY"), Decimal)
            o.TPL_QTY_SELECTED = CType(Row("TPL_QTY_SELECTED"), Decimal)
            o.TPL_TASK_PROGRESS = Row("TPL_TASK_PROGRESS")

            o.TPK_CREATED_BY = Row("TPK_CREATED_BY")
            o.TPK_CREATED_ON = Row("TPK_CREATED_ON")
            o.TPK_MODIFIED_BY = Row("TPK_MODIFIED_BY")
            o.TPK_MODIFIED_ON = Row("TPK_MODIFIED_ON")
            o.TPK_VERSION = Row("TPK_VERSION")
            o.TTT_CODE = Row("TTT_CODE")
            o.TSK_NAME = Row("TSK_NAME")
            Return o
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
