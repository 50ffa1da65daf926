' Shows the lines of one picking task as a local RDLC report with a Code 128 barcode of the task
' id. The constructor stores the security context and ids, fixes the barcode image path and sets
' localized captions. On load, RefreshReport writes the barcode JPEG, passes localized labels and
' the image path as report parameters, then binds three datasets. The ReportRefresh handler
' repeats that routine, and closing the form deletes the image file.
Imports TorreVo
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports BarcodeLib


Public Class PickingTaskLinesBySkuForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies the depot and owner names for report parameters and the single owner row for
    ''' DataSet3.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private PickingTaskID As Long
    Private PickingTaskLines As VOB_PICKING_TASKLINES_VO1
    ''' <summary>
    ''' Task name is the report title parameter; _TskId is encoded in the barcode and names the
    ''' image file.
    ''' </summary>
    Private _Tsk_Name As String = String.Empty
    Private _TskId As Long = 0
    Private PathImagen As String = String.Empty


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal PickingTaskId As Long, ByVal Tsk_Name As String, ByVal TskId As Long)
        InitializeComponent()
        ctx = _ctx
        _Tsk_Name = Tsk_Name
        PickingTaskID = PickingTaskId
        _TskId = TskId
        ' For TskId 42 this gives "<app folder>\42.jpg", so forms opened for the same TskId write
        ' to the same file.
        PathImagen = My.Application.Info.DirectoryPath & "\" & TskId.ToString + ".jpg"
        SetResources()
    End Sub

    ''' <summary>
    ''' Any exception from the delete is swallowed so a failed cleanup never stops the form from
    ''' closing.
    ''' </summary>
    Private Sub PickingTaskLinesBySkuForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            System.IO.File.Delete(PathImagen)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PickingTaskLinesBySkuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When the viewer raises ReportRefresh, the handler below runs the same rebuild
            ' routine.
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets the resources.
    ''' </summary>
    Private Sub SetResources()

        Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' Both format strings take the picking task id as their {0} placeholder.
            Me.Text = String.Format(res.GetString("PrintPickingBySkuTitleQueryLbl"), PickingTaskID)
            Me.BtnClose.Text = res.GetString("AppCloseBtn")
            Me.LblTitle.Text = String.Format(res.GetString("PrintPckingTitleQueryLbl"), PickingTaskID)
            Me.LblPathMenu.Text = res.GetString("PrintPickingTaskLinesPathMenuLbl")

        End Using

    End Sub

    ''' <summary>
    ''' Refreshes the report.
    ''' </summary>
    Private Sub RefreshReport()
        Try

            ReportViewer1.Visible = True
            ' The resource name must match the embedded RDLC's namespace-qualified name or the
            ' report cannot be found.
            ReportViewer1.LocalReport.ReportEmbeddedResource = ("ElvoVan.PickingTaskLinesBySku.rdlc")

            ' Required so the report may load the local file path passed as "rutaImagen".
            ReportViewer1.LocalReport.EnableExternalImages = True
            Dim pb As New PictureBox
            Dim bc As New Barcode
            With bc
                .IncludeLabel = True
                .Alignment = AlignmentPositions.LEFT
                .LabelPosition = LabelPositions.BOTTOMLEFT
            End With

            ' Code 128 image of 200x70 pixels with the text below it on the left; it is saved
            ' before the parameters are set, so the file exists when the report renders.
            pb.Image = bc.Encode(TYPE.CODE128, CStr(_TskId), Color.Black, Color.White, 200, 70)
            pb.Image.Save(Me.PathImagen, ImageFormat.Jpeg)
            ' Disposing the image releases the bitmap once it has been written to disk.
            pb.Image.Dispose()
            pb.Dispose()

            Using res As New System.Resources.ResXResourceSet(My.Resources.langFile)

                ' Each name must match a parameter declared in the report definition.
                Dim paramList As New List(Of ReportParameter)()
                paramList.Add(New ReportParameter("PickingTitleLbl", _Tsk_Name))
                paramList.Add(New ReportParameter("ProcessDateLbl", res.GetString("DefaultRdclProcessDateLbl")))
                paramList.Add(New ReportParameter("ProcessTimeLbl", res.GetString("DefaultRdclProcessTimeLbl")))

                paramList.Add(New ReportParameter("UsrNameLbl", res.GetString("PickingRdclUsrNameLblLblLbl")))

                paramList.Add(New ReportParameter("DepotNameLbl", res.GetString("PackingSlipRdclDepotNameLbl")))
                paramList.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))

                paramList.Add(New ReportParameter("OwnerNameLbl", res.GetString("PackingSlipRdclOwnerNameLbl")))
                paramList.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                paramList.Add(New ReportParameter("PickingTaskLinesIdLbl", res.GetString("PickingRdclPickingTaskLinesIdLbl")))
                paramList.Add(New ReportParameter("LpnLbl", res.GetString("PickingRdclLPNLbl")))

                paramList.Add(New ReportParameter("SkuLbl", res.GetString("PickingRdclSkuLbl")))

                paramList.Add(New ReportParameter("DesciptionLbl", res.GetString("PickingRdclDescriptionLbl")))

                paramList.Add(New ReportParameter("LocationLbl", res.GetString("PickingRdclLocationLbl")))
                paramList.Add(New ReportParameter("ContainerCodeLbl", res.GetString("PickingRdclContainerLbl")))
                paramList.Add(New ReportParameter("LotLbl", res.GetString("AppLotLbl")))
                paramList.Add(New ReportParameter("SerialLbl", res.GetString("AppSerialLbl")))
                paramList.Add(New ReportParameter("QtyConfirmedLbl", res.GetString("AppQtyConfirmedLbl")))
                paramList.Add(New ReportParameter("QtyAssignedLbl", res.GetString("AppQtyAssignedLbl")))

                paramList.Add(New ReportParameter("UnitsLbl", res.GetString("AppUnitsLbl")))

                paramList.Add(New ReportParameter("BoxesLbl", res.GetString("AppBoxexLbl")))

                paramList.Add(New ReportParameter("TotalGroupLbl", res.GetString("PickingTotalGroupLbl")))

                paramList.Add(New ReportParameter("rutaImagen", Me.PathImagen))

                paramList.Add(New ReportParameter("PageNumberLbl", res.GetString("DefaultRdclPageNumberLbl")))

                Dim defCopyright = String.Format(res.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))

                paramList.Add(New ReportParameter("CopyrightLbl", defCopyright))

                ReportViewer1.LocalReport.SetParameters(paramList.ToArray)

            End Using

            ' Lines are fetched by picking task id, with the other two filters left as Nothing.
            Dim pkl As List(Of VOB_PICKING_TASKLINES_VO1) = ServiceOutbound.VobPickingTaskLinesVo1(PickingTaskID, Nothing, Nothing)

            ' Clearing first keeps a rerun of this routine from adding the datasets twice.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim rds As New ReportDataSource("DataSet1", pkl)
            ReportViewer1.LocalReport.DataSources.Add(rds)

            ' The task header is wrapped in a one-item list because a report data source binds to
            ' a collection.
            Dim pickTask As New List(Of VOB_PICKING_TASKS_VO3)
            pickTask.Add(ServiceOutbound.VobPickingTasksVo3(PickingTaskID))

            Dim rds2 As New ReportDataSource("DataSet2", pickTask)
            ReportViewer1.LocalReport.DataSources.Add(rds2)

            ' The current owner is bound the same way, as a one-row dataset.
            Dim own As New List(Of FensaLia.TMT_OWNERS)
            own.Add(ctx.Owner)
            Dim rds3 As New ReportDataSource("DataSet3", own)
            ReportViewer1.LocalReport.DataSources.Add(rds3)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()


        Catch ex As Exception
            ' Failures are shown to the user, not rethrown, so a bad refresh leaves the form open.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Every viewer refresh rebuilds everything, including a new barcode file and fresh service
    ''' data.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub


    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
