' Shows a local RDLC report that summarizes insurances for the owner and depot in the security
' context, between two dates the user picks. The constructor stores the context and fills the
' captions from the language resource file. On load, the viewer's own export button is hidden and
' a custom toolbar button that calls ExportPDF is added in its place. Each search click rebuilds
' the report parameters and data sources and refreshes the viewer. Export renders whatever report
' the viewer holds at that moment.
Imports FensaLia
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports TorreVo
Imports System.Globalization

Public Class SummaryInsurancesForm

#Region "Fields"
    ''' <summary>
    ''' Supplies the owner and depot; RefreshReport reads Owner and Depot from it, so it must be set
    ''' before the first search.
    ''' </summary>
    Private ctx As SecurityContext
    Dim ServiceReports As IServiceReports = New ServiceReports
#End Region


#Region " Constructor "

    Sub New(ByRef _ctx As SecurityContext)
        ' La llamada es requerida por el diseñador.
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx

        ' Runs after InitializeComponent because it writes into the labels and button that the
        ' designer creates.
        SetResources()
    End Sub

#End Region

#Region "Methods"
    Private Sub SeccionesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.ShowExportButton = False
            ' Searches nested controls for the viewer's internal toolbar by name; if none is
            ' found, the (0) index throws, the catch shows the error and no export button is
            ' added.
            Dim toolStrip = DirectCast(ReportViewer1.Controls.Find("toolStrip1", True)(0), ToolStrip)
            ' ExportPDF takes no arguments, and relaxed delegate conversion in VB lets it serve as
            ' the Click handler.
            Dim exportPDFButton As ToolStripButton = New ToolStripButton("Export PDF", Nothing, AddressOf ExportPDF, "newExport")
            toolStrip.Items.Add(exportPDFButton)
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub SetResources()
        'get lenguajes
        Using rsxr As New Resources.ResXResourceSet(My.Resources.langFile)

            'Set the title, text of the user interface items
            Me.Text = rsxr.GetString("SummaryInsuranceFrmLbl")
            Me.LblTitle.Text = rsxr.GetString("SummaryInsuranceTitleQueryLbl")
            Me.BtnSearch.Text = rsxr.GetString("AppSearchBtn")
            Me.LblDateBegin.Text = rsxr.GetString("SummaryInsuranceDateBeginLbl")
            Me.LblDateEnd.Text = rsxr.GetString("SummaryInsuranceDateEndLbl")
            Me.LblPathMenu.Text = rsxr.GetString("SummaryInsurancePathMenuLbl")
        End Using
    End Sub

    Private Sub RefreshReport()
        Try
            Me.ReportViewer1.Visible = True
            Me.Cursor = Cursors.WaitCursor

            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.SummaryInsurances.rdlc"
            ' Rebuilds both picker values from year, month and day only, so a picker set to 14:35
            ' on a date yields midnight of that date for both the labels and the service query.
            Dim tmpStartdate As DateTime = New DateTime(Me.DtpStartDate.Value.Year, Me.DtpStartDate.Value.Month, Me.DtpStartDate.Value.Day)
            Dim tmpEndDate As DateTime = New DateTime(Me.DtpEndDate.Value.Year, Me.DtpEndDate.Value.Month, Me.DtpEndDate.Value.Day)

            Using RsxrDef As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim rp As New List(Of ReportParameter)

                rp.Add(New ReportParameter("TitleLbl", RsxrDef.GetString("SummaryInsurancesTitleLbl")))
                rp.Add(New ReportParameter("DptNameLbl", ctx.Depot.DPT_NAME))
                rp.Add(New ReportParameter("OwnNameLbl", ctx.Owner.OWN_NAME))
                rp.Add(New ReportParameter("SmiStartDateLblValue", tmpStartdate.ToShortDateString()))
                rp.Add(New ReportParameter("SmiEndDateLblValue", tmpEndDate.ToShortDateString()))
                rp.Add(New ReportParameter("PageNumberLbl", RsxrDef.GetString("DefaultRdclPageNumberLbl")))
                Dim copyrigth = String.Format(RsxrDef.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                rp.Add(New ReportParameter("CopyrightLbl", copyrigth))
                ' Each name here must match a parameter declared in the embedded rdlc, otherwise
                ' SetParameters throws and the catch reports it.
                Me.ReportViewer1.LocalReport.SetParameters(rp.ToArray())
            End Using

            Dim Data As List(Of TIN_SUMMARY_INSURANCES) = ServiceReports.TinSummaryInsurancesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, tmpStartdate, tmpEndDate)
            ' Clearing first keeps repeated searches from stacking duplicate DataSet1 and DataSet2
            ' sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim bindingSource As ReportDataSource = New ReportDataSource("DataSet1", Data)
            Me.ReportViewer1.LocalReport.DataSources.Add(bindingSource)

            ' The single owner is wrapped in a list because a report data source binds a
            ' collection, so DataSet2 always has exactly one row.
            Dim ListOwner As New List(Of TMT_OWNERS)
            ListOwner.Add(ctx.Owner)
            Dim bindingSource2 As ReportDataSource = New ReportDataSource("DataSet2", ListOwner)
            Me.ReportViewer1.LocalReport.DataSources.Add(bindingSource2)

            Me.ReportViewer1.LocalReport.Refresh()
            Me.ReportViewer1.RefreshReport()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is also reset here, because an exception skips the reset in the try
            ' block.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub ExportPDF()
        Dim bytes() As Byte
        Dim mimeType As String = ""
        Dim encoding As String = ""
        Dim extension As String = ""
        Dim streams() As String
        Dim warnings() As Warning
        Try
            ' The report is rendered to memory before the dialog opens, so cancelling the dialog
            ' simply discards the bytes.
            bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streams, warnings)
            Dim dialog As New System.Windows.Forms.SaveFileDialog
            dialog.Filter = "Excel PDF (*.PDF)|*.PDF"
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' FileMode.Create overwrites any existing file that has the chosen name.
                Using fs As New System.IO.FileStream(dialog.FileName, IO.FileMode.Create)
                    fs.Write(bytes, 0, bytes.Length)
                End Using
                CCLUtilidades.ShowAlert("Archivo exportado con exito")
            End If
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

#Region "Events"

    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSearch.Click
        ' Each click runs the full query and rebinds the report again.
        RefreshReport()
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

    End Sub

    Private Sub ReportViewer1_ViewButtonClick(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ViewButtonClick

    End Sub
#End Region

End Class
