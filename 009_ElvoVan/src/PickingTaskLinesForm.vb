' Shows a printable report of one picking task's lines, built from a DataRow selected in a task
' grid. The constructor copies that row's columns into a picking task object, fixes a per-task
' JPEG path and sets localized captions. On load, and again on every refresh of the viewer,
' RefreshReport draws a Code128 barcode of the task id into that JPEG. It then passes localized
' labels and the image path as report parameters and binds three datasets: the task's lines, a
' task summary and the current owner. Closing the form tries to delete the JPEG.
Imports ElvoVan.ServiceOutbound
Imports FensaLia

Imports Microsoft.Reporting.WinForms
Imports TorreVo.CCLUtilidades
Imports System.IO
Imports System.Windows

Public Class PickingTaskLinesForm
#Region "Declares"
    Dim ctx As SecurityContext
    ''' <summary>
    ''' Service used by RefreshReport for both data queries, one instance per form.
    ''' </summary>
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Dim PickingTask As New VOB_PICKING_TASKS_VO1
    Dim PickingTaskLines As VOB_PICKING_TASKLINES_VO1
    Dim _Row As DataRow = Nothing
    Dim _dtgTareas As TorreVo.CCLDatagridControl = Nothing
    ''' <summary>
    ''' Location of the barcode image: fixed in the constructor, rewritten on every RefreshReport
    ''' and deleted when the form closes.
    ''' </summary>
    Dim PathImagen As String = String.Empty
#End Region

#Region "Constructor"
    Public Sub New(ByRef _ctx As SecurityContext, ByVal Row As DataRow, ByVal dtgTareas As TorreVo.CCLDatagridControl)
        InitializeComponent()
        ctx = _ctx
        _Row = Row
        _dtgTareas = dtgTareas

        ' Values are assigned straight from the row, and only TSK_ENABLED_DATE is checked for
        ' DBNull before its assignment.
        PickingTask.TPK_CREATED_BY = _Row("TPK_CREATED_BY")
        PickingTask.TPK_CREATED_ON = _Row("TPK_CREATED_ON")
        PickingTask.TPK_CURRENTLINE_ID = _Row("TPK_CURRENTLINE_ID")
        PickingTask.TPK_ID = _Row("TPK_ID")
        PickingTask.TPK_LOCATIONDST = _Row("TPK_LOCATIONDST")
        PickingTask.TPK_LOCATIONDST_ID = _Row("TPK_LOCATIONDST_ID")
        PickingTask.TPK_LOCATIONDST_TYPE = _Row("TPK_LOCATIONDST_TYPE")
        PickingTask.TPK_MODIFIED_BY = _Row("TPK_MODIFIED_BY")
        PickingTask.TPK_MODIFIED_ON = _Row("TPK_MODIFIED_ON")
        PickingTask.TPK_PROCESS_ORDER_ID = _Row("TPK_PROCESS_ORDER_ID")
        PickingTask.TPK_VERSION = _Row("TPK_VERSION")
        PickingTask.TPL_QTY = _Row("TPL_QTY")
        PickingTask.TPL_QTY_SELECTED = _Row("TPL_QTY_SELECTED")
        PickingTask.TPL_TASK_PROGRESS = _Row("TPL_TASK_PROGRESS")
        If Not _Row.IsNull("TSK_ENABLED_DATE") Then PickingTask.TSK_ENABLED_DATE = _Row("TSK_ENABLED_DATE")
        PickingTask.TSK_ID = _Row("TSK_ID")
        PickingTask.TSK_NAME = _Row("TSK_NAME")
        PickingTask.TSK_PRIORITY = _Row("TSK_PRIORITY")
        PickingTask.TSK_STATE = _Row("TSK_STATE")
        PickingTask.TSK_USER_ID = _Row("TSK_USER_ID")
        PickingTask.TST_DESCRIPTION = _Row("TST_DESCRIPTION")
        PickingTask.TTT_CODE = _Row("TTT_CODE")
        PickingTask.USR_NAME = _Row("USR_NAME")

        ' The file is named after TSK_ID inside the application's folder, so task 1234 gives "<app
        ' folder>\1234.jpg". Two forms open for the same task therefore write to and delete the
        ' same file.
        PathImagen = My.Application.Info.DirectoryPath & "\" & _Row("TSK_ID").ToString & ".jpg"

        ' Runs after _Row is set because the captions format TPK_ID into the title.
        SetResources()

    End Sub
#End Region

#Region "Form events"
    Private Sub PickingTaskLinesForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Any failure to delete, such as a file still locked, is swallowed so closing always
            ' proceeds.
            System.IO.File.Delete(PathImagen)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PickingTaskLinesForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The viewer is refreshed first and then fully configured by RefreshReport.
            Me.ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "Functions"
    Private Sub SetResources()
        Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' The localized format string receives TPK_ID as its first argument. The same text is
            ' used for the window caption and the title label.
            Me.Text = String.Format(rm.GetString("PrintPckingTitleQueryLbl"), _Row("TPK_ID"))
            BtnClose.Text = rm.GetString("AppCloseBtn")
            LblTitle.Text = String.Format(rm.GetString("PrintPckingTitleQueryLbl"), _Row("TPK_ID"))
            LblPathMenu.Text = rm.GetString("PrintPickingTaskLinesPathMenuLbl")
        End Using
    End Sub

    Private Sub RefreshReport()
        Try

            ReportViewer1.Visible = True
            ' The name must match the embedded .rdlc resource in this assembly, or the report
            ' cannot load.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PickingTaskLines.rdlc"

            ' Without this the report cannot read the barcode JPEG from the local path passed in
            ' rutaImagen.
            ReportViewer1.LocalReport.EnableExternalImages = True
            Dim pi As New PictureBox
            Dim bcEncoder As New BarcodeLib.Barcode()
            bcEncoder.IncludeLabel = True
            bcEncoder.Alignment = BarcodeLib.AlignmentPositions.LEFT
            bcEncoder.LabelPosition = BarcodeLib.LabelPositions.BOTTOMLEFT
            ' Encodes TSK_ID as Code128, black on white, 200 by 70 pixels, with its text printed
            ' under the bars on the left.
            pi.Image = bcEncoder.Encode(BarcodeLib.TYPE.CODE128, _Row("TSK_ID").ToString, Drawing.Color.Black, Drawing.Color.White, 200, 70)
            ' Saved before the parameters are set, so the report always picks up the barcode of
            ' the current row. Each refresh overwrites the file.
            pi.Image.Save(PathImagen, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' Releasing the image and the box frees the bitmap held in memory.
            pi.Image.Dispose()
            pi.Dispose()

            Dim VOB_PICKING_TASKLINES_VO1 As List(Of VOB_PICKING_TASKLINES_VO1)

            Using rm As New System.Resources.ResXResourceSet(My.Resources.langFile)

                'Parámetros de la consulta
                Dim listParameters As New List(Of ReportParameter)

                listParameters.Add(New ReportParameter("PickingTitleLbl", _Row("TSK_NAME").ToString))
                listParameters.Add(New ReportParameter("ProcessDateLbl", rm.GetString("DefaultRdclProcessDateLbl")))
                listParameters.Add(New ReportParameter("ProcessTimeLbl", rm.GetString("DefaultRdclProcessTimeLbl")))


                listParameters.Add(New ReportParameter("DepotNameLbl", rm.GetString("PackingSlipRdclDepotNameLbl")))
                listParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))

                listParameters.Add(New ReportParameter("OwnerNameLbl", rm.GetString("PackingSlipRdclOwnerNameLbl")))
                listParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                listParameters.Add(New ReportParameter("ProcessIdLbl", rm.GetString("PickingRdclProcessIdLblLbl")))
                listParameters.Add(New ReportParameter("UsrNameLbl", rm.GetString("PickingRdclUsrNameLblLblLbl")))
                listParameters.Add(New ReportParameter("PickingTaskLinesIdLbl", rm.GetString("PickingRdclPickingTaskLinesIdLbl")))
                listParameters.Add(New ReportParameter("LpnLbl", rm.GetString("PickingRdclLPNLbl")))
                listParameters.Add(New ReportParameter("SkuLbl", rm.GetString("PickingRdclSkuLbl")))
                listParameters.Add(New ReportParameter("DesciptionLbl", rm.GetString("PickingRdclDescriptionLbl")))
                listParameters.Add(New ReportParameter("LocationLbl", rm.GetString("PickingRdclLocationLbl")))
                listParameters.Add(New ReportParameter("ContainerCodeLbl", rm.GetString("PickingRdclContainerLbl")))

                listParameters.Add(New ReportParameter("LotLbl", rm.GetString("AppLotLbl")))
                listParameters.Add(New ReportParameter("SerialLbl", rm.GetString("AppSerialLbl")))
                listParameters.Add(New ReportParameter("QtyConfirmedLbl", rm.GetString("AppQtyConfirmedLbl")))
                listParameters.Add(New ReportParameter("QtyAssignedLbl", rm.GetString("AppQtyAssignedLbl")))
                listParameters.Add(New ReportParameter("UnitsLbl", rm.GetString("AppUnitsLbl")))
                listParameters.Add(New ReportParameter("BoxesLbl", rm.GetString("AppBoxexLbl")))
                listParameters.Add(New ReportParameter("TotalGroupLbl", rm.GetString("PickingTotalGroupLbl")))


                listParameters.Add(New ReportParameter("Field1Lbl", rm.GetString("PickingField1Lbl")))
                listParameters.Add(New ReportParameter("Field2Lbl", rm.GetString("PickingField2Lbl")))
                listParameters.Add(New ReportParameter("Field3Lbl", rm.GetString("PickingField3Lbl")))
                listParameters.Add(New ReportParameter("Field4Lbl", rm.GetString("PickingField4Lbl")))
                listParameters.Add(New ReportParameter("Field5Lbl", rm.GetString("PickingField5Lbl")))

                ' Plain local file path of the JPEG written above, read by the report as an
                ' external image.
                listParameters.Add(New ReportParameter("rutaImagen", PathImagen))

                listParameters.Add(New ReportParameter("PageNumberLbl", rm.GetString("DefaultRdclPageNumberLbl")))

                'El copyright depende del idioma
                Dim Copyright As String
                Copyright = String.Format(rm.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))

                listParameters.Add(New ReportParameter("CopyrightLbl", Copyright))

                ' Every name must exist as a parameter in the .rdlc. A mismatch throws and is
                ' reported through ShowError.
                ReportViewer1.LocalReport.SetParameters(listParameters.ToArray)

            End Using


            ' Lines are fetched by TPK_ID, with the other two filters passed as Nothing.
            VOB_PICKING_TASKLINES_VO1 = ServiceOutbound.VobPickingTaskLinesVo1(_Row("TPK_ID"), Nothing, Nothing)
            ' Clearing first keeps repeated refreshes from stacking duplicate data sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim reportDataSource1 As New ReportDataSource("DataSet1", VOB_PICKING_TASKLINES_VO1)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)

            ' The single summary object is wrapped in a list because the data source is given a
            ' collection.
            Dim VOB_PICKING_TASKS_VO3 As New List(Of VOB_PICKING_TASKS_VO3)
            VOB_PICKING_TASKS_VO3.Add(ServiceOutbound.VobPickingTasksVo3(_Row("TPK_ID")))

            Dim reportDataSource2 As New ReportDataSource("DataSet2", VOB_PICKING_TASKS_VO3)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)

            ' The context owner is wrapped the same way to feed DataSet3.
            Dim Owner As New List(Of TMT_OWNERS)
            Owner.Add(ctx.Owner)
            Dim reportDataSource3 As New ReportDataSource("DataSet3", Owner)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource3)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Errors are shown to the user instead of thrown, so a failed report leaves the form
            ' open.
            ShowError(ex)
        End Try
    End Sub
#End Region

#Region "Events"

    ''' <summary>
    ''' Every refresh of the viewer rebuilds the whole report: barcode, parameters and freshly
    ''' queried data.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing raises FormClosing, which removes the barcode file.
        Me.Close()
    End Sub

#End Region

End Class
