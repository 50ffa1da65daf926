Imports System.Globalization
Imports System.Resources
Imports Microsoft.Reporting.WinForms

''' <summary>
''' The layout shared by the report screens that MainForm's menu opens and that have no designer of
''' their own: a title, a row of filters with the search button, the report viewer, and the menu
''' path at the foot. RefreshReport fills the viewer with the standard report parameters, the rows
''' as "DataSet1" and the session's owner as "DataSet2", as the other report screens do.
''' </summary>
Public MustInherit Class ReportScreenForm
    Inherits Form

    Protected ctx As FensaLia.SecurityContext
    Protected ServiceReports As IServiceReports = New ServiceReports
    Protected WithEvents BtnSearch As New Button With {.AutoSize = True}
    Protected ReadOnly LblTitle As New Label With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft}
    Protected ReadOnly PanelFilters As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
    Protected ReadOnly ReportViewer1 As New ReportViewer With {.Dock = DockStyle.Fill, .Name = "ReportViewer1"}
    Protected ReadOnly LblPathMenu As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold)}

    Protected Sub New(ByRef _ctx As FensaLia.SecurityContext, TitleKey As String, PathKey As String)
        ctx = _ctx
        WindowState = FormWindowState.Maximized
        Size = New Size(900, 600)
        Controls.Add(ReportViewer1)
        Controls.Add(PanelFilters)
        Controls.Add(LblTitle)
        Controls.Add(LblPathMenu)
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString(TitleKey)
            LblTitle.Text = Text
            LblPathMenu.Text = rs.GetString(PathKey)
            BtnSearch.Text = rs.GetString("AppSearchBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Adds a filter: its label (text from the language file) and its control.
    ''' </summary>
    Protected Function AddFilter(Of T As Control)(LabelKey As String, Filter As T) As T
        PanelFilters.Controls.Add(New Label With {.Text = Util.GetResxMessage(LabelKey), .AutoSize = True, .Margin = New Padding(6, 7, 2, 0)})
        PanelFilters.Controls.Add(Filter)
        Return Filter
    End Function

    ''' <summary>
    ''' Adds a check box filter, its text from the language file.
    ''' </summary>
    Protected Function AddCheck(TextKey As String) As CheckBox
        Dim chk As New CheckBox With {.Text = Util.GetResxMessage(TextKey), .AutoSize = True, .Margin = New Padding(6, 5, 2, 0)}
        PanelFilters.Controls.Add(chk)
        Return chk
    End Function

    ''' <summary>
    ''' Binds a drop-down filter to a list and selects its first entry.
    ''' </summary>
    Protected Shared Sub Bind(Combo As ComboBox, Items As Object, Display As String, Value As String)
        Combo.DropDownStyle = ComboBoxStyle.DropDownList
        Combo.DataSource = Items
        Combo.DisplayMember = Display
        Combo.ValueMember = Value
        If Combo.Items.Count > 0 Then Combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows Rows in the viewer under the title TitleKey, with the standard parameters plus Extra.
    ''' </summary>
    Protected Sub ShowReport(TitleKey As String, Rows As IEnumerable, ParamArray Extra As ReportParameter())
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Dim parameters As New List(Of ReportParameter) From {
                New ReportParameter("TitleLbl", rs.GetString(TitleKey)),
                New ReportParameter("ProcessDateLbl", rs.GetString("DefaultRdclProcessDateLbl")),
                New ReportParameter("ProcessTimeLbl", rs.GetString("DefaultRdclProcessTimeLbl")),
                New ReportParameter("DepotNameLbl", rs.GetString("DefaultRdclDepotNameLbl")),
                New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME),
                New ReportParameter("OwnerNameLbl", rs.GetString("DefaultRdclOwnerNameLbl")),
                New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME),
                New ReportParameter("PageNumberLbl", rs.GetString("DefaultRdclPageNumberLbl")),
                New ReportParameter("CopyrightLbl", String.Format(rs.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant)))}
            parameters.AddRange(Extra)
            ReportViewer1.LocalReport.SetParameters(parameters)
        End Using
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", Rows))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet2", New List(Of FensaLia.TMT_OWNERS) From {ctx.Owner}))
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Each screen reads its filters and calls ShowReport.
    ''' </summary>
    Protected MustOverride Sub RefreshReport()

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Parses a numeric filter text; empty text is 0.
    ''' </summary>
    Protected Shared Function NumberOf(Box As TextBox) As Long
        Return If(Box.Text.Trim() = "", 0, CLng(Box.Text.Trim()))
    End Function
End Class
