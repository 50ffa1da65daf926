' Lets the user filter picking-zone packing order tasks and shows them in a local RDLC report. The
' constructor stores the security context and localizes the captions, and the Load handler renders
' the still-empty report and puts focus in the process box. The Search button, or Enter in some
' filter boxes, calls RefreshReport. RefreshReport fills the report parameters from the language
' resource file and the context, reads the filter boxes, fetches rows from the reports service,
' and binds them with the owner record as two datasets before re-rendering. The context's Owner
' and Depot must be set before a search runs.
Imports TorreVo
Imports System.Resources
Public Class PickingZoneTasksForm

    ''' <summary>
    ''' Given at construction; its Owner and Depot give the ids for the query and the names shown in
    ''' the report.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext

    ''' <summary>
    ''' Each form instance creates its own service object.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ctx = _ctx

        ' Runs after InitializeComponent because it writes to designer-created labels.
        SetResources()

    End Sub

    '/// Sets the resources in multiple dictionaries for this form
    Private Sub SetResources()
        ' The Using block disposes the resource set once the captions are read from the language
        ' file.
        Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            ' One resource key serves both the window caption and the on-form title.
            Me.Text = rs.GetString("PickingZoneTasksFormTitleLbl")
            Me.LblTitle.Text = rs.GetString("PickingZoneTasksFormTitleLbl")
            Me.BtnSearch.Text = rs.GetString("AppSearchBtn")

            Me.LblProcess.Text = rs.GetString("PickingZoneTasksFormProcessLbl")
            Me.LblOrderId.Text = rs.GetString("PickingZoneTasksFormOrderIdLbl")
            Me.LblLpnCode.Text = rs.GetString("PickingZoneTasksFormLpnCodeLbl")
            Me.LblCaseCode.Text = rs.GetString("PickingZoneTasksFormCaseLbl")
            Me.LblSkuLbl.Text = rs.GetString("PickingZoneTasksFormSkuLbl")
            Me.LblPurchaseOrder.Text = rs.GetString("PickingZoneTasksFormPurchaseOrderLbl")
            Me.LblOrder.Text = rs.GetString("PickingZoneTasksFormOrderLbl")

            Me.LblPathMenu.Text = rs.GetString("PickingZoneTasksFormPathMenuLbl")

        End Using

    End Sub

    Private Sub MaterialTransactionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' No data source is bound yet at this point, so this first render has no rows.
            Me.ReportViewer1.RefreshReport()

            ' Focus starts in the process box, where Enter starts a search.
            Me.TxtProcess.Focus()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    '/// Executes the query for transaction
    '/// with information of the form
    Private Sub RefreshReport()

        Dim process As Long
        Dim orderId As Long
        Dim order As String
        Dim purchaseOrder As String
        Dim lpnCode As String
        Dim caseCode As String
        Dim sku As String

        Try

            ' no olvidar poner el reporte en modo local
            Me.ReportViewer1.Visible = True
            ' This name must match the embedded resource in the assembly, and every parameter set
            ' below must be declared in that report definition.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.PickingZoneTasks02Form.rdlc"

            Dim sourceList As List(Of VOB_PACKING_ORDERS_VO2)

            Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                '// Parametros (idem a los labels)
                Dim params As List(Of Microsoft.Reporting.WinForms.ReportParameter) = New List(Of Microsoft.Reporting.WinForms.ReportParameter)

                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", rs.GetString("PickingZoneTasksFormTitleLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateLbl", rs.GetString("DefaultRdclProcessDateLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessTimeLbl", rs.GetString("DefaultRdclProcessTimeLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", rs.GetString("DefaultRdclDepotNameLbl")))
                ' Depot and owner names come from the context, not from the resource file.
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", rs.GetString("DefaultRdclOwnerNameLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("OrderDataLbl", rs.GetString("PickingZoneTasksFormOrderDataLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("LpnCodeLbl", rs.GetString("PickingZoneTasksFormLpnCodeLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("CaseLbl", rs.GetString("PickingZoneTasksFormCaseLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("SkuLbl", rs.GetString("PickingZoneTasksFormSkuLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("LinesLbl", rs.GetString("PickingZoneTasksFormLinesLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtySelectedLbl", rs.GetString("PickingZoneTasksFormQtySelectedLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyRemainigLbl", rs.GetString("PickingZoneTasksFormQtyRemainigLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyTotalLbl", rs.GetString("PickingZoneTasksFormQtyTotalLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProgressLbl", rs.GetString("PickingZoneTasksFormProgressLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalLbl", rs.GetString("PickingZoneTasksFormTotalLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessLbl", rs.GetString("PickingZoneTasksFormProcessLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("OrderLbl", rs.GetString("PickingZoneTasksFormOrderLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("OrderIdLbl", rs.GetString("PickingZoneTasksFormOrderIdLbl")))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("PurchaseOrderLbl", rs.GetString("PickingZoneTasksFormPurchaseOrderLbl")))

                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("SubProcessLbl", rs.GetString("PickingZoneTasksFormSubProcessLbl")))

                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", rs.GetString("DefaultRdclPageNumberLbl")))

                Dim copyrightLbl = String.Format(rs.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                params.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", copyrightLbl))

                ' Parameters are applied before the data sources are replaced and the report is
                ' refreshed.
                Me.ReportViewer1.LocalReport.SetParameters(params.ToArray())
            End Using

            ' An empty box yields Nothing, and CLng(Nothing) is 0, so an empty filter is sent as 0
            ' (for example "" becomes 0 and "125" becomes 125). Text that is not a number, such as
            ' pasted letters, throws, and the Catch below reports it.
            process = CLng(IIf(Me.TxtProcess.Text = "", Nothing, Me.TxtProcess.Text))
            orderId = CLng(IIf(Me.TxtOrderId.Text = "", Nothing, Me.TxtOrderId.Text))
            ' Empty text boxes become Nothing, not an empty string, so the service receives null
            ' for unused text filters.
            order = CStr(IIf(Me.TxtOrder.Text = "", Nothing, Me.TxtOrder.Text))
            purchaseOrder = CStr(IIf(Me.TxtPurchaseOrder.Text = "", Nothing, Me.TxtPurchaseOrder.Text))
            lpnCode = CStr(IIf(Me.TxtLpnCode.Text = "", Nothing, Me.TxtLpnCode.Text))

            caseCode = CStr(IIf(Me.TxtCaseCode.Text = "", Nothing, Me.TxtCaseCode.Text))
            sku = CStr(IIf(Me.TxtSku.Text = "", Nothing, Me.TxtSku.Text))

            ' Arguments are positional. The task id is not on the form and always gets 0L.
            sourceList = ServiceReports.TobPackingOrdersGetListVo2(ctx.Owner.OWN_ID,
                                                             ctx.Depot.DPT_ID,
                                                             process,
                                                             orderId,
                                                             order,
                                                             purchaseOrder,
                                                             0L,
                                                             lpnCode,
                                                             caseCode,
                                                             sku)

            ' Clearing first keeps repeated searches from adding duplicate data sources.
            Me.ReportViewer1.LocalReport.DataSources.Clear()

            ' "DataSet1" must match the dataset name the report definition binds its task rows to.
            Dim rd As Microsoft.Reporting.WinForms.ReportDataSource =
            New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", sourceList)
            Me.ReportViewer1.LocalReport.DataSources.Add(rd)

            '/// valores por defecto de todos los reportes
            Dim keyList01 As New List(Of FensaLia.TMT_OWNERS)
            ' A one-item list lets the current owner record be bound as the report's "DataSet2".
            keyList01.Add(ctx.Owner)

            Dim rkey01 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", keyList01)
            Me.ReportViewer1.LocalReport.DataSources.Add(rkey01)

            ' The local report is refreshed and then re-rendered in the viewer with the new
            ' parameters and data.
            Me.ReportViewer1.LocalReport.Refresh()
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure, whether parsing, the service call or report setup, is shown as a
            ' message and the form stays open.
            MessageBox.Show("Error, " & ex.Message, "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    '/// Search Default
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' Uses the same refresh path as the Enter key handler.
        Me.RefreshReport()
    End Sub

    '/// Only Numbers
    Private Sub TxtProcess_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProcess.KeyPress, TxtOrderId.KeyPress
        Try
            ' Setting Handled to True drops the typed character, so Util.TxtOnlyNumber's result
            ' decides what both numeric boxes (process and order id) accept.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Enter starts a search only from the process, SKU and case code boxes; the order id, order,
    ''' purchase order and LPN boxes do not react to it.
    ''' </summary>
    Private Sub TxtProcess_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtProcess.KeyUp, TxtSku.KeyUp, TxtCaseCode.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.RefreshReport()
        End If

    End Sub

End Class
