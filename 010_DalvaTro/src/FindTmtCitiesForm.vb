' Lets the user find and pick a city. On load, a background worker fetches the country list, and
' its completion handler binds the country combo. It then sets FlatLoad, which lets a country
' choice load departments and a department choice load cities. Search asks the report service for
' one page of cities using the combo filters, the name text and the clicked header's sort. It also
' asks for a total count, which drives the page navigator through CurrentIndex, Range and
' EstimatedRowCount. Selecting a row checks that country, department and city are not marked "I",
' copies the city into o, and the shadowed ShowDialog returns o.
Imports System.ComponentModel
Imports System.Resources
Imports System.Windows.Forms

Public Class FindTmtCitiesForm

    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports()
    ''' <summary>
    ''' Created empty in the constructor and filled only by a successful select, so closing the form
    ''' any other way returns it as it was.
    ''' </summary>
    Public o As TMT_CITIES
    ''' <summary>
    ''' Set only in the completion handler's Finally; while False, country changes raised by binding
    ''' the list take the clearing branch instead of loading departments.
    ''' </summary>
    Private FlatLoad As Boolean
    ''' <summary>
    ''' True once departments have been loaded for a chosen country; the department handler loads
    ''' cities only while it is set.
    ''' </summary>
    Private FlatCountry As Boolean
    ''' <summary>
    ''' Passed to the country and department list queries; nothing shown here assigns it, so it
    ''' stays Nothing.
    ''' </summary>
    Private State As String = Nothing
    ''' <summary>
    ''' InitializeComponent must run first, because SetResources writes into the labels and buttons
    ''' it creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
        o = New TMT_CITIES
    End Sub
    Private Sub SetResources()
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TmtCitiesNameFrm")
            LblTitle.Text = rs.GetString("TmtCitiesFindLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            BtnSelect.Text = rs.GetString("AppSelectBtn")
            BtnCancel.Text = rs.GetString("AppCancelBtn")
            LblCountry.Text = rs.GetString("TmtCountryNameLbl")
            LblDepartment.Text = rs.GetString("TmtDepartmentNameLbl")
            LblCity.Text = rs.GetString("TmtCityNameLbl")
            LblName.Text = rs.GetString("TmtCitiesNameLbl")
            LblPathMenu.Text = rs.GetString("TmtCitiesFindPathMenuLbl")
        End Using
    End Sub
    ''' <summary>
    ''' Hides every bound column, then passes four columns by name to Util with a header text from
    ''' the resource file, a width and a number.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "COU_NAME", rs.GetString("TmtCountryNameLbl"), 180, 1)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DEP_NAME", rs.GetString("TmtDepartmentNameLbl"), 180, 2)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_NAME", rs.GetString("TmtCityNameLbl"), 180, 3)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_STATE", rs.GetString("TmtCitiesStateLbl"), 70, 4)
        End Using
    End Sub
    ''' <summary>
    ''' Written by DoWork on the worker thread and read by RunWorkerCompleted on the UI thread.
    ''' </summary>
    Dim Countries As List(Of TMT_COUNTRIES_VL)
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' RunWorkerAsync raises an exception if called while the worker is running, so a busy worker
    ''' is left alone.
    ''' </summary>
    Public Sub StartWorker1()
        If (BackgroundWorker1.IsBusy) Then Exit Sub
        ' Starts the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs off the UI thread and must not touch controls; a rethrown exception reaches
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Do some time-consuming work on this thread.
        Try
            Countries = ServiceReports.TmtCountriesGetCList(State)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Exits before the Try, so BtnSearch stays disabled and FlatLoad stays False after a
        ' failed load.
        If e.Error IsNot Nothing Then
            Cursor = Cursors.Default
            MessageBox.Show("Error, " & e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            CmbCountry.DataSource = Countries.ToArray
            CmbCountry.DisplayMember = "COU_NAME"
            CmbCountry.ValueMember = "COU_ID"
            ' Any SelectedValueChanged raised here still sees FlatLoad False, so the department
            ' and city lists are cleared rather than filled.
            CmbCountry.SelectedIndex = 0

            ' Binding an empty list creates the grid's columns, so ApplyCustomStyleDG1 can find
            ' them before the first search.
            DataGridView1.DataSource = New List(Of TMT_CITIES_V01)() 'Carga Temporal
            ApplyCustomStyleDG1()
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            CmbCountry.Focus()
            ' Set in Finally, so the country cascade is enabled even if binding threw.
            FlatLoad = True
        End Try
    End Sub

    ''' <summary>
    ''' Initialize True returns to the first page; the navigator buttons pass False to keep
    ''' CurrentIndex.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            If (Initialize) Then
                CurrentIndex = 0
            End If

            ' The header glyph is saved before the grid is rebound and written back afterwards.
            ' SortBy becomes, for example, "CIT_NAME Descending"; any glyph other than Ascending
            ' gives Descending. Until a header is clicked (glyph None) no sort is sent, and the
            ' cities come by country, department and name.
            SortGlyphDirection = DataGridView1.Columns.Item(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim SortBy As String = DataGridView1.Columns.Item(SelectedColumnIndex).Name
            If (DataGridView1.Columns.Item(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
                SortBy &= " " & (SortOrder.Ascending).ToString()
            Else
                SortBy &= " " & (SortOrder.Descending).ToString()
            End If

            ' CurrentIndex is the zero-based offset and Range the page size, so the second page
            ' asks for rows from offset 50.
            DataGridView1.DataSource = ServiceReports.TmtCitiesFind(CurrentIndex, Range, CmbCountry.SelectedValue, CmbDepartment.SelectedValue, CmbCity.SelectedValue, TxtName.Text, (Util.StateMaintenance.I.ToString), If(SortGlyphDirection = SortOrder.None, Nothing, SortBy))
            ' Rebinding brings back every column of the list; only the styled ones stay shown.
            ApplyCustomStyleDG1()
            ' Same filters without offset or sort, giving the total that InitializeNavigator pages
            ' over.
            EstimatedRowCount = ServiceReports.TmtCitiesGetCountByFind(CmbCountry.SelectedValue, CmbDepartment.SelectedValue, CmbCity.SelectedValue, TxtName.Text, (Util.StateMaintenance.I.ToString))
            InitializeNavigator()

            DataGridView1.Columns.Item(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            Using rs As New ResXResourceSet(My.Resources.langFile)
                ' RowCount counts only the rows on the current page, not EstimatedRowCount.
                TlsDgvCount.Text = rs.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub LoadValuesForm()
        FlatCountry = False
        LblRange.Text = ""
    End Sub

    ''' <summary>
    ''' Level 1 clears the department and city combos, level 2 only the city combo. DataSource is
    ''' set to Nothing first, because Items cannot be changed while a combo is data-bound.
    ''' </summary>
    Private Sub CleanList(ByVal Level As Long)
        Select Case Level
            Case 1 ' Level Country
                CmbDepartment.DataSource = Nothing
                CmbDepartment.Items.Clear()
                CmbDepartment.Text = ""
                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""
            Case 2 ' Level Department
                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""
        End Select
    End Sub
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    Private Sub CmbCountry_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbCountry.SelectedValueChanged
        ' Departments load only after the initial load and when the value is not "0"; otherwise
        ' both lower lists are cleared and FlatCountry is reset.
        If (FlatLoad AndAlso CmbCountry.SelectedValue <> "0") Then
            CmbDepartment.DataSource = ServiceReports.TmtDepartmentsGetByCountry(CmbCountry.SelectedValue, State)
            CmbDepartment.DisplayMember = "DEP_NAME"
            CmbDepartment.ValueMember = "DEP_ID"
            ' Selecting index 0 runs the department handler before FlatCountry is set.
            ' CleanList(2) below then clears any cities it loaded, so cities fill only when the
            ' user changes the department.
            CmbDepartment.SelectedIndex = 0
            FlatCountry = True
            CleanList(2)
        Else
            FlatCountry = False
            CleanList(1)
        End If
    End Sub
    Private Sub CmbDepartment_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDepartment.SelectedValueChanged
        If (FlatCountry AndAlso CmbDepartment.SelectedValue <> "0") Then
            CmbCity.DataSource = ServiceReports.TmtCitiesGetCList(CmbDepartment.SelectedValue, (Util.StateMaintenance.I.ToString))
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
            ' An index of -1 leaves no city chosen, so a search right after a department change
            ' passes no city.
            CmbCity.SelectedIndex = -1
        Else
            CleanList(2)
        End If
    End Sub
    Private Sub FindTmtCitiesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search stays disabled until the worker finishes binding countries; LoadValuesForm
            ' runs while the worker may still be running.
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            StartWorker1()
            LoadValuesForm()
            BtnSelect.Enabled = False
        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one alert line for each level whose state is "I" and shows them together in one
    ''' warning. With no selected row, it returns True without checking.
    ''' </summary>
    Private Function ValidateSelect() As Boolean
        Dim r As Boolean = True
        Dim myStr As String = ""
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim mRow As TMT_CITIES_V01 = DirectCast(DataGridView1.SelectedRows(0).DataBoundItem, TMT_CITIES_V01)
            Using rs As New ResXResourceSet(My.Resources.langFile)
                If (mRow.COU_STATE = "I") Then
                    myStr &= rs.GetString("TmtCountriesStateDisabledAlert") & vbLf
                    r = False
                End If
                If (mRow.DEP_STATE = "I") Then
                    myStr &= rs.GetString("TmtDepartmentsStateDisabledAlert") & vbLf
                    r = False
                End If
                If (mRow.CIT_STATE = "I") Then
                    myStr &= rs.GetString("TmtCitiesStateDisabledAlert") & vbLf
                    r = False
                End If
            End Using
        End If
        If Not r Then
            MessageBox.Show(myStr, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Return r
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        If (ValidateSelect()) Then
            Me.DialogResult = DialogResult.OK
            ' BtnSelect is enabled only while SelectionChanged sees a selected row.
            Dim Row As TMT_CITIES_V01 = DirectCast(DataGridView1.SelectedRows(0).DataBoundItem, TMT_CITIES_V01)
            o.CIT_ID = Row.CIT_ID
            o.CIT_NAME = Row.CIT_NAME
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Shadows is not virtual, so a caller holding this form as a plain Form gets the base
    ''' ShowDialog and not o.
    ''' </summary>
    Public Shadows Function ShowDialog() As TMT_CITIES
        MyBase.ShowDialog()
        Return Me.o
    End Function

    ''' <summary>
    ''' Stays 0 until a header is clicked, so Search reads the first column's glyph, which starts as
    ''' None, and sends no sort.
    ''' </summary>
    Dim SelectedColumnIndex As Integer = 0
    Dim SortGlyphDirection As SortOrder = SortOrder.None

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Ascending becomes Descending, and None or Descending becomes Ascending, so the first
            ' click on a column sorts it ascending.
            DGV.Columns.Item(SelectedColumnIndex).HeaderCell.SortGlyphDirection = CInt(IIf(DGV.Columns.Item(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending))
            ' A new sort always restarts from the first page.
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, e)
    End Sub

    'Paginación
    Private Sub InitializeNavigator()
        ' Navigator state depends only on CurrentIndex, Range and EstimatedRowCount, which Search
        ' and the page buttons keep up to date.
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        ' With 120 rows at offset 100, 120 > 150 is false, so Next is disabled on the last page.
        BtnNextRange.Enabled = (EstimatedRowCount > (CurrentIndex + Range))
        ' EstimatedRowCount is -1 until the first search, which leaves the label empty.
        If EstimatedRowCount >= 0 Then
            If (EstimatedRowCount = 0) Then
                ' With no rows the label reads "0-0" followed by the resource text and 0, instead
                ' of starting at 1.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppsOfLbl"), EstimatedRowCount)
            Else
                ' At offset 50 with 120 rows this gives "51-100", the resource text, then 120; the
                ' last page at offset 100 ends at Min(150, 120) = 120.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppsOfLbl"), EstimatedRowCount)
            End If
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Range is the page size; EstimatedRowCount starts at -1, meaning no search has run yet.
    ''' </summary>
    Dim Range As Long = 50
    Dim CurrentIndex As Long = 0
    Dim EstimatedRowCount As Long = -1

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Reloads the same page with the current filters and sort.
        If EstimatedRowCount <> 0 Then Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' From offset 50 this moves to 0; an offset below 50 is clamped to 0 and Previous is
        ' disabled.
        If (CurrentIndex - Range) >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' At offset 100 with 120 rows, 150 < 120 is false, so the offset stays and the same page
        ' is reloaded.
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp
        ' Enter searches only while BtnSearch is enabled, that is after the country list has
        ' loaded.
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub

End Class
