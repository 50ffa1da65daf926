' Prints picking task reports for the rows selected in the picking task grid. For each selected
' row it saves a barcode image of the task id, sets localized report parameters and three data
' sources on ReportViewer1, and renders the report's pages as EMF into memory streams. After the
' row loop, Print sends all collected pages as one print job, and PrintPage draws them one at a
' time. m_streams and m_currentPageIndex are shared by these steps, so the order is: reset
' m_streams, call Export for each row, then call Print. GetPickingTasks separately copies one grid
' row onto a task object.
Imports TorreVo
Imports System.IO
Imports System.Text
Imports FensaLia
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Waybills.Logistics.Framework
Imports Microsoft.Reporting.WinForms

Partial Public Class TaskTobProcessOrdersForm_Mod
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

#Region "Declaraciones"

    Private PickingTaskLines As VOB_PICKING_TASKLINES_VO1

    ''' <summary>
    ''' Index of the next page stream that PrintPage draws. Print resets it to zero before each job,
    ''' and PrintPage advances it by one for each printed page.
    ''' </summary>
    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' In-memory EMF pages for the current print run. CreateStream adds one stream per rendered
    ''' page, Export rewinds them, and PrintPage reads them in order. Both report methods replace
    ''' this list once before their row loop, so the pages of every selected row accumulate into one
    ''' job.
    ''' </summary>
    Private m_streams As IList(Of Stream)


    ''' <summary>
    ''' Task kind codes: Pallet is 1 and Picking is 2.
    ''' </summary>
    Private Enum TipoTarea
        Pallet = 1
        Picking = 2
    End Enum

#End Region


    ''' <summary>
    ''' Fills the passed object from the named cells of a grid row and returns that same instance,
    ''' so the caller's variable and the return value refer to one object. Each column name must
    ''' exist in the grid, or the cell lookup throws.
    ''' </summary>
    Private Function GetPickingTasks(ByRef o As VOB_PICKING_TASKS_VO3, ByVal Row As DataGridViewRow)


        Try

            ' CLng fails on DBNull, so these columns must hold values; only TSK_ENABLED_DATE below
            ' is checked for DBNull.
            o.TPK_ID = CLng(Row.Cells("TPK_ID").Value)
            o.TPK_PROCESS_ORDER_ID = CLng(Row.Cells("TPK_PROCESS_ORDER_ID").Value)
            o.TPK_CURRENTLINE_ID = Row.Cells("TPK_CURRENTLINE_ID").Value
            o.TPK_LOCATIONDST_TYPE = Row.Cells("TPK_LOCATIONDST_TYPE").Value
            o.TPK_LOCATIONDST_ID = Row.Cells("TPK_LOCATIONDST_ID").Value
            o.TPK_LOCATIONDST = Row.Cells("TPK_LOCATIONDST").Value
            o.TSK_ID = CLng(Row.Cells("TSK_ID").Value)

            ' When the cell is DBNull, the property keeps whatever value the object already had.
            If Not IsDBNull(Row.Cells("TSK_ENABLED_DATE").Value) Then o.TSK_ENABLED_DATE = Row.Cells("TSK_ENABLED_DATE").Value
            o.TSK_STATE = Row.Cells("TSK_STATE").Value
            o.TSK_PRIORITY = CLng(Row.Cells("TSK_PRIORITY").Value)
            o.TSK_USER_ID = Row.Cells("TSK_USER_ID").Value
            o.TST_DESCRIPTION = Row.Cells("TST_DESCRIPTION").Value
            o.USR_NAME = Row.Cells("USR_NAME").Value
            ' The count goes through Decimal first so that a decimal-typed cell converts to Int64,
            ' for example 12.0 becomes 12. Convert.ToInt64 rounds a fractional value to the
            ' nearest even number, so 2.5 would become 2.
            o.TOB_PKTASKLINES_COUNT = Convert.ToInt64(CDec(Row.Cells("TOB_PKTASKLINES_COUNT").Value))
            o.TPL_QTY = CDec(Row.Cells("TPL_QTY").Value)
            o.TPL_QTY_SELECTED = CDec(Row.Cells("TPL_QTY_SELECTED").Value)
            o.TPL_TASK_PROGRESS = Row.Cells("TPL_TASK_PROGRESS").Value
            o.TPK_CREATED_BY = Row.Cells("TPK_CREATED_BY").Value
            o.TPK_CREATED_ON = Row.Cells("TPK_CREATED_ON").Value
            o.TPK_MODIFIED_BY = Row.Cells("TPK_MODIFIED_BY").Value
            o.TPK_MODIFIED_ON = Row.Cells("TPK_MODIFIED_ON").Value
            o.TPK_VERSION = Row.Cells("TPK_VERSION").Value
            o.TTT_CODE = Row.Cells("TTT_CODE").Value
            o.TSK_NAME = Row.Cells("TSK_NAME").Value

        Catch ex As Exception
            Throw ex
        End Try

        Return o
    End Function

    ''' <summary>
    ''' Prints the grouped-by-SKU picking list for each selected task row. Every row contributes its
    ''' own rendered pages to a single print job.
    ''' </summary>
    Private Sub RefreshReportAllSku()


        Try


            ' Landscape is set on the dialog's default page settings before it opens; the rendered
            ' page size itself comes from the device info in Export.
            PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
            If PrintDialog1.ShowDialog() = DialogResult.OK Then


                ReportViewer1.Visible = True

                ' The report definition is embedded in the assembly, and the parameter and dataset
                ' names below must match the ones it declares.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PickingTaskLinesBySku.rdlc"


                Dim rutaImagen As String = String.Empty

                Dim image As BarcodeLib.Barcode = Nothing


                ' Needed because the barcode reaches the report as a file path (rutaImagen) rather
                ' than as embedded bytes.
                ReportViewer1.LocalReport.EnableExternalImages = True


                htImages = New Hashtable

                ' Created once before the loop so that Export appends every row's pages to the
                ' same list that Print later sends.
                m_streams = New List(Of Stream)()

                For i As Integer = 0 To DgvPickingTasks.CCLDataGridView.SelectedRows.Count - 1


                    Dim MyPictureBox As New PictureBox()

                    ' Writes one JPEG per task to the application folder, named after TSK_ID. For
                    ' example, task 4711 yields "<app folder>\4711.jpg", and a later run
                    ' overwrites that file.
                    rutaImagen = My.Application.Info.DirectoryPath + "\" + DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_ID").Value.ToString() + ".jpg"

                    image = New BarcodeLib.Barcode()
                    image.IncludeLabel = True
                    image.Alignment = BarcodeLib.AlignmentPositions.LEFT
                    image.LabelPosition = BarcodeLib.LabelPositions.BOTTOMLEFT

                    ' Encodes the task id as a Code 128 barcode of 150 by 70 pixels, black on
                    ' white, with its text label at the bottom left.
                    MyPictureBox.Image = image.Encode(BarcodeLib.TYPE.CODE128, DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_ID").Value.ToString(), Color.Black, Color.White, 150, 70)
                    MyPictureBox.Image.Save(rutaImagen, System.Drawing.Imaging.ImageFormat.Jpeg)
                    ' The bitmap is released once the file is written; the report loads the image
                    ' from the saved file instead.
                    MyPictureBox.Image.Dispose()
                    MyPictureBox.Dispose()

                    ' Two selected rows with the same TSK_ID build the same path, so the second
                    ' one is not added. The key is the row's loop index.
                    If Not htImages.ContainsValue(rutaImagen) Then
                        htImages.Add(i, rutaImagen)
                    End If

                    ' Parámetros de informe

                    Using langFile As New System.Resources.ResXResourceSet(My.Resources.langFile)


                        Dim params As New List(Of ReportParameter)

                        params.Add(New ReportParameter("PickingTitleLbl", DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_NAME").Value.ToString))
                        params.Add(New ReportParameter("ProcessDateLbl", langFile.GetString("DefaultRdclProcessDateLbl")))
                        params.Add(New ReportParameter("ProcessTimeLbl", langFile.GetString("DefaultRdclProcessTimeLbl")))
                        params.Add(New ReportParameter("UsrNameLbl", langFile.GetString("PickingRdclUsrNameLblLblLbl")))
                        params.Add(New ReportParameter("DepotNameLbl", langFile.GetString("PackingSlipRdclDepotNameLbl")))
                        params.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                        params.Add(New ReportParameter("OwnerNameLbl", langFile.GetString("PackingSlipRdclOwnerNameLbl")))
                        params.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                        params.Add(New ReportParameter("PickingTaskLinesIdLbl", langFile.GetString("PickingRdclPickingTaskLinesIdLbl")))
                        params.Add(New ReportParameter("LpnLbl", langFile.GetString("PickingRdclLPNLbl")))
                        params.Add(New ReportParameter("SkuLbl", langFile.GetString("PickingRdclSkuLbl")))
                        params.Add(New ReportParameter("DesciptionLbl", langFile.GetString("PickingRdclDescriptionLbl")))
                        params.Add(New ReportParameter("LocationLbl", langFile.GetString("PickingRdclLocationLbl")))
                        params.Add(New ReportParameter("ContainerCodeLbl", langFile.GetString("PickingRdclContainerLbl")))
                        params.Add(New ReportParameter("QtyConfirmedLbl", langFile.GetString("PickingRdclQtySelectedLbl")))
                        params.Add(New ReportParameter("QtyAssignedLbl", langFile.GetString("PickingRdclQtyLbl")))
                        params.Add(New ReportParameter("TotalGroupLbl", langFile.GetString("PickingTotalGroupLbl")))
                        params.Add(New ReportParameter("LotLbl", langFile.GetString("AppLotLbl")))
                        params.Add(New ReportParameter("SerialLbl", langFile.GetString("AppSerialLbl")))
                        params.Add(New ReportParameter("BoxesLbl", langFile.GetString("AppBoxexLbl")))
                        params.Add(New ReportParameter("UnitsLbl", langFile.GetString("AppUnitsLbl")))
                        params.Add(New ReportParameter("rutaImagen", rutaImagen))
                        params.Add(New ReportParameter("PageNumberLbl", langFile.GetString("DefaultRdclPageNumberLbl")))

                        Dim copyrightLbl As String = String.Format(langFile.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))

                        params.Add(New ReportParameter("CopyrightLbl", copyrightLbl))

                        ' Parameters are set again for each row because the title and barcode path
                        ' change per task; the remaining values are localized labels and the depot
                        ' and owner names.
                        ReportViewer1.LocalReport.SetParameters(params.ToArray())

                    End Using


                    ' Fuente de datos
                    Dim PickingTasksLines As List(Of VOB_PICKING_TASKLINES_VO1) = ServiceOutbound.VobPickingTaskLinesVo1(DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TPK_ID").Value.ToString(), Nothing, Nothing)
                    ' Clearing drops the previous row's data sources; without it, DataSet1 to
                    ' DataSet3 would be added a second time on the next iteration.
                    ReportViewer1.LocalReport.DataSources.Clear()
                    Dim DataSource1 As New ReportDataSource("DataSet1", PickingTasksLines)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource1)

                    ' Fuente de datos
                    Dim PickingTask As New List(Of VOB_PICKING_TASKS_VO3)
                    ' DataSet2 and DataSet3 each hold a one-item list because report data sources
                    ' take collections.
                    PickingTask.Add(ServiceOutbound.VobPickingTasksVo3(DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TPK_ID").Value))

                    Dim DataSource2 As New ReportDataSource("DataSet2", PickingTask)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource2)

                    ' Fuente de datos empresa
                    Dim Owners As New List(Of TMT_OWNERS)
                    Owners.Add(ctx.Owner)
                    Dim DataSource3 As New ReportDataSource("DataSet3", Owners)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource3)

                    ' Refrescar y exportar informe
                    ReportViewer1.LocalReport.Refresh()
                    ReportViewer1.RefreshReport()
                    Dim report As LocalReport = ReportViewer1.LocalReport
                    ' Renders this row's pages as EMF into new streams added to m_streams; the
                    ' viewer refresh above only updates the on-screen copy.
                    Export(report)

                    ' Only the viewer's settings change here; the actual print job in Print takes
                    ' its printer from PrintDialog1.
                    ReportViewer1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName

                Next

                ' Sends one print job for all selected rows after the loop. If no rows were
                ' selected, m_streams is empty and Print throws, which the handler below shows.
                Print()

            End If

        Catch ex As Exception
            ' Failures from barcode saving, service calls, rendering or printing all end here and
            ' are shown to the user instead of propagated.
            CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same flow as RefreshReportAllSku but uses the PickingTaskLines report, which
    ''' also receives a process id label and five extra field labels.
    ''' </summary>
    Private Sub RefreshReportAll()

        Try


            PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True
            If PrintDialog1.ShowDialog() = DialogResult.OK Then


                ReportViewer1.Visible = True

                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PickingTaskLines.rdlc"

                Dim rutaImagen As String = String.Empty

                Dim image As BarcodeLib.Barcode = Nothing

                ReportViewer1.LocalReport.EnableExternalImages = True

                htImages = New Hashtable

                m_streams = New List(Of Stream)

                For i As Integer = 0 To DgvPickingTasks.CCLDataGridView.SelectedRows.Count - 1


                    Dim MyPictureBox As New PictureBox()

                    rutaImagen = My.Application.Info.DirectoryPath + "\" + DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_ID").Value.ToString() + ".jpg"

                    image = New BarcodeLib.Barcode()
                    image.IncludeLabel = True
                    image.Alignment = BarcodeLib.AlignmentPositions.LEFT
                    image.LabelPosition = BarcodeLib.LabelPositions.BOTTOMLEFT

                    MyPictureBox.Image = image.Encode(BarcodeLib.TYPE.CODE128, DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_ID").Value.ToString(), Color.Black, Color.White, 150, 70)
                    MyPictureBox.Image.Save(rutaImagen, System.Drawing.Imaging.ImageFormat.Jpeg)
                    MyPictureBox.Image.Dispose()
                    MyPictureBox.Dispose()

                    ' htImages is rebuilt above on each run, so its keys start fresh each time.
                    If Not htImages.ContainsValue(rutaImagen) Then
                        htImages.Add(i, rutaImagen)
                    End If

                    ' Parámetros de informe

                    Using langFile As New System.Resources.ResXResourceSet(My.Resources.langFile)

                        Dim params As New List(Of ReportParameter)

                        params.Add(New ReportParameter("PickingTitleLbl", DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TSK_NAME").Value.ToString))
                        params.Add(New ReportParameter("ProcessDateLbl", langFile.GetString("DefaultRdclProcessDateLbl")))
                        params.Add(New ReportParameter("ProcessTimeLbl", langFile.GetString("DefaultRdclProcessTimeLbl")))
                        params.Add(New ReportParameter("DepotNameLbl", langFile.GetString("PackingSlipRdclDepotNameLbl")))
                        params.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                        params.Add(New ReportParameter("OwnerNameLbl", langFile.GetString("PackingSlipRdclOwnerNameLbl")))
                        params.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                        params.Add(New ReportParameter("ProcessIdLbl", langFile.GetString("PickingRdclProcessIdLblLbl")))
                        params.Add(New ReportParameter("UsrNameLbl", langFile.GetString("PickingRdclUsrNameLblLblLbl")))
                        params.Add(New ReportParameter("PickingTaskLinesIdLbl", langFile.GetString("PickingRdclPickingTaskLinesIdLbl")))
                        params.Add(New ReportParameter("LpnLbl", langFile.GetString("PickingRdclLPNLbl")))
                        params.Add(New ReportParameter("SkuLbl", langFile.GetString("PickingRdclSkuLbl")))
                        params.Add(New ReportParameter("DesciptionLbl", langFile.GetString("PickingRdclDescriptionLbl")))
                        params.Add(New ReportParameter("LocationLbl", langFile.GetString("PickingRdclLocationLbl")))
                        params.Add(New ReportParameter("ContainerCodeLbl", langFile.GetString("PickingRdclContainerLbl")))
                        params.Add(New ReportParameter("QtyConfirmedLbl", langFile.GetString("PickingRdclQtySelectedLbl")))
                        params.Add(New ReportParameter("QtyAssignedLbl", langFile.GetString("PickingRdclQtyLbl")))
                        params.Add(New ReportParameter("TotalGroupLbl", langFile.GetString("PickingTotalGroupLbl")))
                        params.Add(New ReportParameter("LotLbl", langFile.GetString("AppLotLbl")))
                        params.Add(New ReportParameter("SerialLbl", langFile.GetString("AppSerialLbl")))
                        params.Add(New ReportParameter("BoxesLbl", langFile.GetString("AppBoxexLbl")))
                        params.Add(New ReportParameter("UnitsLbl", langFile.GetString("AppUnitsLbl")))
                        ' These field labels are set only for this report variant;
                        ' RefreshReportAllSku does not pass them.
                        params.Add(New ReportParameter("Field1Lbl", langFile.GetString("PickingField1Lbl")))
                        params.Add(New ReportParameter("Field2Lbl", langFile.GetString("PickingField2Lbl")))
                        params.Add(New ReportParameter("Field3Lbl", langFile.GetString("PickingField3Lbl")))
                        params.Add(New ReportParameter("Field4Lbl", langFile.GetString("PickingField4Lbl")))
                        params.Add(New ReportParameter("Field5Lbl", langFile.GetString("PickingField5Lbl")))

                        params.Add(New ReportParameter("rutaImagen", rutaImagen))
                        params.Add(New ReportParameter("PageNumberLbl", langFile.GetString("DefaultRdclPageNumberLbl")))

                        Dim copyrightLbl As String = String.Format(langFile.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))

                        params.Add(New ReportParameter("CopyrightLbl", copyrightLbl))


                        ReportViewer1.LocalReport.SetParameters(params.ToArray())

                    End Using

                    ' Fuente de datos
                    Dim PickingTasksLines As List(Of VOB_PICKING_TASKLINES_VO1) = ServiceOutbound.VobPickingTaskLinesVo1(DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TPK_ID").Value.ToString(), Nothing, Nothing)
                    ReportViewer1.LocalReport.DataSources.Clear()
                    Dim DataSource1 As New ReportDataSource("DataSet1", PickingTasksLines)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource1)

                    ' Fuente de datos
                    Dim PickingTask As New List(Of VOB_PICKING_TASKS_VO3)
                    PickingTask.Add(ServiceOutbound.VobPickingTasksVo3(DgvPickingTasks.CCLDataGridView.SelectedRows(i).Cells("TPK_ID").Value))

                    Dim DataSource2 As New ReportDataSource("DataSet2", PickingTask)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource2)

                    ' Fuente de datos empresa
                    Dim Owners As New List(Of TMT_OWNERS)
                    Owners.Add(ctx.Owner)
                    Dim DataSource3 As New ReportDataSource("DataSet3", Owners)
                    ReportViewer1.LocalReport.DataSources.Add(DataSource3)

                    ' Refrescar y exportar informe
                    ReportViewer1.LocalReport.Refresh()
                    ReportViewer1.RefreshReport()
                    Dim report As LocalReport = ReportViewer1.LocalReport
                    Export(report)

                    ReportViewer1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName

                Next

                Print()

            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try

    End Sub


#Region "Exportar informes a imagen"

    ''' <summary>
    ''' Renders every page of the report as EMF through CreateStream, then rewinds all streams in
    ''' m_streams so PrintPage can read them from the start.
    ''' </summary>
    Private Sub Export(ByVal report As LocalReport)

        ' Uses letter size, 8.5 by 11 inches with quarter-inch margins, which sets the rendered
        ' page size independently of the printer's landscape setting.
        Dim deviceInfo As String = "<DeviceInfo>" + "<OutputFormat>EMF</OutputFormat>" + "<PageWidth>8.5in</PageWidth>" + "<PageHeight>11in</PageHeight>" + "<MarginTop>0.25in</MarginTop>" + "<MarginLeft>0.25in</MarginLeft>" + "<MarginRight>0.25in</MarginRight>" + "<MarginBottom>0.25in</MarginBottom>" + "</DeviceInfo>"

        Dim warnings() As Warning
        ' The "Image" renderer calls CreateStream once per page; the returned warnings are not
        ' inspected.
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)

        ' Rewinds every stream in the list, including those from rows exported earlier, none of
        ' which has been read yet.
        For Each stream As Stream In m_streams
            stream.Position = 0
        Next

    End Sub

    ''' <summary>
    ''' Handles one PrintPage event by drawing the next stored page. The printing system keeps
    ''' raising the event while HasMorePages is True.
    ''' </summary>
    Private Sub PrintPage(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim pageImage As New Metafile(m_streams(m_currentPageIndex))

        ' Shifts the rectangle left and up by the printer's hard margins so the page image is
        ' placed from the physical sheet edge instead of the printable area. For example, a
        ' HardMarginX of 12 moves the left edge to -12.
        Dim adjustedRect As New Rectangle(ev.PageBounds.Left - CInt(ev.PageSettings.HardMarginX), ev.PageBounds.Top - CInt(ev.PageSettings.HardMarginY), ev.PageBounds.Width, ev.PageBounds.Height)

        ' Dibujar una página y mostrar la página
        ev.Graphics.FillRectangle(Brushes.White, adjustedRect)
        ' The white fill comes first so the metafile is drawn over a blank background.
        ev.Graphics.DrawImage(pageImage, adjustedRect)
        pageImage.Dispose()

        m_currentPageIndex += 1
        ' With three streams, successive calls leave the index at 1, 2 and 3, and the third call
        ' sets HasMorePages to False, which ends the job.
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)

    End Sub

    ''' <summary>
    ''' Sends all pages in m_streams to the printer chosen in PrintDialog1, using the dialog's copy
    ''' count.
    ''' </summary>
    Private Sub Print()

        If m_streams Is Nothing OrElse m_streams.Count = 0 Then
            Throw New Exception("Error: no stream to print.")
        End If

        Dim printDoc As New PrintDocument()
        printDoc.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
        printDoc.PrinterSettings.Copies = PrintDialog1.PrinterSettings.Copies

        ' IsValid is False when the named printer cannot be found, and in that case no job is
        ' started.
        If Not printDoc.PrinterSettings.IsValid Then
            Throw New Exception("Error: cannot find the default printer.")

        Else
            AddHandler printDoc.PrintPage, AddressOf PrintPage
            ' Reset before printing so the job starts with the first stored page.
            m_currentPageIndex = 0
            printDoc.Print()
        End If

    End Sub

    ''' <summary>
    ''' Callback for LocalReport.Render that supplies a fresh MemoryStream for each rendered page
    ''' and keeps it in m_streams. The name, extension, encoding, MIME type and seek arguments are
    ''' not used.
    ''' </summary>
    Private Function CreateStream(name As String, fileNameExtension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream

        Dim stream As Stream = New MemoryStream()
        m_streams.Add(stream)

        Return stream

    End Function

#End Region


End Class
