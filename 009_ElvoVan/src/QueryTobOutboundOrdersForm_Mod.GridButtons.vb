' Handles the grid actions of the outbound orders query form: context-menu buttons, row deletion,
' and preparing the menu before it opens. The button handler chooses an action by button name:
' copying an order, opening a print form, sending a label command file to the user's printer, or
' opening the process-orders dialog. Paths that change data finish with Search(True) to refresh
' the grid. Confirmation and result texts come from a ResX resource set built from
' My.Resources.langFile, opened and disposed on each use. Service calls take their owner, depot
' and user name from the shared ctx context.
Imports ElvoVan.ServiceOutbound
Imports FensaLia
Imports TorreVo
Imports ElvoVan.Util
Imports ElvoVan.Waybills
Imports System.Resources

Partial Public Class QueryTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl


#Region "Atributos"

#End Region

#Region "Eventos propios del CCLDatagrip"

    ''' <summary>
    ''' Chooses the action by button name. When no row is current, only "TlsProcessOrders" is
    ''' handled and every other button does nothing. Any exception from an action, including one
    ''' rethrown by Copiar, is shown through ShowError here.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(ByVal NombreBoton As String, ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell, ByVal DatosSeleccionados As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            If Row IsNot Nothing Then
                Select Case NombreBoton
                    Case "Copiar"
                        Copiar(Row)

                    Case "ImprimirOrden"
                        Dim Frm As New PrintOutboundOrderForm_Mod(ctx, Row, "")
                        Frm.MdiParent = Me.ParentForm
                        Frm.Show()

                    Case "ImprimirOrden-Pos"
                        ' Opens the same print form as "ImprimirOrden", but passes "oodl_pos" as
                        ' the third argument instead of an empty string.
                        Dim Frm As New PrintOutboundOrderForm_Mod(ctx, Row, "oodl_pos")
                        Frm.MdiParent = Me.ParentForm
                        Frm.Show()

                    Case "ImprimirEtiquetasOrden"
                        ' The default button is Button2, so pressing Enter does not start label
                        ' printing.
                        If CCLUtilidades.Confirmacion("Esta seguro que desea generar la impresión de etiquetas", MessageBoxDefaultButton.Button2) Then
                            ' The service builds the label command text for this order from owner,
                            ' depot, order id and user. The two zero arguments are passed as they
                            ' are.
                            Dim commandText As String = ServiceOutbound.sp_label_outboundorder(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CLng(Row("OBO_ID")), 0, 0, ctx.UserName)
                            Dim itemPrinter = ServiceOutbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
                            ' With no printer configured for the user at the depot's plant, the
                            ' handler stops here, before any temporary file is written.
                            If itemPrinter Is Nothing Then
                                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Exit Sub
                            End If

                            'Nombre archivo para imprimir
                            Dim strNombreArchivoImpresion As String = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory(), "tmpdplfile" + Now.Ticks.ToString + ".dat")
                            'escribe archivo
                            Debug.WriteLine(strNombreArchivoImpresion)
                            ' The file name is made unique with Now.Ticks and placed in the
                            ' current working directory. The text must be fully written to disk
                            ' before SendFileToPrinter reads the file by path.
                            Using objfile = System.IO.File.CreateText(strNombreArchivoImpresion)
                                objfile.Write(commandText)
                                objfile.Close()
                            End Using

                            ' Finally deletes the temporary file even if sending fails. In that
                            ' case the exception reaches the outer Catch and the success alert is
                            ' skipped.
                            Try
                                RawPrinterHelper.SendFileToPrinter(itemPrinter.PRT_NAME, strNombreArchivoImpresion)
                            Finally
                                IO.File.Delete(strNombreArchivoImpresion)
                            End Try

                            CCLUtilidades.ShowAlert("Impresion generada con exito")
                        End If

                    Case "TlsProcessOrders"
                        If CCLUtilidades.Confirmacion("Esta seguro que desea procesar los pedidos", MessageBoxDefaultButton.Button2) Then
                            ' Runs the same whether or not a row is current. The grid is refreshed
                            ' only when the dialog returns OK.
                            Dim Frm As New CreateEditTobProcessOrdersForm(ctx, ActionForm.CREAR, Nothing)
                            If Frm.ShowDialog() = DialogResult.OK Then
                                Search(True)
                            End If
                        End If
                End Select
            Else
                Select Case NombreBoton
                    Case "TlsProcessOrders"
                        If CCLUtilidades.Confirmacion("Esta seguro que desea procesar los pedidos", MessageBoxDefaultButton.Button2) Then
                            Dim Frm As New CreateEditTobProcessOrdersForm(ctx, ActionForm.CREAR, Nothing)
                            If Frm.ShowDialog() = DialogResult.OK Then
                                Search(True)
                            End If
                        End If
                End Select
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Restores the cursor after every action, including the paths that set a wait cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, showing the row's OBO_ID, then calls the copy service. The service's
    ''' return value is shown as the new result, and -1 means failure. For example, a return of 1234
    ''' is formatted into the copied message and the grid is refreshed. A return of -1 shows the
    ''' failure message with no refresh.
    ''' </summary>
    Private Sub Copiar(ByVal Row As DataRow)
        Try
            Me.Cursor = Cursors.WaitCursor
            Using myLangFile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(String.Format(myLangFile.GetString("TobOutboundOrdersCopyAlert"), Row("OBO_ID")), myLangFile.GetString("TTobOutbounndOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Dim CopyResult As Long = ServiceOutbound.TobOutboundOrdersCopy(CLng(Row("OBO_ID")), ctx.UserName)
                    If CopyResult <> -1 Then
                        MessageBox.Show(String.Format(myLangFile.GetString("TobOutboundMsgBoxCopiedAlert"), CopyResult), myLangFile.GetString("TmtTruckersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Search(True)
                    Else
                        MessageBox.Show(myLangFile.GetString("TobOutboundMsgBoxCopiedFailAlert"), myLangFile.GetString("TmtTruckersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Rethrows so that the calling button handler shows the error. The local Finally still
            ' restores the cursor first.
            Throw ex
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' One confirmation deletes every selected row, not only Row. Row supplies just the OBO_ORDER
    ''' shown in the result message. For example, with three rows selected, the service is called
    ''' three times and the message names the current row's order.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Me.Cursor = Cursors.WaitCursor
            Using myLangFile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(myLangFile.GetString("TobOutboundOrdersMsgBoxConfirmDeletedAlert"), myLangFile.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    For Each rw As DataRow In CCLDatagridControl1.CCLDatosSeleccionados.Rows
                        ServiceOutbound.TobOutboundOrdersDeleted(CLng(rw("OBO_ID")), ctx.UserName)
                    Next
                    MessageBox.Show(myLangFile.GetString("TobOutboundOrdersResultDeletedAlert") + "[" & Row("OBO_ORDER") & "]", myLangFile.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Search(True)
                End If
            End Using

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region


    Private Sub CCLDatagridControl1_CCLAbriendoMenu(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs, ByVal Row As System.Data.DataRow) Handles CCLDatagridControl1.CCLAbriendoMenu
        Try
            ' With nothing selected the menu is cancelled, so the code below always has at least
            ' one selected row.
            If CType(CCLDatagridControl1.CCLDataGridView, DataGridView).SelectedRows.Count = 0 Then
                e.Cancel = True
                Exit Sub
            End If

            ' Items that depend on the selection are hidden first, then shown again according to
            ' the selection count.
            CCLDatagridControl1.CCLMenu.Items.Item("EnviarInterfaz").Visible = False
            CType(CCLDatagridControl1.CCLMenu.Items.Item("Prioridad"), ToolStripMenuItem).DropDownItems.Item("PrioridadAumentar").Visible = False
            CType(CCLDatagridControl1.CCLMenu.Items.Item("Prioridad"), ToolStripMenuItem).DropDownItems.Item("PrioridadDisminuir").Visible = False
            CCLDatagridControl1.CCLMenu.Items.Item("Setup").Visible = False
            ' For a single row, the priority items appear, the interface item is checked when
            ' OBO_INTERFACE is "Y", and the priority caption shows the current value. For example,
            ' priority 5 gives the caption text followed by " (5)".
            If CType(CCLDatagridControl1.CCLDataGridView, DataGridView).SelectedRows.Count = 1 Then
                CType(CCLDatagridControl1.CCLMenu.Items.Item("Prioridad"), ToolStripMenuItem).DropDownItems.Item("PrioridadAumentar").Visible = True
                CType(CCLDatagridControl1.CCLMenu.Items.Item("Prioridad"), ToolStripMenuItem).DropDownItems.Item("PrioridadDisminuir").Visible = True
                CType(CCLDatagridControl1.CCLMenu.Items.Item("EnviarInterfaz"), ToolStripMenuItem).Checked = CCLDatagridControl1.FilaActual("OBO_INTERFACE") = "Y"
                Using myLangFile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    CCLDatagridControl1.CCLMenu.Items.Item("Prioridad").Text = myLangFile.GetString("TmtTasksPriorityLbl") & " (" & CCLDatagridControl1.FilaActual("OBO_PRIORITY") & ")"
                End Using
            Else
                ' For several rows, Setup is shown and the priority caption has no value, because
                ' rows may differ.
                Using myLangFile As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    CCLDatagridControl1.CCLMenu.Items.Item("Setup").Visible = True
                    CCLDatagridControl1.CCLMenu.Items.Item("Prioridad").Text = myLangFile.GetString("TmtTasksPriorityLbl")
                End Using
            End If
            ' Because the zero-selection case already returned, this condition is always true when
            ' reached, so "EnviarInterfaz" is visible whenever the menu opens.
            If CType(CCLDatagridControl1.CCLDataGridView, DataGridView).SelectedRows.Count >= 1 Then CCLDatagridControl1.CCLMenu.Items.Item("EnviarInterfaz").Visible = True
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

End Class
