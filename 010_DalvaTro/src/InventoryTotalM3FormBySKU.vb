' A Windows Forms screen that shows a warehouse cubic-metre inventory report for one owner and
' depot over a date range, using an embedded RDLC report in a ReportViewer. The search button
' reads the two date pickers, fetches history rows through the report service and hands them to
' RefreshReport. RefreshReport derives the day count and averages, sets the report parameters and
' binds the raw rows and the owner as data sources. Excel export renders whatever report was last
' loaded, either through a toolbar button with a save dialog or to a given path.
Imports FensaLia
Imports DalvaTro.My.Resources
Imports System.IO
Imports System.Resources
Imports System.Globalization

Public Class InventoryTotalM3FormBySKU
    ''' <summary>
    ''' Security context passed to the constructor; its Owner and Depot supply the query ids in
    ''' BtnSearch_Click and the header labels and owner data set in RefreshReport.
    ''' </summary>
    Private ctx As SecurityContext

    ''' <summary>
    ''' Service used only by BtnSearch_Click to fetch the history rows.
    ''' </summary>
    Dim ServiceReports As IServiceReports = New ServiceReports

    ''' <summary>
    ''' Maximizes the form and fills the label texts before it is first shown.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Replaces the viewer's built-in export with a custom "Export EXCEL" button that calls
    ''' ExportExcel. Controls.Find searches nested controls by name; if no toolstrip is found,
    ''' indexing with (0) throws and the error is shown in a message box.
    ''' </summary>
    Public Sub SeccionesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.ReportViewer1.ShowExportButton = False
            Dim strip As ToolStrip = Me.ReportViewer1.Controls.Find("toolStrip1", True)(0)
            Dim myButton As ToolStripButton = New ToolStripButton("Export EXCEL", Nothing, AddressOf ExportExcel, "newExport")
            strip.Items.Add(myButton)
            Me.ReportViewer1.RefreshReport()


        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub SetResources()

        ' Window title, heading and menu path are fixed Spanish strings and are not read from the
        ' resource file.
        Me.Text = "Inventario Detallado M3"
        Me.LblTitle.Text = "Informe Inventario Detallado por M3"
        Me.LblPathMenu.Text = "Informes/Inventarios/Inventario Total por M3"


        ' Check if the resource file exists and read from it
        ' else use the default options (no localization)
        Try
            ' Opening a missing langFile raises an IOException, which switches to the Spanish
            ' defaults below; other exceptions are not caught here.
            Using resSet As New ResXResourceSet(langFile)
                Me.BtnSearch.Text = resSet.GetString("AppSearchBtn")
                Me.LblDateBegin.Text = resSet.GetString("SummaryInsuranceDateBeginLbl")
                Me.LblDateEnd.Text = resSet.GetString("SummaryInsuranceDateEndLbl")

            End Using
        Catch ex As IO.IOException
            Me.BtnSearch.Text = "Buscar"
            Me.LblDateBegin.Text = "Fecha Inicio"
            Me.LblDateEnd.Text = "Fecha Fin"

        End Try

    End Sub

    ''' <summary>
    ''' Presets the date range, because RefreshReport reads its dates and day count from these
    ''' pickers rather than from the rows it is given.
    ''' </summary>
    Public Sub setDatesReport(startDate As Date, endDate As Date)
        Me.DtpStartDate.Value = startDate
        Me.DtpEndDate.Value = endDate


    End Sub


    ''' <summary>
    ''' The caller must keep the pickers consistent with the rows passed in, since the day count
    ''' divides every average below.
    ''' </summary>
    Public Sub RefreshReport(listado As List(Of VIN_INTENTORY_HISTORY_VOLUME_V2))
        Try

            Me.ReportViewer1.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Dim parameters As List(Of Microsoft.Reporting.WinForms.ReportParameter)
            ' The report definition must be set before SetParameters so the parameter names can be
            ' matched against it.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.InventoryM3bySku.rdlc"
            Dim startDateValue As DateTime = New DateTime(Me.DtpStartDate.Value.Year,
                                Me.DtpStartDate.Value.Month, Me.DtpStartDate.Value.Day)

            Dim endDateValue As DateTime = New DateTime(Me.DtpEndDate.Value.Year,
                                                            Me.DtpEndDate.Value.Month, Me.DtpEndDate.Value.Day)
            ' Inclusive day count, e.g. 1st to 10th gives 9 + 1 = 10 days. It uses the raw picker
            ' values with the time of day dropped.
            Dim cantidadDias As Integer = CInt(DateDiff(DateInterval.Day, startDateValue, endDateValue) + 1)
            ' Days is 0 when the end date is today, since less than a day has passed since its
            ' midnight. Then the current day is left out, e.g. 1st to 10th with today the 10th
            ' gives 10 - 1 = 9 days; the > 1 check keeps a one-day range at 1.
            Dim dateResult = DateTime.Now - endDateValue
            If dateResult.Days = 0 AndAlso cantidadDias > 1 Then cantidadDias = cantidadDias - 1

            parameters = New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", "Reporte Detallado Metro Cúbico (M3)"))
            Dim ownName As String = String.Empty
            Dim dptName As String = String.Empty
            ' With a depot in the context, both labels come from the context; otherwise fixed
            ' label texts are used.
            If ctx.Depot IsNot Nothing Then
                ownName = ctx.Owner.OWN_NAME
                dptName = ctx.Depot.DPT_NAME
            Else
                dptName = "Bogotá - Cali - Medellín"
                ownName = "Cliente Ejemplo - Canal Ejemplo"
            End If
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DptNameLbl", dptName))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnNameLbl", ownName))

            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SmiStartDateLblValue",
                                                            startDateValue.ToShortDateString))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("SmiEndDateLblValue",
                                                            endDateValue.ToShortDateString))

            Try
                Using resSet As New ResXResourceSet(langFile)
                    parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl",
                                                              resSet.GetString("DefaultRdclPageNumberLbl")))
                    ' The owner name is lowercased and then title-cased, e.g. "ALMACEN CENTRAL"
                    ' becomes "Almacen Central", and put into the {0} slot of the resource string.
                    Dim copyright = String.Format(resSet.GetString("DefaultRdclCopyrightLbl"),
                                                               CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ownName.ToLowerInvariant))
                    parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", copyright))
                End Using
            Catch ex As IO.IOException
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", ""))

                Dim copyright = String.Format("Copyright @ 2013, {0}, todos los derechos reservados.",
                                                      CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ownName.ToLowerInvariant))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", copyright))
            End Try

            ' Daily average of units across all rows, e.g. 300 units over 10 days gives 30. The
            ' next line does the same for units times volume.
            Dim promedioM3Suma = listado.Select(Function(s) s.CANTIDAD_BODEGA).Sum / cantidadDias
            Dim cantM3Suma = listado.Select(Function(s) s.CANTIDAD_BODEGA * s.VOLUMEN).Sum / cantidadDias

            ' Collapses the rows to one per owner, SKU and volume. For three daily rows of 10, 20
            ' and 30 units, volume 0.5, over 3 days: CANTIDAD_BODEGA = 60, VOLUMEN_X_CANTIDAD = 60
            ' / 3 = 20, and VALORTOTALM3 = 20 × 0.5 = 10.
            Dim mylist = (From l In listado Group l By l.LIH_OWNER_ID, l.SKU, l.VOLUMEN
                      Into Group
                      Select New VIN_INTENTORY_HISTORY_VOLUME_V2 With {
                          .LIH_OWNER_ID = LIH_OWNER_ID,
                          .SKU = SKU,
                          .VOLUMEN = VOLUMEN,
                          .CANTIDAD_BODEGA = Group.Sum(Function(cantidad) cantidad.CANTIDAD_BODEGA),
                             .VALORTOTALM3 = (Group.Sum(Function(cantidad) cantidad.CANTIDAD_BODEGA) / cantidadDias) * VOLUMEN,
                             .VOLUMEN_X_CANTIDAD = (Group.Sum(Function(cantidad) cantidad.CANTIDAD_BODEGA) / cantidadDias)
                          }).ToList()

            Dim mylistCopy As New List(Of VIN_INTENTORY_HISTORY_VOLUME_V2)
            For Each item In mylist
                mylistCopy.Add(item)
            Next

            Dim cantidad_m3 = mylistCopy.Select(Function(l) l.VALORTOTALM3).Sum()
            Dim cantidad_vol_x_cant = mylistCopy.Select(Function(l) l.VOLUMEN_X_CANTIDAD).Sum()

            ' Mean of the per-group cubic metres, e.g. groups of 10 and 30 give 20. An empty list
            ' divides by 1 instead of 0.
            Dim PromedioM3 As Decimal = CDec(cantidad_m3) / IIf(mylistCopy.Count = 0, 1, mylistCopy.Count)
            ' CStr formats with the current culture, so the decimal separator the report receives
            ' follows the machine's settings.
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ParamPromedioM3", CStr(PromedioM3)))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ParamCantidadDias", CStr(cantidadDias)))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ParamCantidadRegistros", CStr(mylistCopy.Count)))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ParamSumaPromedio", CStr(promedioM3Suma)))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("ParamSumaCantidadM3", CStr(cantM3Suma)))

            Me.ReportViewer1.LocalReport.SetParameters(parameters.ToArray())

            ' Clearing first keeps a repeated search from adding a second DataSet1 and DataSet2.
            Me.ReportViewer1.LocalReport.DataSources.Clear()

            ' The table is bound to the raw ungrouped rows; the grouped list only feeds the
            ' parameters above.
            Dim reportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", listado)
            Me.ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)

            ' DataSet2 always holds exactly one owner row, an empty TMT_OWNERS when the context
            ' has no owner, so the report always gets a row to bind.
            Dim owners_list = New List(Of TMT_OWNERS)
            If ctx.Owner IsNot Nothing Then
                owners_list.Add(ctx.Owner)
            Else
                Dim ownerUseThis = New TMT_OWNERS
                owners_list.Add(ownerUseThis)
            End If


            Dim reportDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", owners_list)
            Me.ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)
            Me.ReportViewer1.LocalReport.Refresh()

            Me.ReportViewer1.RefreshReport()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Wired to the toolbar button added at load. The report is rendered before the dialog opens,
    ''' and Render fills the extension, encoding, mimetype and warnings variables.
    ''' </summary>
    Private Sub ExportExcel()

        'Incializaciones  
        Dim encoding As String = ""
        Dim extension As String = ""
        Dim mimetype As String = ""

        Dim warnings() As Microsoft.Reporting.WinForms.Warning

        Try
            Dim bytes As Byte() = Me.ReportViewer1.LocalReport.Render("Excel", Nothing, extension, encoding, mimetype, Nothing, warnings)

            Dim saveFileDialog1 As New SaveFileDialog

            saveFileDialog1.Filter = "Excel (*.xls)|*.xls"

            If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' FileMode.Create overwrites an existing file of the same name.
                Using fs As New FileStream(saveFileDialog1.FileName, FileMode.Create)

                    fs.Write(bytes, 0, bytes.Length)

                End Using

                TorreVo.CCLUtilidades.ShowAlert("Archivo exportado con exito")

            End If
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the currently loaded report to the given path with no dialog and no message. Render
    ''' or file errors are not caught here, so they reach the caller.
    ''' </summary>
    Public Sub ExportExcelPath(pathFileNameToSave As String)

        'Incializaciones  
        Dim encoding As String = ""
        Dim extension As String = ""
        Dim mimetype As String = ""

        Dim warnings() As Microsoft.Reporting.WinForms.Warning

        Dim bytes As Byte() = Me.ReportViewer1.LocalReport.Render("Excel", Nothing, extension, encoding, mimetype, Nothing, warnings)

        Dim fs As New FileStream(pathFileNameToSave, FileMode.Create)

        fs.Write(bytes, 0, bytes.Length)

        fs.Close()

        fs.Dispose()


    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' Dropping the time of day makes the query range whole days, matching the dates
        ' RefreshReport builds from the same pickers.
        Dim startDateValue As DateTime = New DateTime(Me.DtpStartDate.Value.Year,
                                    Me.DtpStartDate.Value.Month, Me.DtpStartDate.Value.Day)

        Dim endDateValue As DateTime = New DateTime(Me.DtpEndDate.Value.Year,
                                                        Me.DtpEndDate.Value.Month, Me.DtpEndDate.Value.Day)
        ' With no owner or depot in the context, id 0 finds no rows and RefreshReport handles
        ' that context itself.
        Dim listado As List(Of VIN_INTENTORY_HISTORY_VOLUME_V2) = ServiceReports.VIN_INTENTORY_HISTORY_VOLUME_V2GetList(If(ctx.Owner Is Nothing, 0, ctx.Owner.OWN_ID), If(ctx.Depot Is Nothing, 0, ctx.Depot.DPT_ID), startDateValue, endDateValue)
        ' Rendering, parameter and data source errors are caught and reported inside
        ' RefreshReport.
        RefreshReport(listado)
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

    End Sub

    Private Sub ReportViewer1_ViewButtonClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ViewButtonClick

    End Sub
End Class
