''' <summary>
''' The outbound order import wizard: step 1 picks the workbook and sheet (SelectOrderByFileForm1), step 2 reads
''' and checks its rows (SelectOrderByFileForm2), step 3 imports them (InterfaceOutboundOrdersSPForm3).
''' </summary>
Public Class InterfaceOutboundOrdersSPMDI

    Private ctx As FensaLia.SecurityContext
    ' The step forms, in the order BtnNext walks them.
    Private _forms As New List(Of Form)
    ''' <summary>
    ''' The position in _forms of the step on screen. ShowStep reads it for the step label, so it
    ''' must be updated before ShowStep is called.
    ''' </summary>
    Private _index As Integer = 0

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        ' The form's Name is also taken from resources, like its caption.
        Me.Name = Util.GetResxMessage("TobOutboundOrdersInterfaceNameFrm")
        Me.Text = Util.GetResxMessage("TobOutboundOrdersInterfaceTitleLbl")
        LblTitle.Text = Util.GetResxMessage("TobOutboundOrdersInterfaceLbl")
        LblDescription.Text = Util.GetResxMessage("TobOutboundOrdersInterfaceDescriptionLbl")
        LblPathMenu.Text = Util.GetResxMessage("TobOutboundOrdersInterfacePathMenuLbl")
        BtnBack.Text = Util.GetResxMessage("TobOutboundOrdersInterfaceBackBtn")
        BtnNext.Text = Util.GetResxMessage("TobOutboundOrdersInterfaceNextBtn")
    End Sub

    ''' <summary>
    ''' The three steps are created once, on Load. Steps 2 and 3 get the context later through their
    ''' Initialize, when Next reaches them.
    ''' </summary>
    Private Sub InterfaceOutboundOrdersSPMDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _forms.Add(New SelectOrderByFileForm1(ctx))
        _forms.Add(New SelectOrderByFileForm2())
        _forms.Add(New InterfaceOutboundOrdersSPForm3())
        ShowStep(_forms(0))
        BtnBack.Enabled = False
    End Sub

    Private Sub ShowStep(f As Form)
        ' Each step is a maximized MDI child and is never closed. Going back only brings an
        ' earlier step to the front, and it keeps its input.
        f.MdiParent = Me
        f.WindowState = FormWindowState.Maximized
        f.Show()
        f.BringToFront()
        ' For example, with _index 1 and three forms the label reads "2", then the resource's "of"
        ' text, then "3".
        LblStep.Text = (_index + 1).ToString + Util.GetResxMessage("TmtOutboundOrdersInterfaceOfLbl") & _forms.Count
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Guards the first step even though Back is already disabled there.
        If _index = 0 Then Exit Sub
        _index -= 1
        ' Back stays enabled only while there is a step before the current one.
        BtnBack.Enabled = _index > 0
        ShowStep(_forms(_index))
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            ' Each case checks the current step and passes its parameters to the next step's
            ' Initialize before moving _index. A failed check exits with the wizard still on the
            ' same step.
            Select Case _index
                Case 0
                    Dim Step1 = CType(_forms(0), SelectOrderByFileForm1)
                    If Not Step1.ValidateConstrains Then Exit Sub
                    Dim Step2 = CType(_forms(1), SelectOrderByFileForm2)
                    ' Step 2 is built from what step 1 collected (the workbook and sheet).
                    Step2.Initialize(ctx, Step1.GetParameters)
                    _index = 1
                    BtnBack.Enabled = True
                    ShowStep(Step2)
                    ' Its own Show checks the rows it read.
                    Step2.Show()
                Case 1
                    Dim Step2 = CType(_forms(1), SelectOrderByFileForm2)
                    ' Step 2 keeps its rows and stays on screen, so they can be corrected and Next
                    ' pressed again.
                    If Not Step2.ValidateConstrains Then
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceDocsErrorAlert"), Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Dim Step3 = CType(_forms(2), InterfaceOutboundOrdersSPForm3)
                    Try
                        ' Every run of Initialize takes a new load process id. Pressing Next again
                        ' after a failure therefore stages the rows under a fresh process.
                        Step3.Initialize(ctx, Step2.GetParametros)
                    Catch ex As Exception
                        MessageBox.Show(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' _index is left at 1, so the wizard stays on step 2.
                        Exit Sub
                    End Try
                    _index = 2
                    ' The import is done: there is no way back, Next closes the wizard.
                    BtnBack.Visible = False
                    BtnNext.Text = Util.GetResxMessage("AppCloseBtn")
                    ShowStep(Step3)
                Case 2
                    ' Next now closes the wizard and reports OK to whoever opened it.
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
            End Select
        Catch ex As Exception
            ' Catches errors not handled inside a case, such as failures in step 1's checks or in
            ' step 2's Initialize.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class

''' <summary>
''' The wizard's last step: stages the allowed rows of step 2 in TOB_OUTBOUND_ORDERS_LOADER under a new load
''' process, has PK_OUTB_MAIN make the orders from them, and lists the rows it left out (VMT_LOADER_LOG_VO1).
''' </summary>
Public Class InterfaceOutboundOrdersSPForm3
    Inherits Form

    ' The sheet's columns the staging table holds (SelectOrderByFileForm2 shows the same).
    Private Shared ReadOnly Columns As String() = {"N_ORDER", "CUSTOMER_NIT", "ORDER_DATE", "SERVICE_DATE", "OUTBOUNDTYPE_CODE", "PRIORITY", "NOTE",
        "PURCHASE_ORDER", "ORDER2", "SERVICE_DATE_MIN", "SERVICE_DATE_MAX", "CITY_CODE", "STORE_CODE", "STORE_ADDRESS", "STORE_PHONE", "STORE2_CODE",
        "STORE2_CITY_CODE", "STORE2_ADDRESS", "STORE2_PHONE", "SKU", "QTY", "UOM_CODE", "VALUE", "REFERENCE"}
    ''' <summary>
    ''' Shows the counts of read, imported and rejected rows after Initialize.
    ''' </summary>
    Friend LblResult As New Label With {.Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(10, 0, 0, 0), .Font = New Font(Font, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft}
    Friend DgvLog As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .BackgroundColor = Color.White,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .RowHeadersVisible = False, .AutoGenerateColumns = False}
    ''' <summary>
    ''' Load process id of the last Initialize. The staging rows, the import call and the log query
    ''' all use it.
    ''' </summary>
    Public Uid As Long

    Public Sub New()
        DgvLog.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "ILDRG_LINE", .HeaderText = Util.GetResxMessage("TmtInterfaceLineLbl"), .FillWeight = 15})
        DgvLog.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "ILDRG_ERROR_MESSAGE", .HeaderText = Util.GetResxMessage("TmtInterfaceErrorAlert")})
        Controls.Add(DgvLog)
        Controls.Add(LblResult)
        FormBorderStyle = FormBorderStyle.None
        Text = Util.GetResxMessage("TmtInterfaceLogsLbl")
    End Sub

    Public Sub Initialize(ByRef ctx As FensaLia.SecurityContext, Parametros As Hashtable)
        Dim service As IServiceOutbound = New ServiceOutbound
        ' The step 2 parameters must hold the rows as a DataTable under the key "table".
        Dim t As DataTable = Parametros("table")
        Dim NotAllowed = Util.GetResxMessage("TmtInterfaceNotAllowedAlert")
        ' Keeps only the listed columns the sheet has, in the Columns order. For example, a sheet
        ' without NOTE and REFERENCE inserts 22 sheet columns plus the 4 fixed ones.
        Dim Present = Columns.Where(Function(n) t.Columns.Contains(n)).ToList
        Uid = service.TobInterfaceOutboundOrdersGetSecuence()
        ' Each bind name is the column name. Parameters are added below in the same order as the
        ' placeholders, so they match whether bound by name or by position.
        Dim Sql = "INSERT INTO TOB_OUTBOUND_ORDERS_LOADER (OOLDR_PROCESS_ID, OOLDR_OWNER_ID, OOLDR_DEPOT_ID, OOLDR_LINE, " & String.Join(", ", Present) &
                  ") VALUES (:p_uid, :p_owner, :p_depot, :p_line" & String.Concat(Present.Select(Function(n) ", :" & n)) & ")"
        ' One context serves every row. ExecuteSqlCommand runs each INSERT at once, without
        ' SaveChanges.
        Using c As New ContextOutbound
            For i = 0 To t.Rows.Count - 1
                Dim r = t.Rows(i)
                ' Rows step 2 marked as not allowed are left out.
                If t.Columns.Contains("PERMITIDO") AndAlso Convert.ToString(r("PERMITIDO")) = NotAllowed Then Continue For
                Dim p As New List(Of Object) From {New Oracle.DataAccess.Client.OracleParameter("p_uid", Uid), New Oracle.DataAccess.Client.OracleParameter("p_owner", ctx.Owner.OWN_ID),
                    New Oracle.DataAccess.Client.OracleParameter("p_depot", ctx.Depot.DPT_ID), New Oracle.DataAccess.Client.OracleParameter("p_line", i + 1)}
                p.AddRange(Present.Select(Function(n) New Oracle.DataAccess.Client.OracleParameter(n, CellText(r(n)))))
                c.Database.ExecuteSqlCommand(Sql, p.ToArray)
            Next
        End Using
        Dim Inserted As Integer? = 0, Read As Integer? = 0
        ' The import runs only after every allowed row is staged under Uid.
        service.TobInterfaceExecuteImportOrders(Uid, ctx.UserName, Inserted, Read)
        ' Errors are shown as Read - Inserted. If either count is Nothing after the call, the
        ' difference is Nothing and shows as empty.
        LblResult.Text = String.Format("{0}: {1}    {2}: {3}    {4}: {5}", Util.GetResxMessage("TmtInterfaceTProcessLbl"), Read,
            Util.GetResxMessage("TmtInterfaceTRightLbl"), Inserted, Util.GetResxMessage("TmtInterfaceTErrorsLbl"), Read - Inserted)
        ' The rejected rows are listed in sheet line order.
        DgvLog.DataSource = service.TobInterfaceGetLogImportOrders(Uid, ctx.UserName).OrderBy(Function(l) l.ILDRG_LINE).ToList
    End Sub

    ''' <summary>A cell as the sheet shows it: dates as dd/mm/aaaa, numbers with a point; empty cells as NULL.</summary>
    Private Shared Function CellText(v As Object) As Object
        ' Whitespace-only text counts as empty.
        If IsDBNull(v) OrElse v Is Nothing OrElse v.ToString.Trim = "" Then Return DBNull.Value
        If TypeOf v Is Date Then Return CDate(v).ToString("dd/MM/yyyy")
        ' Invariant culture keeps a point as the decimal separator. For example, 1234.5 is staged
        ' as "1234.5" even where the machine uses a decimal comma.
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture).Trim
    End Function
End Class
