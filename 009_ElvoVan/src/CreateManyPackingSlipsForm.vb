' Collects a batch of outbound orders, a traffic-control record chosen by plate, a platform area
' and platform, a date and a note, then passes them in one stored-procedure call that creates the
' packing slips. All DAOs share one ContextOutbound built in the constructor. On Load a background
' worker reads packing-slip states and the depot's platform areas, and its completion handler
' binds the area combo and sets Flat, which lets area changes reload the platform combo. Orders
' come from a search dialog and are kept both in a list that feeds the grid and in a hashtable
' keyed by OBO_ID that skips duplicates. Saving needs ValidateForm to pass and a Yes answer, and
' the form closes with OK only when Saved is True.
Imports ElvoVan.Waybills

Public Class CreateManyPackingSlipsForm

#Region "DATA"

    ''' <summary>
    ''' Security context passed to the constructor; its Depot, Owner and UserName feed the area
    ''' query and the stored-procedure call.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext

#Region "DAO"
    ''' <summary>
    ''' Single context given to every DAO below, so all of them work through the same
    ''' ContextOutbound instance.
    ''' </summary>
    Private Context As ContextOutbound
    Private TlyPlatformsAreasDao As TlyPlatformsAreasDao
    Private TlyPlatformsDao As TlyPlatformsDao
    Private TinPackingSlipDao As TinPackingSlipDao
    Private TobOutboundOrdersDao As TobOutboundOrdersDao
    Private TmtTrafficControlDao As TmtTrafficControlDao
    Private TmtTasksDao As TmtTasksDao
    Private TobOutboundTasksDao As TobOutboundTasksDao
    Private TmtTaskTypesDao As TmtTaskTypesDao
    Private TobOutboundTaskPslipDao As TobOutboundTaskPslipDao
#End Region

    ''' <summary>
    ''' Set from the plate search dialog and cleared by BtnPlateSupr; ValidateForm requires it, and
    ''' Save sends its TTC_ID.
    ''' </summary>
    Private oTrafficControl As VMT_TRAFFIC_CONTROL_VO1

    ''' <summary>
    ''' Reset to False at the start of every Save, so it reflects only the latest attempt and
    ''' BtnSave_Click can read it right after Save returns.
    ''' </summary>
    Private Saved As Boolean 'True cuando el último Save creó los albaranes

    ''' <summary>
    ''' Load sets it False right after starting the worker, and the completion handler sets it True
    ''' only after binding the area combo. Selection events raised during that binding therefore
    ''' skip the platform reload.
    ''' </summary>
    Private Flat As Boolean 'Se usa para controlar la carga

    ' Usado para de carga de datos de combos en segundo plano
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread in DoWork and bound to the area combo on the UI thread in
    ''' RunWorkerCompleted.
    ''' </summary>
    Private PlatformAreas As List(Of TLY_PLATFORMS_AREAS_VL)

    Private ListOutboundOrders As New List(Of VOB_OUTBOUND_ORDERS_VO1) 'Para añadir orders
    ''' <summary>
    ''' Must stay in step with ListOutboundOrders: TlsAdd adds to both and TlsDelete removes from
    ''' both, keyed by OBO_ID.
    ''' </summary>
    Private htOutboundOrders As New Hashtable() 'Para controlar orders repetidos

    ''' <summary>
    ''' Filled in DoWork with PSS_CODE as key and PSS_DESCRIPTION as value; Hashtable.Add throws on
    ''' a repeated code, and that error reaches the completion handler.
    ''' </summary>
    Private States As New Hashtable() 'para guardar los estados y recuperarlo de una forma más rápido

#End Region

#Region "METHODS"

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes text into the
    ''' controls it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        Context = New ContextOutbound

        Me.TlyPlatformsAreasDao = New TlyPlatformsAreasDao(Context)
        Me.TlyPlatformsDao = New TlyPlatformsDao(Context)
        Me.TinPackingSlipDao = New TinPackingSlipDao(Context)
        Me.TobOutboundOrdersDao = New TobOutboundOrdersDao(Context)
        Me.TmtTrafficControlDao = New TmtTrafficControlDao(Context)
        Me.TmtTasksDao = New TmtTasksDao(Context)
        Me.TobOutboundTasksDao = New TobOutboundTasksDao(Context)
        Me.TmtTaskTypesDao = New TmtTaskTypesDao(Context)
        Me.TobOutboundTaskPslipDao = New TobOutboundTaskPslipDao(Context)

        ' Crea los resoursec
        SetResources()

    End Sub

    Private Sub CreateManyPackingSlipsForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            StartWorker1()
            Flat = False

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "ASYNC FUNCTIONS"

    ''' <summary>
    ''' Inicia los BackGrounds requeridos
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartWorker1()
        ' The wait cursor is restored in the completion handler's Finally. If a run is already
        ' busy, no new run starts and the cursor waits for the current one.
        Cursor = Cursors.WaitCursor
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a background thread, so it only fills fields and touches no control. The rethrown
    ''' exception is delivered to RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            For Each obj As TIN_PACKINGSLIP_ST In Me.TinPackingSlipDao.GetStates()
                States.Add(obj.PSS_CODE, obj.PSS_DESCRIPTION)
            Next

            PlatformAreas = Me.TlyPlatformsAreasDao.GetCList(ctx.Depot.DPT_ID)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork ends, so binding controls here is allowed.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' If DoWork failed, its error is raised here and shown, and the combo stays empty.
            If e.Error IsNot Nothing Then Throw e.Error
            ' An array copy is bound, so later changes to PlatformAreas do not reach the combo.
            CmbPlatformArea.DataSource = PlatformAreas.ToArray
            CmbPlatformArea.DisplayMember = "PTA_DESCRIPTION"
            CmbPlatformArea.ValueMember = "PTA_ID"
            ' With no areas the list is left with no selection.
            If CmbPlatformArea.Items.Count > 0 Then CmbPlatformArea.SelectedIndex = 0

            ' Binding an empty typed list gives the grid its columns before any order is added, so
            ' ApplyCustomStyleDG1 has columns to style.
            DataGridView1.DataSource = New List(Of VOB_OUTBOUND_ORDERS_VO1)
            ApplyCustomStyleDG1()

            Flat = True
        Catch ex As Exception
            ' Any failure, including one rethrown from DoWork, is shown to the user here instead
            ' of propagating.
            TorreVo.CCLUtilidades.ShowError(ex)

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub
#End Region

#Region "STYLES APPLY"
    ''' <summary>
    ''' Establece los idiomas del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()

        ' Every caption is read by key from the language resource file, and the date box defaults
        ' to today in dd/MM/yyyy form.
        Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = RM.GetString("CreateManyPackingSlipsFormLbl")
            Me.LblTitle.Text = RM.GetString("CreateManyPackingSlipsFormTitleLbl")
            Me.BtnSave.Text = RM.GetString("AppSaveBtn")
            Me.BtnClose.Text = RM.GetString("AppCloseBtn")

            Me.TxtPackingSlipDate.Text = Date.Now.ToString("dd/MM/yyyy")
            Me.LblPackingSlipDate.Text = RM.GetString("TinPackingSlipDateLbl")
            Me.LblPlate.Text = RM.GetString("TinPackingSlipPlateLbl")
            Me.LblPlatformArea.Text = RM.GetString("TinPackingSlipPlatformAreaLbl")
            Me.LblPlatform.Text = RM.GetString("TinPackingSlipPlatformLbl")
            Me.LblNote.Text = RM.GetString("TinPackingSlipNoteLbl")
            Me.GrpHeader.Text = RM.GetString("TinPackingSlipHeaderGroupGrp")
            Me.TlsView.Text = RM.GetString("AppViewTls")
            Me.TlsAdd.Text = RM.GetString("AppAddTls")
            Me.TlsDelete.Text = RM.GetString("AppDeleteTls")

            Me.LblPathMenu.Text = RM.GetString("TinPackingSlipPathMenuLbl")
        End Using

    End Sub

    ''' <summary>
    ''' Hides every generated column and then shows only the listed ones through Util, with the
    ''' fifth argument running from 0 to 13 in call order.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        ' INICIALIZANDOCOLUMNAS
        For Each row As DataGridViewColumn In DataGridView1.Columns
            ' Hiding every column first keeps any property not listed below out of view.
            row.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


        ' MUESTRO COLUMNAS
        Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ID", RM.GetString("TobOutboundOrdersIdLbl"), 50, 0, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ORDER", RM.GetString("TobOutboundOrdersDocumentLbl"), 100, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CST_NAME", RM.GetString("TobOutboundOrdersCustomerLbl"), 180, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ORDER_DATE", RM.GetString("TobOutboundOrdersOrderDateLbl"), 100, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_SERVICE_DATE", RM.GetString("TobOutboundOrdersServiceDateLbl"), 100, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBT_DESCRIPTION", RM.GetString("TobOutboundOrdersOutboundTypeLbl"), 120, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OOS_DESCRIPTION", RM.GetString("TobOutboundOrdersStateLbl"), 60, 6, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_NOTE", RM.GetString("TobOutboundOrdersNoteLbl"), 120, 7, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ROOT_ID", RM.GetString("TobOutboundOrdersCopyOfLbl"), 100, 8, True, Nothing)

            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_CREATED_BY", RM.GetString("AudCreatedByLbl"), 100, 9, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_CREATED_ON", RM.GetString("AudCreatedOnLbl"), 120, 10, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_MODIFIED_BY", RM.GetString("AudModifiedByLbl"), 100, 11, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_MODIFIED_ON", RM.GetString("AudModifiedOnLbl"), 120, 12, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_VERSION", RM.GetString("AudVersionLbl"), 50, 13, True, Nothing)


        End Using

    End Sub
#End Region

#Region "CRUD"
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every rule instead of stopping at the first failure, adding one line per failure; an
    ''' empty grid with no plate chosen gives two lines in a single message box.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim bOk As Boolean = True
        Dim message As String = ""

        Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)

            If DataGridView1.RowCount = 0 Then
                message += RM.GetString("TinPackingSlipOrdersAlert") + vbLf
                bOk = False
            End If

            ' The date counts as invalid whenever Util.CTypeDateString returns Nothing for the
            ' text typed.
            If Util.CTypeDateString(TxtPackingSlipDate.Text, Nothing) Is Nothing Then
                message += RM.GetString("TinPackingSlipPackingSlipDateAlert") + vbLf
                bOk = False
            End If

            ' A selected value of "0" is rejected for the area, and the next check does the same
            ' for the platform.
            If CmbPlatformArea.SelectedValue = "0" Then
                message += RM.GetString("TinPackingSlipPlatformAreaAlert") + vbLf
                bOk = False
            End If

            If CmbPlatform.SelectedValue = "0" Then
                message += RM.GetString("TinPackingSlipPlatformAlert") + vbLf
                bOk = False
            End If

            If oTrafficControl Is Nothing Then
                message += RM.GetString("TinPackingSlipPlateAlert") + vbLf
                bOk = False
            End If

            If Not bOk Then
                MessageBox.Show(message, RM.GetString("TinPackingSlipMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If

        End Using

        Return bOk
    End Function


    ''' <summary>
    ''' Joins OBO_IDs in grid row order with commas, so rows with ids 12, 15 and 20 give "12,15,20".
    ''' An empty grid gives an empty string, but ValidateForm blocks saving in that case.
    ''' </summary>
    Private Function GetOrderIds() As String
        Dim sResult As String = String.Empty

        For Each row As DataGridViewRow In DataGridView1.Rows
            Dim obj As VOB_OUTBOUND_ORDERS_VO1 = CType(row.DataBoundItem, VOB_OUTBOUND_ORDERS_VO1)
            If CStr(sResult) <> String.Empty Then
                sResult += ","
            End If
            sResult += CStr(obj.OBO_ID)
        Next

        Return sResult
    End Function

    ''' <summary>
    ''' Calls the stored procedure once for all grid orders, then shows result(0) in the main
    ''' message and adds result(1) and result(2) through the omit and error texts only when they are
    ''' not empty. Exceptions are shown and swallowed, so callers must read Saved.
    ''' </summary>
    Private Sub Save()

        Saved = False
        Try


            Dim result As String() = Me.TinPackingSlipDao.SpCreatePackingSlip(GetOrderIds(), ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _
                                                                        CmbPlatform.SelectedValue, oTrafficControl.TTC_ID, _
                                                                                      CDate(Util.CTypeDateString(TxtPackingSlipDate.Text, Nothing)), _
                                                                                      TxtNote.Text, ctx.UserName) 'Ejecuta el SP
            ' Set right after the procedure returns, so a failure while building the message below
            ' still leaves Saved True.
            Saved = True

            Dim message As String = ""

            Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)

                message = String.Format(RM.GetString("TinPackingSlipAlert"), result(0)) + vbLf + vbLf

                If result(1) <> "" Then
                    message += String.Format(RM.GetString("TinPackingSlipOmitAlert"), result(1))
                End If

                If result(2) <> "" Then
                    message += String.Format(RM.GetString("TinPackingSlipErrorAlert"), result(2))
                End If

                MessageBox.Show(message, RM.GetString("TinPackingSlipMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using


        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Order of steps: validation, then a Yes/No confirmation, then Save; a No answer leaves the
    ''' form open with its data intact.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then

            Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)
                'Generamos la orden
                If MessageBox.Show(RM.GetString("TinPackingSlipMsgBoxConfirm1Alert"), RM.GetString("TinPackingSlipMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Save reports its own errors and returns normally, so the form closes with OK
                    ' only when it succeeded.
                    Save()
                    If Saved Then
                        DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If

            End Using

        End If

    End Sub

#End Region


#Region "CONTROLES EVENTOS"

    ''' <summary>
    ''' Reloads platforms for the chosen area only once Flat is True. On an empty platform list,
    ''' setting SelectedIndex to 0 throws, and the error only goes to Debug output.
    ''' </summary>
    Private Sub CmbPlatformArea_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPlatformArea.SelectedIndexChanged
        If Not Flat Then Return

        Try
            CmbPlatform.DataSource = TlyPlatformsDao.GetCList(CmbPlatformArea.SelectedValue)
            CmbPlatform.DisplayMember = "PTF_DESCRIPTION"
            CmbPlatform.ValueMember = "PTF_ID"
            CmbPlatform.SelectedIndex = 0

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Añade botones para cargos o quitar el control de carga
    ''' </summary>
    ''' <remarks>ActionShow = 1 => Normal mode => Show BtnPlate 
    ''' ActionShow = 2 => Cargando mode => Show BtnPlateSupr
    ''' </remarks>
    Private Sub ShowCharPlateBtns(ActionShow As Long)
        ' Hides both buttons first and then shows one, so any value other than 1 or 2 leaves both
        ' hidden.
        Try

            BtnPlate.Visible = False
            BtnPlateSupr.Visible = False

            Select Case ActionShow
                Case 1 'Sin carg
                    BtnPlate.Visible = True
                Case 2 'Añadir carga
                    BtnPlateSupr.Visible = True

            End Select


        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' The dialog's ShowDialog returns the chosen record, which is stored in every case; the label
    ''' and buttons change only for a non-Nothing record with an OK result.
    ''' </summary>
    Private Sub BtnPlate_Click(sender As Object, e As EventArgs) Handles BtnPlate.Click

        Try

            Using FindTrafficControl As New FindTmtTrafficControlForm(ctx)
                oTrafficControl = FindTrafficControl.ShowDialog

                If Not oTrafficControl Is Nothing AndAlso FindTrafficControl.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    ' Shows the plate followed by the truck name in brackets, so plate 1234 with
                    ' name T1 reads "1234 (T1)".
                    LblPlateValue.Text = oTrafficControl.TTC_PLATE + " (" + oTrafficControl.TRK_NAME + ")"

                    ShowCharPlateBtns(2)
                Else
                    ShowCharPlateBtns(1)
                End If
            End Using

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the chosen record so ValidateForm will ask for a plate again, and shows the choose
    ''' button once more.
    ''' </summary>
    Private Sub BtnPlateSupr_Click(sender As Object, e As EventArgs) Handles BtnPlateSupr.Click
        oTrafficControl = Nothing
        LblPlateValue.Text = ""
        ShowCharPlateBtns(1)
    End Sub

    Private Sub TlsAdd_Click(sender As Object, e As EventArgs) Handles TlsAdd.Click

        Try
            ' Opens the order search filtered by Util.StateOutboundOrder.PE and returns the chosen
            ' orders from ShowDialog.
            Using Find As New FindOutBoundOrdersForm_Mod(ctx, Util.StateOutboundOrder.PE.ToString, False, False)
                Dim oListRes As List(Of VOB_OUTBOUND_ORDERS_VO1) = Find.ShowDialog

                If Not oListRes Is Nothing AndAlso oListRes.Count > 0 AndAlso Find.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    For Each obor As VOB_OUTBOUND_ORDERS_VO1 In oListRes

                        'Comprueba si ya hay un obo con el mismo id
                        If Not htOutboundOrders.Contains(obor.OBO_ID) Then
                            ListOutboundOrders.Add(obor)
                            htOutboundOrders.Add(obor.OBO_ID, obor)
                        End If
                    Next

                    ' Rebinding to a fresh array makes the grid show the updated list; the row
                    ' count label is refreshed right after.
                    DataGridView1.DataSource = ListOutboundOrders.ToArray()

                    Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)
                        TlsDgvCount.Text = RM.GetString("AppRowCountLbl") & DataGridView1.RowCount
                    End Using

                End If
            End Using

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Items bound to the grid come from ListOutboundOrders, so each selected item is found and
    ''' removed from both the list and the hashtable. With nothing selected the loop is skipped.
    ''' </summary>
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        For i = 0 To DataGridView1.SelectedRows.Count - 1
            Dim OBO As VOB_OUTBOUND_ORDERS_VO1 = CType(Me.DataGridView1.SelectedRows(i).DataBoundItem, VOB_OUTBOUND_ORDERS_VO1)

            htOutboundOrders.Remove(OBO.OBO_ID)
            ListOutboundOrders.Remove(OBO)
        Next

        ' Rebinding after the loop keeps the selected rows unchanged while they are read, and then
        ' shows the shorter list.
        DataGridView1.DataSource = ListOutboundOrders.ToArray()

        Using RM As New System.Resources.ResXResourceSet(My.Resources.langFile)
            TlsDgvCount.Text = RM.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using

    End Sub

#End Region

#End Region

End Class
