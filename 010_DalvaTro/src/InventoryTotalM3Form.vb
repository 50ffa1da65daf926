' Shows an RDLC report of cubic-meter inventory totals for the owner and depot in the security
' context, over a date range picked by the user, and can save the rendered report as an Excel
' file. The constructor maximizes the form and fills its labels. The Load handler swaps the
' viewer's built-in export for a custom toolbar button. The search button runs RefreshReport,
' which sets the report, its parameters and its data sources. ExportExcel renders whatever the
' viewer's local report holds at that moment, so it relies on a prior search having loaded it.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.ComponentModel
Imports TorreVo.CCLUtilidades
Imports FensaLia
Imports Microsoft.Reporting.WinForms

Public Class InventoryTotalM3Form
    ''' <summary>
    ''' Owner and Depot are read from this context on every refresh, for the header text, the data
    ''' query and the logo dataset.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        ' Must follow InitializeComponent, because SetResources writes to the designer's controls.
        SetResources()
    End Sub

    Private Sub SeccionesForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.ShowExportButton = False
            Dim toolStrip As ToolStrip
            ' Searches all child controls for the viewer's internal toolbar by name. If it is not
            ' found, indexing (0) throws and the catch below reports it, but the form still opens
            ' without the Excel button.
            toolStrip = DirectCast(ReportViewer1.Controls.Find("toolStrip1", True)(0), ToolStrip)

            ' ExportExcel takes no parameters; VB relaxed delegate conversion still lets it bind to
            ' EventHandler.
            Dim exportBtn As New ToolStripButton("Export EXCEL", Nothing, New EventHandler(AddressOf ExportExcel), "newExport")

            toolStrip.Items.Add(exportBtn)
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub SetResources()
        ' The title and menu path are fixed Spanish text, while the other captions come from the
        ' language file by key.
        Using lrm As New Resources.ResXResourceSet(My.Resources.langFile)
            'Titulo formulario
            Me.Text = "Inventario Total M3"
            LblTitle.Text = "Informe Inventario Total por M3"
            BtnSearch.Text = lrm.GetString("AppSearchBtn")

            'Labels
            LblDateBegin.Text = lrm.GetString("SummaryInsuranceDateBeginLbl")
            LblDateEnd.Text = lrm.GetString("SummaryInsuranceDateEndLbl")
            LblPathMenu.Text = "Informes/Inventarios/Inventario Total por M3"
        End Using
    End Sub

    Private Sub RefreshReport()

        Try

            ReportViewer1.Visible = True
            Cursor = Cursors.WaitCursor

            'Definimos el informe a utilizar
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.SummaryM3.rdlc"


            'Parámetros
            Dim smiStartDate = New Date(DtpStartDate.Value.Year, DtpStartDate.Value.Month, DtpStartDate.Value.Day)
            ' Like the start date, this keeps only year, month and day, so a picker value of 14:35
            ' becomes 00:00 of that day before it reaches the query and the header.
            Dim smiEndDate = New Date(DtpEndDate.Value.Year, DtpEndDate.Value.Month, DtpEndDate.Value.Day)

            ' Parameters are set only after the embedded report is chosen, since SetParameters
            ' checks each name against that report definition. An unknown name throws into the
            ' catch.
            Using lrm As New Resources.ResXResourceSet(My.Resources.langFile)


                'PARAMETROS DEL INFORME
                Dim listParam = New List(Of ReportParameter)
                'Titulo del informe
                listParam.Add(New ReportParameter("TitleLbl", "Reporte Consolidado Metro Cúbico (M3)"))
                'Depósito
                listParam.Add(New ReportParameter("DptNameLbl", ctx.Depot.DPT_NAME))
                'Propietario
                listParam.Add(New ReportParameter("OwnNameLbl", ctx.Owner.OWN_NAME))
                'Fecha inicio del informe
                listParam.Add(New ReportParameter("SmiStartDateLblValue", smiStartDate.ToShortDateString))
                'Fecha fin del informe
                listParam.Add(New ReportParameter("SmiEndDateLblValue", smiEndDate.ToShortDateString))
                'Lbl Página
                listParam.Add(New ReportParameter("PageNumberLbl", lrm.GetString("DefaultRdclPageNumberLbl")))
                'CopyrightLbl
                Dim CopyRight = String.Format(lrm.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                ' The owner name is lowercased and then title-cased before it fills the resource
                ' format string, so "SAN JUAN" becomes "San Juan".
                listParam.Add(New ReportParameter("CopyrightLbl", CopyRight))
                'Añadimos los parámetros
                ReportViewer1.LocalReport.SetParameters(listParam.ToArray)
            End Using

            '********************************************************************

            'Obtenemos los datos del informe
            Dim datosReporte = ServiceReports.TinSummaryM3GetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, smiStartDate, smiEndDate)
            ' Clearing first stops data sources from piling up on repeated searches. The names
            ' DataSet3 and DataSet2 must match the datasets declared in the report.
            ReportViewer1.LocalReport.DataSources.Clear()
            'Datos del informe
            Dim dataSet1 As ReportDataSource = New ReportDataSource("DataSet3", datosReporte)
            ReportViewer1.LocalReport.DataSources.Add(dataSet1)

            'Dataset2 del User / Owner
            Dim listUser = New List(Of TMT_OWNERS)
            ' The single owner is wrapped in a one-item list because ReportDataSource is given a
            ' collection.
            listUser.Add(ctx.Owner)
            Dim dtsAditionalLogo As ReportDataSource = New ReportDataSource("DataSet2", listUser)
            ReportViewer1.LocalReport.DataSources.Add(dtsAditionalLogo)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
            Cursor = Cursors.Default


        Catch ex As Exception
            ' Restores the cursor on the error path, as the success path does above.
            Cursor = Cursors.Default
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub ExportExcel()
        Dim byteArray() As Byte
        Dim mimeType As String = ""
        Dim encoding As String = ""
        Dim extension As String = ""
        Dim streams As String()
        Dim warnings As Warning()
        Try
            ' Renders in memory before the save dialog opens, so cancelling the dialog simply
            ' discards the bytes. Any render failure goes to the message box.
            byteArray = ReportViewer1.LocalReport.Render("Excel", Nothing, mimeType, encoding, extension, streams, warnings)

            Dim saveDialog As SaveFileDialog
            saveDialog = New SaveFileDialog
            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog = DialogResult.OK Then
                ' FileMode.Create overwrites a file that already exists at the chosen path.
                Using fs As New FileStream(saveDialog.FileName, FileMode.Create)
                    fs.Write(byteArray, 0, byteArray.Length)
                End Using
                ShowAlert("Archivo exportado con exito")
            End If
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        ' The only caller of RefreshReport, so the report stays empty until the first search.
        RefreshReport()
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

    End Sub
    Private Sub ReportViewer1_ViewButtonClick(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ViewButtonClick

    End Sub
End Class
