' Handles the clicks from the order grid's context menu and the grid's requery request. The click
' handler branches on the button name. Most branches confirm with the user, call a ServiceOutbound
' operation with the clicked row or the selected order IDs plus the owner, depot and user from
' ctx, and show a message built from the ResX language file. They then call Search(False) to
' reload the grid. The invoice branches write returned file bytes into a chosen folder through
' InvoiceFilePath, and the volumetry branches open child forms over the clicked row.
Imports TorreVo
Imports TorreVo.CCLUtilidades
Imports System.Resources
Imports FensaLia
Imports MRG.Controls.UI

Partial Public Class QueryTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

#Region "FORM INTERACTION METHODS"

#End Region


#Region "RESOURCES"
#End Region

#Region "DATAGRID CONTROL EVENTS"


#End Region

#Region "DATAGRID EVENTS"
    ''' <summary>
    ''' Row is the clicked grid row, and DatosSeleccionados holds the rows selected in the grid.
    ''' Each branch opens its own ResXResourceSet where it needs localized text, and disposes it at
    ''' the end of the Using block. Any exception not caught inside a branch reaches the outer Catch
    ''' and is reported through ShowError.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            Select Case NombreBoton
                Case "EnviarInterfaz"

                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        ' With no rows selected, nothing is sent and the grid is not reloaded.
                        If DatosSeleccionados.Rows.Count > 0 Then
                            Dim NewValue As String = "N"
                            Dim Status As String = String.Empty
                            ' The clicked Row is reused as the parameter carrier. Its
                            ' OBO_INTERFACE and OBO_ID are overwritten for each selected item
                            ' before the service call, so one update is issued per selected order.
                            For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                                Dim ItemSeleccionado As DataRow = DatosSeleccionados.Rows(i)
                                If ItemSeleccionado.Item("OBO_INTERFACE") IsNot Nothing Then
                                    ' Toggles the flag. For example, "Y" becomes "N", and any
                                    ' other value, such as "N", becomes "Y".
                                    NewValue = IIf(ItemSeleccionado.Item("OBO_INTERFACE") = "Y", "N", "Y")
                                End If
                                Row.Item("OBO_INTERFACE") = NewValue
                                Row.Item("OBO_ID") = ItemSeleccionado.Item("OBO_ID")

                                ServiceOutbound.TobOutboundOrdersUpdInterface(Row, ctx.UserName)

                            Next
                            ' The grid is reloaded once, after all the selected orders have been
                            ' updated, rather than after each one.
                            Search(False)
                        End If
                    End Using


                Case "PrioridadAumentar"
                    Dim Resp(1) As String
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        Me.Cursor = Cursors.WaitCursor

                        ' Raises the clicked order's priority by one. For example, priority 3 is
                        ' sent as 4. Only the clicked row is changed, whatever else is selected.
                        ' The first element of the service response is placed into the localized
                        ' alert text.
                        Resp = ServiceOutbound.SpOboPriorityChange(Row.Item("OBO_ID"), Row.Item("OBO_PRIORITY") + 1, ctx.UserName)
                        msg = String.Format(resourceSet.GetString("TobOutboundOrdersPriorityChangeAlert"), Resp(0)) & vbLf

                        MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)


                        ' Search(False) reloads the grid so the new priority shows, and the cursor
                        ' is reset afterwards.
                        Search(False)
                        Me.Cursor = Cursors.Default
                    End Using

                Case "PrioridadDisminuir"
                    Dim Resp(1) As String
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                        Me.Cursor = Cursors.WaitCursor

                        ' Mirrors the raise branch but subtracts one, so 3 is sent as 2. This
                        ' branch shows no message before the grid is reloaded.
                        Resp = ServiceOutbound.SpOboPriorityChange(Row.Item("OBO_ID"), Row.Item("OBO_PRIORITY") - 1, ctx.UserName)

                        Search(False)

                        Me.Cursor = Cursors.Default
                    End Using
                Case "AnularPedido"
                    Dim Resp(1) As String
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        ' With exactly one row selected, the order is taken from the clicked Row.
                        ' With any other count, the prompt shows the number of selected rows, and
                        ' GetOrderIds supplies the list of orders.
                        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 1 Then
                            If (MessageBox.Show(String.Format(resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmUnfilledAlert"),
                                            Row.Item("OBO_ID")), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                ' Voids the single order for the current owner and depot. Only the
                                ' first response element is reported back to the user.
                                Resp = ServiceOutbound.SpUnfilledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row.Item("OBO_ID"), ctx.UserName)
                                msg = String.Format(resourceSet.GetString("TobOutboundOrdersConfirmInfilledAlert"), Resp(0)) & vbLf


                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                Search(False)
                                Me.Cursor = Cursors.Default

                            End If
                        Else

                            If (MessageBox.Show(String.Format(resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmUnfilledOrdersAlert"),
                                                 CCLDatagridControl1.CCLDataGridView.SelectedRows.Count), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                ' Batch form of the same call. The response's first element goes
                                ' into the summary, and a non-empty second element lists orders
                                ' the service omitted.
                                Resp = ServiceOutbound.SpUnfilledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrderIds, ctx.UserName)
                                msg = String.Format(resourceSet.GetString("TobOutboundOrdersUnfilledChangeAlert"), Resp(0)) & vbLf & vbLf

                                ' The omitted-orders section is appended only when the service
                                ' returned text for it, so a fully successful batch shows just the
                                ' summary.
                                If Resp(1) <> "" Then
                                    msg &= resourceSet.GetString("TobOutboundOrdersUnfilledOmitAlert") & vbLf & Resp(1)

                                End If

                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                                Search(False)

                                Me.Cursor = Cursors.Default

                            End If

                        End If
                    End Using

                Case "CancelarPedido"
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        ' Cancellation acts only when exactly one row is selected. With several
                        ' rows selected, the branch does nothing and shows no prompt.
                        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 1 Then

                            If (MessageBox.Show(String.Format(resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmCancelAlert"),
                                            Row.Item("OBO_ID")), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                Dim Resp As String = ServiceOutbound.SpCancelOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row.Item("OBO_ID"), ctx.UserName)

                                ' The confirmation message is built from the clicked row's OBO_ID,
                                ' not from the service's return value.
                                msg = resourceSet.GetString("TobOutboundOrdersConfirmCancelAlert") & " " & Row.Item("OBO_ID").ToString

                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                                Search(False)

                                Me.Cursor = Cursors.Default
                            End If

                        End If

                    End Using
                Case "ReleaseOrderBookinng"
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        ' Like cancellation, releasing acts only on a single selected row, asks
                        ' for confirmation first, and shows a fixed localized message afterwards.
                        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 1 Then
                            If (MessageBox.Show(String.Format(resourceSet.GetString("ReleaseOrderBookinngLblMsgBoxConfirmCancelAlert"),
                                                                  Row.Item("OBO_ID")), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                Dim Resp As String = ServiceOutbound.SpReleaseOrderBookinngLbl(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row.Item("OBO_ID"), ctx.UserName)

                                msg = resourceSet.GetString("ReleaseOrderBookinngLblConfirmAlert")

                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                                Search(False)

                                Me.Cursor = Cursors.Default
                            End If

                        End If

                    End Using
                Case "HabilitarPedido"
                    Dim Resp(1) As String
                    Dim msg As String = ""
                    Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                        ' Follows the same single-versus-batch pattern as voiding. The single path
                        ' passes the clicked order ID, and the batch path passes GetOrderIds and
                        ' reports omitted orders.
                        If CCLDatagridControl1.CCLDataGridView.SelectedRows.Count = 1 Then

                            If (MessageBox.Show(String.Format(resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmEnabledAlert"),
                                            Row.Item("OBO_ID")), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                Resp = ServiceOutbound.SpEnabledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Row.Item("OBO_ID"), ctx.UserName)
                                msg = String.Format(resourceSet.GetString("TobOutboundOrdersConfirmEnabledChangeAlert"), Resp(0)) & vbLf

                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                                Search(False)

                                Me.Cursor = Cursors.Default
                            End If

                        Else

                            If (MessageBox.Show(String.Format(resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmEnabledOrdersAlert"),
                                                 CCLDatagridControl1.CCLDataGridView.SelectedRows.Count), resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes) Then

                                Me.Cursor = Cursors.WaitCursor

                                Resp = ServiceOutbound.SpEnabledOrders(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, GetOrderIds, ctx.UserName)
                                msg = String.Format(resourceSet.GetString("TobOutboundOrdersConfirmEnabledChangeAlert"), Resp(0)) & vbLf

                                ' Omitted orders are listed only when the service's second
                                ' response element is non-empty.
                                If Resp(1) <> "" Then
                                    msg &= resourceSet.GetString("TobOutboundOrdersEnabledOmitAlert") & vbLf & Resp(1)

                                End If

                                MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                                Search(False)

                                Me.Cursor = Cursors.Default

                            End If

                        End If
                    End Using

                Case "Setup"
                    Dim Resp(1) As String
                    Dim msg As String = ""
                    ' PriorityForm is shown modally, titled from the Setup menu item's text. The
                    ' priority call runs only when the dialog closes with OK.
                    Dim PriorityForm As New PriorityForm(ctx, TlsMenuItemSetUp.Text)
                    Dim obj As Int64 = PriorityForm.ShowDialog

                    If PriorityForm.DialogResult = Windows.Forms.DialogResult.OK Then
                        Me.Cursor = Cursors.WaitCursor

                        Using resourceSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                            ' Applies the change to every selected order in a single call. The
                            ' summary and any omitted list are built the same way as in the batch
                            ' void branch.
                            Resp = ServiceOutbound.SpOboPriorityChange(GetOrderIds, obj, ctx.UserName)

                            msg = String.Format(resourceSet.GetString("TobOutboundOrdersPriorityChangeAlert"), Resp(0)) & vbLf & vbLf

                            If Resp(1) <> "" Then
                                msg &= resourceSet.GetString("TobOutboundOrdersPriorityOmitAlert") & vbLf & Resp(1)
                            End If


                            MessageBox.Show(msg, resourceSet.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Using
                        Me.Cursor = Cursors.Default
                        Search(False)
                    End If
                    ' The dialog is disposed whether or not it closed with OK.
                    PriorityForm.Dispose()

                Case "Copiar"
                    ' Copying uses only the clicked row.
                    Copiar(Row)
                Case "ImpresionFacturas"
                    Dim ListaObo As String = String.Empty
                    ' Joins the selected OBO_IDs with semicolons, adding no separator after the
                    ' last one. For example, IDs 10, 11 and 12 give "10;11;12". The list is built
                    ' before the folder is chosen, so cancelling the folder dialog discards it
                    ' without any call.
                    For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        ListaObo += "" & DatosSeleccionados.Rows(i)("OBO_ID").ToString & ""
                        If i < DatosSeleccionados.Rows.Count - 1 Then
                            ListaObo += ";"
                        End If
                    Next
                    Dim fileBrowser As New FolderBrowserDialog
                    fileBrowser.Description = "Seleccionar ubicación"

                    If fileBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Cursor = Cursors.WaitCursor

                        Dim rutaSeleccionada As String = String.Empty
                        Dim ListadoFacturas As List(Of _SpInvoiceDao)
                        ' Fetches the invoice records for the listed orders, scoped to the current
                        ' owner and depot. A Nothing result triggers an alert instead of writing
                        ' any files.
                        ListadoFacturas = ServiceOutbound.GetOrders_SP_Invoice(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ListaObo)
                        If ListadoFacturas IsNot Nothing Then
                            For contador As Integer = 0 To (ListadoFacturas.Count - 1)
                                rutaSeleccionada = fileBrowser.SelectedPath
                                ' Each record's bytes go to a file named by the record, resolved
                                ' inside the chosen folder. An existing file with the same name is
                                ' overwritten. If InvoiceFilePath rejects a name, the exception
                                ' goes to the outer Catch, so the remaining files are not written.
                                IO.File.WriteAllBytes(InvoiceFilePath(rutaSeleccionada, ListadoFacturas(contador).filename), ListadoFacturas(contador).obo_invoice_file)

                            Next
                            MessageBox.Show("Archivos generados con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else
                            ShowAlert("No hay información para las facturas seleccionadas")
                        End If
                        Me.Cursor = Cursors.Default
                    End If
                Case "ImpresionFacturasvtu"
                    Dim ListaObo As String = String.Empty
                    ' Same semicolon-joined ID list as the previous branch, for example
                    ' "10;11;12".
                    For i As Integer = 0 To DatosSeleccionados.Rows.Count - 1
                        ListaObo += "" & DatosSeleccionados.Rows(i)("OBO_ID").ToString & ""
                        If i < DatosSeleccionados.Rows.Count - 1 Then
                            ListaObo += ";"
                        End If
                    Next
                    Dim fileBrowser As New FolderBrowserDialog
                    fileBrowser.Description = "Seleccionar ubicación"

                    If fileBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Cursor = Cursors.WaitCursor

                        Dim rutaSeleccionada As String = String.Empty
                        Dim ListadoFacturas As List(Of _SpInvoiceDao)
                        ' Differs from the previous branch only in the service method that
                        ' supplies the invoice records. The folder choice, file writing and
                        ' messages are the same.
                        ListadoFacturas = ServiceOutbound.GetProcessOrders_SP_Invoice(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ListaObo)
                        If ListadoFacturas IsNot Nothing Then
                            For contador As Integer = 0 To (ListadoFacturas.Count - 1)
                                rutaSeleccionada = fileBrowser.SelectedPath
                                IO.File.WriteAllBytes(InvoiceFilePath(rutaSeleccionada, ListadoFacturas(contador).filename), ListadoFacturas(contador).obo_invoice_file)

                            Next
                            MessageBox.Show("Archivos generados con exito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else

                            ShowAlert("No hay información para las facturas seleccionadas")
                        End If
                        Me.Cursor = Cursors.Default

                    End If
                Case "VolumetryType4"
                    Try
                        ' Opens the volumetry form for the clicked row with type code "4". It is a
                        ' non-modal MDI child of this form's parent form. Its own Try reports
                        ' construction or display errors without leaving the handler through the
                        ' outer Catch.
                        Dim VolumetryType4 As New VolumetryTypeForm(ctx, Row, "4")
                        VolumetryType4.MdiParent = Me.ParentForm
                        VolumetryType4.Show()
                    Catch ex As Exception
                        ShowError(ex)
                    End Try
                Case "VolumetryType5"
                    Try
                        ' Same as the type "4" branch, but passes code "5".
                        Dim VolumetryType5 As New VolumetryTypeForm(ctx, Row, "5")
                        VolumetryType5.MdiParent = Me.ParentForm
                        VolumetryType5.Show()
                    Catch ex As Exception
                        ShowError(ex)
                    End Try
                Case "VolumetryMaquila"
                    Try
                        ' Same volumetry form again, this time with code "6".
                        Dim VolumetryMaquila As New VolumetryTypeForm(ctx, Row, "6")
                        VolumetryMaquila.MdiParent = Me.ParentForm
                        VolumetryMaquila.Show()
                    Catch ex As Exception
                        ShowError(ex)
                    End Try
            End Select

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this event when it needs its data again, and the form answers by rerunning
    ''' Search(False). Errors are shown instead of being propagated to the control.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            Search(False)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves fileName against folder and returns the absolute path. It throws ArgumentException
    ''' if the result would land outside folder or on folder itself.
    ''' </summary>
    Private Function InvoiceFilePath(folder As String, fileName As String) As String
        ' Normalizes the folder to an absolute path ending in exactly one separator. For example,
        ' "C:\out" and "C:\out\\" both become "C:\out\". The trailing separator stops a sibling
        ' such as "C:\outside\a.pdf" from passing the prefix test against "C:\out".
        Dim basePath As String = IO.Path.GetFullPath(folder).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        ' GetFullPath collapses ".." segments before the check. For example, "..\a.pdf" in
        ' "C:\out\" resolves to "C:\a.pdf". A rooted fileName replaces basePath entirely in
        ' Path.Combine, so it is checked as given.
        Dim target As String = IO.Path.GetFullPath(IO.Path.Combine(basePath, fileName))
        ' The comparison ignores case, so "c:\OUT\a.pdf" counts as inside "C:\out\". A result
        ' equal in length to basePath names the folder itself rather than a file, and is rejected.
        If Not target.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) OrElse target.Length = basePath.Length Then
            Throw New ArgumentException("Nombre de archivo no válido: " & fileName)
        End If
        Return target
    End Function

#End Region

End Class
