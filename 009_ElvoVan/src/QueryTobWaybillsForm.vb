' Lets the user search outbound waybills for the current owner and depot, filter them by waybill
' id, packing slip and customer, and act on the selected rows. Search is the hub: it binds the
' service result to DataGridView1, restyles the columns and enables the row actions only when rows
' came back, and create, edit, delete and web-service sending call it again to refresh. Filter
' state lives in oPackingSlip and oCustomer, which the pick and clear buttons set and reset while
' ShowPackingSlipBtns and ShowCharBtns swap which button is visible. On load, a BackgroundWorker
' fetches lookup lists, then binds an empty list so the grid is styled and the search button is
' re-enabled. The other commands export selected waybills as text files, send them to a carrier
' web service and store the returned remission code, reprint the carrier PDF, or write label files
' that separate threads send to a raw printer.
Imports System.IO
Public Class QueryTobWaybillsForm
    ''' <summary>
    ''' Security context from the constructor; every service call reads the owner, depot, plant or
    ''' user name from it.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' A single service instance shared by every query, delete, export and print handler on this
    ''' form.
    ''' </summary>
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound

    '****************************************************************
    '* Name: New
    '* Description: Parameterized class
    '* Arguments: ref FensaLia.SecurityContext
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ' The form opens maximized, then the context is stored before SetResources so that
        ' everything built afterwards can use ctx.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Fills the form caption, labels, button and toolbar texts from the localized resource set;
    ''' each key is read once, when the form is built.
    ''' </summary>
    Private Sub SetResources()
        Using langFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = langFile.GetString("TobWayBillsFrmLbl")
            LblTitle.Text = langFile.GetString("TobWayBillsTitleQueryLbl")
            BtnSearch.Text = langFile.GetString("AppSearchBtn")
            LblWaybillsId.Text = langFile.GetString("TobWayBillsIdLbl")
            LblPackingSlip.Text = langFile.GetString("TobWayBillsPackingSlipLbl")
            LblOrder.Text = langFile.GetString("TinPackingSlipOrderLbl")
            LblCustomer.Text = langFile.GetString("TobWayBillsCustomerLbl")
            TlsView.Text = langFile.GetString("AppViewTls")
            TlsOpen.Text = langFile.GetString("AppOpenTls")
            TlsNew.Text = langFile.GetString("AppNewTls")
            TlsDelete.Text = langFile.GetString("AppDeleteTls")
            TlsPrint.Text = langFile.GetString("AppPrintTls")
            LblPathMenu.Text = langFile.GetString("TobWayBillsPathMenuLbl")
        End Using
    End Sub


    ''' <summary>
    ''' Opens the editor in create mode with no row; the grid is refreshed only when the editor
    ''' returns OK, so a cancelled dialog leaves the current results unchanged.
    ''' </summary>
    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click
        Try
            Dim frmCreateEdit As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.CREAR, Nothing)
            If frmCreateEdit.ShowDialog() = DialogResult.OK Then
                '** CREACION COMPLETADA
                Call Search()
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the filtered query and rebinds the grid. The search button is disabled and the wait
    ''' cursor shown until the Finally block restores both, even if the query throws.
    ''' </summary>
    Private Sub Search()
        Try
            Dim OwnId As Long
            Dim WltId As Long
            Dim CstId As Long
            ' Each filter stays 0 when its text box or selection is empty, and that 0 is passed to
            ' the service as it is.
            OwnId = 0
            WltId = 0
            CstId = 0

            '** SEARCHING **
            BtnSearch.Enabled = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The text box only accepts keys that TxtOnlyNumber lets through, so CLng normally
            ' gets digits; a blank or whitespace-only box skips the conversion.
            If TxtWaybillsId.Text.Trim <> "" Then
                OwnId = CLng(TxtWaybillsId.Text)
            End If
            ' The packing slip filter comes from the object picked in BtnPackingSlip_Click; its
            ' TPS_ID goes in the fourth argument.
            If Not oPackingSlip Is Nothing Then
                WltId = oPackingSlip.TPS_ID
            End If
            If Not oCustomer Is Nothing Then
                CstId = oCustomer.CST_ID
            End If


            ' The owner and depot always come from the context; the last three arguments are the
            ' optional filters collected above.
            DataGridView1.DataSource = ServiceOutbound.TobWayBillsGetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, OwnId, WltId, CstId)
            ' Restyling has to run after each rebind, because a new DataSource can regenerate the
            ' columns and reset their visibility and headers.
            Call ApplyCustomStyleDG1()

            Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' The row count is appended to the localized label text, e.g. a prefix followed by
                ' 12 when twelve waybills match.
                TlsDgvCount.Text = langfile.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            ' Open, Delete, Export and Print Labels are enabled only when there is at least one
            ' row, so their handlers are never reached with an empty grid.
            If DataGridView1.Rows.Count > 0 Then
                TlsOpen.Enabled = True
                TlsDelete.Enabled = True
                TlsExport.Enabled = True
                TlsPrintLabels.Enabled = True
                DataGridView1.Focus()
            Else
                TlsOpen.Enabled = False
                TlsDelete.Enabled = False
                TlsExport.Enabled = False
                TlsPrintLabels.Enabled = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Call Search()
    End Sub

    '****************************************************************
    '* Name: ShowCharBtns
    '* Description: Gestiona la visualizacion de los botones
    '* Arguments: Action id
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Private Sub ShowCharBtns(Action As Long)
        ' Action 1 shows only the customer pick button and Action 2 shows only the clear button;
        ' any other value leaves both hidden, because both are hidden first.
        Try
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False
            Select Case Action
                Case 1
                    BtnCustomers.Visible = True
                Case 2
                    BtnCustomersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    '****************************************************************
    '* Name: ApplyCustomStyleDG1
    '* Description: Apply Style to dgv
    '* Arguments: 
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Private Sub ApplyCustomStyleDG1()
        ' Hides every bound column first, so a column of the bound type that is not passed to
        ' Util.ApplyCustomStyleDColumn below keeps Visible set to False.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        '** READONLY ***
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' Each call names a bound property, its localized header and two numbers; the second
            ' number runs from 1 to 8 in listing order.
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WAY_ID", langfile.GetString("TobWayBillsIdLbl"), 50, 1, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "CST_NAME", langfile.GetString("TobWayBillsCustomerLbl"), 180, 2, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WPS_PACKINGSLIP_ID", langfile.GetString("TobWayBillsPackingSlipLbl"), 100, 3, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WAY_SERIAL", langfile.GetString("TobWayBillsSerialLbl"), 80, 4, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WAY_REFERENCE", langfile.GetString("TobWayBillsReferenceLbl"), 120, 5, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WAY_COST", langfile.GetString("TobWayBillsCostLbl"), 80, 6, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WAY_NOTES", langfile.GetString("TobWayBillsNotesLbl"), 200, 7, True, Nothing)
            Call Util.ApplyCustomStyleDColumn(DataGridView1, "WPS_PACKINGSLIP_COUNT", langfile.GetString("TobWayBillsPslCounterLbl"), 90, 8, True, Nothing)
        End Using
    End Sub

#Region "Inicializacion"
    '****************************************************************
    '* Name: BackgroundWorker Initialization
    '* Description: It Loads Data from SecurityContext
    '* Arguments: 
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Dim ccount As Integer = 1

    ''' <summary>
    ''' Loads lookup lists off the UI thread when the form opens, so the form stays responsive while
    ''' the service is called.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled by BackgroundWorker1_DoWork from the worker thread; they are written only there.
    ''' </summary>
    Dim OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)
    Dim OutboundStates As List(Of TMT_OUTBOUNDORDER_STATES_VL)

    ''' <summary>
    ''' Returns without doing anything while a run is in progress, because RunWorkerAsync throws if
    ''' the worker is already busy.
    ''' </summary>
    Public Sub StartWorker1()
        If (BackgroundWorker1.IsBusy()) Then
            Return
        End If

        ' Start the asynchronous operation
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    '****************************************************************
    '* Name: BackgroundWorker1_DoWork
    '* Description: CHARGE
    '* Arguments: 
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on a worker thread, so it only assigns fields and touches no controls; a failure is
        ' written to the debug output and the completion handler still runs.
        Try
            OutboundStates = ServiceOutbound.TobOutboundOrdersGetStates()
            OutboundTypes = ServiceOutbound.TmtOutboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try
    End Sub

    '****************************************************************
    '* Name: BackgroundWorker1_RunWorkerCompleted
    '* Description: CHARGE
    '* Arguments: 
    '* Returns: 
    '* Throws:
    '* Date: 
    '* Modification Date: 
    '****************************************************************
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty list gives the grid the VOB_WAYBILLS_VO1 columns, so headers are
            ' styled before the first search.
            DataGridView1.DataSource = New List(Of VOB_WAYBILLS_VO1)
            Call ApplyCustomStyleDG1()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' Undoes the wait cursor and the disabled search button that the Load handler set,
            ' whether or not the lookup load failed.
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
#End Region


#Region "Commands"
    ''' <summary>
    ''' Customer filter read by Search; Nothing means no customer filter, and BtnCustomersSupr_Click
    ''' clears it.
    ''' </summary>
    Dim oCustomer As VMT_CUSTOMERS_VO1

    '**
    '* CSTOMERS
    '**
    Private Sub BtnCustomers_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click
        Try
            Dim Customerform As New TmtCustomersFindForm(ctx)
            ' The find form's ShowDialog returns the chosen customer object here rather than a
            ' DialogResult, so the form's DialogResult property is checked separately below.
            oCustomer = Customerform.ShowDialog
            ' The label is filled and the clear button shown only when a customer came back and
            ' the dialog ended with OK; otherwise the pick button is shown again.
            If Not oCustomer Is Nothing AndAlso Customerform.DialogResult = Windows.Forms.DialogResult.OK Then
                LblCustomerValue.Text = oCustomer.CST_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the customer filter and its label and shows the pick button again; the grid keeps its
    ''' rows until the next search.
    ''' </summary>
    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        ShowCharBtns(1)
    End Sub

#End Region


#Region "Load"
    ''' <summary>
    ''' Sets the starting toolbar state: the row actions stay disabled until a search returns rows.
    ''' </summary>
    Private Sub LoadValuesForm()
        TlsOpen.Enabled = False
        TlsDelete.Enabled = False
        TlsExport.Enabled = False
        TlsPrintLabels.Enabled = False
        TlsExport.Visible = True
        TlsPrint.Visible = True
    End Sub
    Private Sub QueryTobWaybillsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The wait cursor and the disabled search button stay in place until
            ' BackgroundWorker1_RunWorkerCompleted resets them, so no search can start while the
            ' grid has no columns yet.
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            Call LoadValuesForm()
            '** START BACKGROUND **
            Call StartWorker1()
            Call TxtWaybillsId.Focus()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub TxtWaybillsId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtWaybillsId.KeyPress
        Try
            ' When the helper returns True, the keystroke is marked handled and never reaches the
            ' text box.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Edits only the first selected row; its bound item is passed to the editor in edit mode, and
    ''' the grid is refreshed when the editor returns OK.
    ''' </summary>
    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        '** Leer los datos seleccionados del dgv
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim oGridRowSelected As VOB_WAYBILLS_VO1

            oGridRowSelected = DataGridView1.SelectedRows.Item(0).DataBoundItem

            Dim frmCreateEdit As New CreateEditTobWaybillsForm_Last(ctx, Util.ActionForm.EDITAR, oGridRowSelected)
            If frmCreateEdit.ShowDialog() = DialogResult.OK Then
                '** EDIT COMPLETADO
                Search()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Deletes the first selected waybill after a Yes confirmation. The cursor is reset in Finally,
    ''' so an early exit or a failure still restores it.
    ''' </summary>
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If DataGridView1.SelectedRows.Count > 0 Then
                    Dim IfDelete As Boolean = MessageBox.Show(langfile.GetString("TobWayBillsMsgBoxConfirmDeletedAlert"), langfile.GetString("TobWayBillsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If IfDelete Then
                        Dim otob_waybills As VOB_WAYBILLS_VO1

                        ' The lines are deleted first, then the packing slip links, then the
                        ' waybill itself. If one call throws, the calls after it do not run, and
                        ' the error is shown with no refresh.
                        otob_waybills = DataGridView1.SelectedRows.Item(0).DataBoundItem
                        '** DELETE
                        '***********************************************************************
                        ServiceOutbound.TobWayBillsLinesMasiveDelete(otob_waybills.WAY_ID, ctx.UserName)
                        ServiceOutbound.TobWayBillsPackingSlipMasiveDelete(otob_waybills.WAY_ID, ctx.UserName)
                        ServiceOutbound.TobWayBillsDelete(otob_waybills.WAY_ID, ctx.UserName)
                        '***********************************************************************
                        System.Windows.Forms.MessageBox.Show(langfile.GetString("TobWayBillsDeletedAlert"), langfile.GetString("TobWayBillsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        '** Reflejar los cambios **
                        Call Search()
                    End If
                End If
            End Using

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "CommandsPackingSlip"
    ''' <summary>
    ''' Packing slip filter read by Search; Nothing means no packing slip filter.
    ''' </summary>
    Dim oPackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1

    ''' <summary>
    ''' Same toggle as ShowCharBtns, for the packing slip buttons: 1 shows the pick button and 2
    ''' shows the clear button. Exceptions here are swallowed, not rethrown.
    ''' </summary>
    Private Sub ShowPackingSlipBtns(Action As Long)
        Try
            BtnPackingSlip.Visible = False
            BtnPackingSlipSupr.Visible = False
            Select Case Action
                Case 1
                    BtnPackingSlip.Visible = True
                Case 2
                    BtnPackingSlipSupr.Visible = True
            End Select
        Catch ex As Exception
        End Try
    End Sub

    '**
    '* PACKING SLIP
    '**

    Private Sub BtnPackingSlip_Click(sender As Object, e As EventArgs) Handles BtnPackingSlip.Click
        Try
            Dim frmFind As New FindTinPackingSlipForm(ctx, Nothing, False)
            ' The find form's ShowDialog returns a list of packing slips; only the first entry is
            ' used as the filter.
            Dim oUserMenus As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1) = frmFind.ShowDialog

            ' An empty or Nothing list leaves oPackingSlip as it was before the dialog opened.
            If Not oUserMenus Is Nothing AndAlso oUserMenus.Count > 0 Then
                oPackingSlip = oUserMenus(0)
            End If

            ' Shows the packing slip id and its order id, then switches to the clear button, only
            ' when a slip is set and the dialog ended with OK.
            If Not oPackingSlip Is Nothing AndAlso frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
                LblPackingSlipValue.Text = oPackingSlip.TPS_ID
                LblOrderValue.Text = oPackingSlip.TPS_ORDER_ID
                ShowPackingSlipBtns(2)
            Else
                ShowPackingSlipBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the packing slip filter and both of its labels, then shows the pick button again.
    ''' </summary>
    Private Sub BtnPackingSlipSupr_Click(sender As Object, e As EventArgs) Handles BtnPackingSlipSupr.Click
        oPackingSlip = Nothing
        LblPackingSlipValue.Text = ""
        LblOrderValue.Text = ""
        ShowPackingSlipBtns(1)
    End Sub

#End Region


    ''' <summary>
    ''' Runs on the thread started in ImprimirEtiquetaFT02; it unpacks the printer name and the file
    ''' path from the Hashtable and sends the raw file to that printer.
    ''' </summary>
    Private Sub PrintL(data As Object)
        Dim oArgs As Hashtable = CType(data, Hashtable)
        Debug.WriteLine(oArgs("printer") & " - " & oArgs("fileName"))
        RawPrinterHelper.SendFileToPrinter(oArgs("printer"), oArgs("fileName"))
    End Sub

    Private Sub DespachoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TlsOutboundLabels.Click

        Try
            ' Dispatch labels are printed for the first selected waybill only. The confirmation
            ' defaults to No (Button2).
            If DataGridView1.SelectedRows.Count > 0 Then
                Dim oGridRowSelected As VOB_WAYBILLS_VO1 = DataGridView1.SelectedRows.Item(0).DataBoundItem
                Dim IfExport As Boolean = MessageBox.Show("Seguro que desea imprimir las etiquetas de despacho?", "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If IfExport Then
                    Try
                        Me.Cursor = Cursors.WaitCursor

                        Dim List As List(Of TMT_PRINTERS)
                        ' Printers are looked up by the depot's plant and the user name; with none
                        ' configured the user is warned and the handler exits before any file is
                        ' written.
                        List = ServiceOutbound.TmtPrintersGetListByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
                        If List.Count = 0 Then
                            Me.Cursor = Cursors.Default
                            MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        ' The user picks one printer from the list; declining the dialog prints
                        ' nothing.
                        Dim Form = New FindTmtPrintersForm(List)
                        If Form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Me.Cursor = Cursors.WaitCursor
                            ' Each returned line becomes one label, numbered by i against the
                            ' total. For example, three lines give labels 1 of 3, 2 of 3 and 3 of
                            ' 3.
                            Dim WayBillsLines As List(Of VOB_WAYBILLS_LINES_VO2) = ServiceOutbound.TobWayBillsLinesVo2(oGridRowSelected.WAY_ID)
                            Dim pdt As New DatamaxPrinter(Form.SelectedValue)
                            Dim i As Integer = 1
                            For Each oBillLines In WayBillsLines
                                Call ImprimirEtiquetaFT02(oBillLines, i, WayBillsLines.Count, pdt)
                                i += 1
                            Next

                            Me.Cursor = Cursors.Default

                            ' The confirmation appears only if at least one label was queued; the
                            ' print threads may still be running when it shows.
                            If WayBillsLines.Count > 0 Then
                                MessageBox.Show("Documento enviado...", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            End If

                        End If
                    Catch ex As Exception
                        MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Writes one label command file for a waybill line, then hands it to a new thread for raw
    ''' printing, so the loop in the caller does not wait for the printer.
    ''' </summary>
    Private Sub ImprimirEtiquetaFT02(ByVal o As VOB_WAYBILLS_LINES_VO2, ByVal Index As Integer, ByVal Count As Long, ByRef Printer As DatamaxPrinter)
        Try
            ' The form-wide counter is combined with Now.Ticks in the file name, so labels written
            ' within the same tick still get different names.
            ccount = ccount + 1

            Dim fileName As String
            ' Files go to a Temp folder under the current working directory, which is created on
            ' first use.
            If Not System.IO.Directory.Exists(System.IO.Directory.GetCurrentDirectory() & "\Temp\") Then
                System.IO.Directory.CreateDirectory(System.IO.Directory.GetCurrentDirectory() & "\Temp\")
            End If

            fileName = System.IO.Directory.GetCurrentDirectory() & "\Temp\" & "LabelVS1" & Now.Ticks & ccount.ToString & ".prn"
            ' Both writers are closed by their Using blocks before the print thread starts, so the
            ' file is complete when PrintL reads it.
            Using fs As New System.IO.FileStream(fileName, System.IO.FileMode.Create)
                Using sw As New System.IO.StreamWriter(fs)
                    ' The first group of lines is setup commands, each prefixed with the control
                    ' character of code 2; the lines after them place fixed text and the line's
                    ' data.
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "n")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "M0500")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "V0")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "SG")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "d")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "c0000")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "e")
                    sw.WriteLine(Char.ConvertFromUtf32(2) & "L")
                    sw.WriteLine("D11")
                    sw.WriteLine("PG")
                    sw.WriteLine("pG")
                    sw.WriteLine("SG")
                    sw.WriteLine("ySPM")
                    sw.WriteLine("A2")

                    sw.WriteLine("1911A1002730023TEXTILES MODELO LTDA")

                    sw.WriteLine("1X1100000280020L337001")
                    sw.WriteLine("1911A0802480027Cliente:")
                    sw.WriteLine("1911A0802480067" & o.CST_NAME)
                    sw.WriteLine("1911A0802330027Nit:")
                    sw.WriteLine("1911A0802330047" & o.CST_UID)
                    sw.WriteLine("1X1100000830020L337001")

                    sw.WriteLine("1911A0802100027Punto Entrega:")
                    sw.WriteLine("1911A0802100126" & o.STR_NAME)
                    sw.WriteLine("1911A0801940027" & o.STR_ADDRESS)

                    sw.WriteLine("1X1100001500024L337001")
                    sw.WriteLine("1911A0801730027Orden de Compra")
                    sw.WriteLine("1911A0801550027" & o.OBO_PURCHASE_ORDER)
                    sw.WriteLine("1911A0801730228Unidades")
                    sw.WriteLine("1911A0801550228" & o.WAL_QTY)

                    sw.WriteLine("1X1100001940024L337001")
                    sw.WriteLine("1911A0801340027Almacen Destino")
                    sw.WriteLine("1911A0801140027" & o.STR2_NAME)

                    sw.WriteLine("1X1100002290024L337001")
                    ' The same OWN_UID followed by WAL_ID value is written on two consecutive
                    ' commands.
                    sw.WriteLine("1e8403100490042C003" & o.OWN_UID & o.WAL_ID)
                    sw.WriteLine("1911A0800350122003" & o.OWN_UID & o.WAL_ID)

                    sw.WriteLine("1X1100002680024L337001")
                    ' The box counter printed here uses the Index and Count passed in by the
                    ' caller.
                    sw.WriteLine("1911A0800120023LPN " & o.LPN_CODE & " - Caja No. " & Index & " de " & Count)

                    sw.WriteLine("1X1100000090313L044016")
                    sw.WriteLine("A1")
                    sw.WriteLine("1911A1000090314" & " GUIA ")
                    sw.WriteLine("Q0001")
                    sw.WriteLine("E")
                End Using
            End Using

            ' One thread is started per label and nothing waits for it, so the order in which the
            ' files reach the printer is not fixed by this code.
            Dim LoadData As New System.Threading.Thread(AddressOf PrintL)
            LoadData.Start(New Collections.Hashtable From {
                            {"printer", Printer.PRT_NAME},
                            {"fileName", fileName}
                            })
        Catch ex As Exception
            ' A failure for one label is shown to the user but not rethrown, so the caller's loop
            ' goes on with the next line.
            Me.Cursor = Cursors.Default
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub PlanoCoordinadoraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlanoCoordinadoraToolStripMenuItem.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                ' Collects the WAY_ID of every selected row, not only the first, for a single
                ' service call.
                Dim listId As List(Of Long) = New List(Of Long)
                For Each element As DataGridViewRow In DataGridView1.SelectedRows
                    Dim item As VOB_WAYBILLS_VO1 = element.DataBoundItem
                    listId.Add(item.WAY_ID)
                Next

                Dim saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.Filter = "All files (*.*)|*.*|Csv files (*.csv)|*.csv"
                ' FilterIndex is 1-based, so 2 preselects the Csv entry of the filter.
                saveFileDialog1.FilterIndex = 2
                saveFileDialog1.RestoreDirectory = True

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Dim myStream As Stream = saveFileDialog1.OpenFile()
                    If myStream IsNot Nothing Then
                        Me.Cursor = Cursors.WaitCursor

                        ' The service returns one ready-made text line per element, and each is
                        ' written as it is, followed by a newline.
                        Dim list As List(Of VOB_WAYBILLS_VO3) = ServiceOutbound.TobWayBillsVo3(listId.ToArray)
                        Using myStreamWriter As TextWriter = New StreamWriter(myStream)
                            For Each element As VOB_WAYBILLS_VO3 In list
                                myStreamWriter.WriteLine(element.LINE)
                            Next
                        End Using

                        ' Disposing the StreamWriter has already closed the underlying stream;
                        ' this Close is a second close of the same stream.
                        myStream.Close()

                        Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                            MessageBox.Show(langfile.GetString("TobWayBillsExportMessage"), langfile.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Using
                    End If
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the export above, but the lines come from TobWayBillsVo4 instead of
    ''' TobWayBillsVo3.
    ''' </summary>
    Private Sub ArchivoCabasNetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArchivoCabasNetToolStripMenuItem.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                Dim listId As List(Of Long) = New List(Of Long)
                For Each element As DataGridViewRow In DataGridView1.SelectedRows
                    Dim item As VOB_WAYBILLS_VO1 = element.DataBoundItem
                    listId.Add(item.WAY_ID)
                Next

                Dim saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.Filter = "All files (*.*)|*.*|Csv files (*.csv)|*.csv"
                saveFileDialog1.FilterIndex = 2
                saveFileDialog1.RestoreDirectory = True

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Dim myStream As Stream = saveFileDialog1.OpenFile()
                    If myStream IsNot Nothing Then
                        Me.Cursor = Cursors.WaitCursor

                        ' Each VOB_WAYBILLS_VO4 element carries its whole output line in LINE; the
                        ' file is that list written one per line.
                        Dim list As List(Of VOB_WAYBILLS_VO4) = ServiceOutbound.TobWayBillsVo4(listId.ToArray)
                        Using myStreamWriter As TextWriter = New StreamWriter(myStream)
                            For Each element As VOB_WAYBILLS_VO4 In list
                                myStreamWriter.WriteLine(element.LINE)
                            Next
                        End Using

                        myStream.Close()

                        Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                            MessageBox.Show(langfile.GetString("TobWayBillsExportMessage"), langfile.GetString("AppMsgBoxMessageTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Using
                    End If
                End If

            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ServicioWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServicioWebToolStripMenuItem.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then

                Using langfile As New System.Resources.ResXResourceSet(My.Resources.langFile)

                    ' Asks once for all selected rows; nothing is sent unless the answer is Yes.
                    Dim IfSend As Boolean = MessageBox.Show(langfile.GetString("TobWayBillsMsgBoxSendAlert"), langfile.GetString("TobWayBillsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If IfSend Then
                        Dim listId As List(Of Long) = New List(Of Long)
                        For Each element As DataGridViewRow In DataGridView1.SelectedRows
                            Dim item As VOB_WAYBILLS_VO1 = element.DataBoundItem
                            listId.Add(item.WAY_ID)
                        Next

                        ' One context is shared by every SendWaybill call in the loop, and each
                        ' call saves its own change before the next waybill is sent.
                        Dim oContext As New ContextOutbound()
                        Dim list As List(Of VOB_WAYBILLS_VO2) = ServiceOutbound.TobWayBillsVo2(listId.ToArray)

                        ' The returned remission code is not used here. If one waybill fails, the
                        ' loop stops, the ones already sent keep their saved serials, and the
                        ' refresh below is skipped.
                        For Each bill In list
                            Dim _msg = SendWaybill(bill, oContext)
                        Next
                        '** Refresh **
                        Search()
                        System.Windows.Forms.MessageBox.Show(langfile.GetString("TobWayBillsCreateWsAlert"), langfile.GetString("TobWayBillsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                End Using
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Sends one waybill to the carrier web service and returns the remission code it assigns. The
    ''' code is also saved as the waybill's WAY_SERIAL through the shared context.
    ''' </summary>
    Private Function SendWaybill(ByVal o As VOB_WAYBILLS_VO2, Context As ContextOutbound) As String
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim Comunicador As New Waybills.WaybillCoordinadora
            Dim Agw_type As New Waybills.com.coordinadora.sandbox.Agw_typeGenerarGuiaOut

            '** Obtengo las lineas
            Dim Lines As List(Of VOB_WAYBILLS_LINES_VO1) = ServiceOutbound.TobWayBillsLinesVo1(o.WAY_ID)
            '** Hash Table para concentra info
            Dim WayHash As New Hashtable
            ' Merges lines with the same dimensions into one detail entry, adding up their weight
            ' and unit count.
            For Each line In Lines
                Dim Waybill_type As New Waybills.com.coordinadora.sandbox.Agw_typeGuiaDetalle
                Dim key As String

                ' The key is the string concatenation of 1 and the three dimensions. For example,
                ' height 30, width 20 and depth 10 give "1302010".
                key = 1 & line.WAL_HEIGHT & line.WAL_WIDTH & line.WAL_DEPTH
                If Not WayHash.ContainsKey(key) Then
                    '** Creo el objeto
                    Waybill_type.ubl = 1
                    Waybill_type.alto = line.WAL_HEIGHT
                    Waybill_type.ancho = line.WAL_WIDTH
                    Waybill_type.largo = line.WAL_DEPTH
                    Waybill_type.peso = line.WAL_WEIGHT
                    Waybill_type.unidades = line.WAL_QTY
                    WayHash.Add(key, Waybill_type)
                Else
                    ' A later line with the same key adds to the stored detail. For example,
                    ' weights 5 and 7 with quantities 2 and 3 end as peso 12 and unidades 5.
                    Dim wt As Waybills.com.coordinadora.sandbox.Agw_typeGuiaDetalle = WayHash(key)
                    wt.peso += line.WAL_WEIGHT
                    wt.unidades += line.WAL_QTY
                    WayHash(key) = wt
                End If

            Next
            '** Recorpilo las lineas del hash table
            Dim ListWaybillsDetails As New List(Of Waybills.com.coordinadora.sandbox.Agw_typeGuiaDetalle)
            ' Hashtable iteration order is not defined, so the detail array can list the groups in
            ' any order.
            For Each Ln As Waybills.com.coordinadora.sandbox.Agw_typeGuiaDetalle In WayHash.Values
                ListWaybillsDetails.Add(Ln)
            Next

            ' Sender data comes from the owner fields, recipient data from the customer and
            ' waybill fields, and the grouped details go last.
            Agw_type = Comunicador.putWaybill(o.OWN_NAME, o.OWN_ADDRESS, o.OWN_PHONE1, o.OWN_CIT_ZIP_CODE, o.OWN_UID,
                                     1, o.CST_NAME, o.WAY_DST_ADDRESS, o.CST_CIT_ZIP_CODE, o.WAY_DST_PHONE, o.WAY_COST,
                                     o.WAY_CONTENT, "REF", o.WAY_NOTES, 0, 0, 0, 0, 0,
                                     ListWaybillsDetails.ToArray)

            ' The carrier's remission code is what PrintWaybill later uses, through WAY_SERIAL, to
            ' fetch the PDF again.
            Dim Remission_code = Agw_type.codigo_remision

            '** Actualizo registro **
            Dim WaybillsDao As New TobWayBillsDao(Context)
            Dim oWayBills As TOB_WAYBILLS
            ' Reloads the stored waybill by id so that only WAY_SERIAL changes before Update;
            ' SaveChanges then commits it on the shared context.
            oWayBills = WaybillsDao.GetById(o.WAY_ID)
            oWayBills.WAY_SERIAL = Remission_code
            WaybillsDao.Update(oWayBills, ctx.UserName)
            Context.SaveChanges()

            Return Remission_code
        Catch ex As System.Exception
            Throw ex
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Fetches the full VO2 record for every selected waybill and reprints each one in turn.
    ''' </summary>
    Private Sub TlsPrintWaybill_Click(sender As Object, e As EventArgs) Handles TlsPrintWaybill.Click
        '** Leer los datos seleccionados del dgv
        Try
            If DataGridView1.SelectedRows.Count > 0 Then

                Dim listId As List(Of Long) = New List(Of Long)
                For Each element As DataGridViewRow In DataGridView1.SelectedRows
                    Dim item As VOB_WAYBILLS_VO1 = element.DataBoundItem
                    listId.Add(item.WAY_ID)
                Next

                Dim list As List(Of VOB_WAYBILLS_VO2) = ServiceOutbound.TobWayBillsVo2(listId.ToArray)
                For Each bill In list
                    PrintWaybill(bill)
                Next
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the carrier service for the PDF of the waybill's stored serial, writes it to the Temp
    ''' folder and opens it.
    ''' </summary>
    Private Sub PrintWaybill(ByVal o As VOB_WAYBILLS_VO2)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim Comunicador As New Waybills.WaybillCoordinadora
            Dim _type As New Waybills.com.coordinadora.sandbox.Agw_typeReimprimirGuiaOut

            _type = Comunicador.reprintWaybill(o.WAY_SERIAL)
            ' The PDF arrives base64-encoded in the response and is decoded to raw bytes before
            ' writing.
            Dim bytes() As Byte = System.Convert.FromBase64String(_type.pdf)

            If Not System.IO.Directory.Exists(System.IO.Directory.GetCurrentDirectory & "\Temp\") Then
                System.IO.Directory.CreateDirectory(System.IO.Directory.GetCurrentDirectory & "\Temp\")
            End If
            ' The file is named after the remission code returned by the reprint call, so
            ' reprinting the same waybill reuses the same path.
            Dim Archivo As String = System.IO.Directory.GetCurrentDirectory & "\Temp\" & _type.codigo_remision & ".pdf"
            ' Any earlier copy is deleted first, because FileMode.CreateNew throws if the file
            ' already exists.
            If System.IO.File.Exists(Archivo) Then
                System.IO.File.Delete(Archivo)
            End If

            Using fs As New System.IO.FileStream(Archivo, IO.FileMode.CreateNew)
                Using bw As New System.IO.BinaryWriter(fs)
                    bw.Write(bytes, 0, bytes.Length)
                    bw.Close()
                End Using
            End Using

            ' Starting the PDF path opens it with the application the system has registered for
            ' that file type.
            System.Diagnostics.Process.Start(Archivo)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
