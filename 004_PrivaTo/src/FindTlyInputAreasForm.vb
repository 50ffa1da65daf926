' Shows a search screen for input areas of the current depot. On load, a background worker fetches
' the section and state lists, and the completion handler binds them to the filter combo boxes and
' sets up an empty grid. The search button stays disabled until both lists have loaded. Search
' queries by depot, section, name and state and binds the result to the grid. Create and Edit open
' CreateEditTlyInputAreasForm modally; an OK result sets Result and reruns the search, and the
' ShowDialog overload returns Result to the caller.
Imports System.ComponentModel
Imports FensaLia

Public Class FindTlyInputAreasForm

    ''' <summary>
    ''' Supplies the depot id used for both the lookup lists and the search, and the depot name
    ''' shown on the form.
    ''' </summary>
    Dim ctx As SecurityContext
    ''' <summary>
    ''' Starts False and becomes True after any create or edit dialog returns OK, so it records
    ''' whether anything was saved while the form was open.
    ''' </summary>
    Private Result As Boolean
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Sections and StateTypes are written on the worker thread and read only in
    ''' RunWorkerCompleted, after the work has finished.
    ''' </summary>
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    Public Sub New(ByRef _ctx As SecurityContext)

        InitializeComponent()

        Me.ctx = _ctx
        SetResources()

        Result = False

    End Sub

    ''' <summary>
    ''' Asignación de recursos
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()

        ' Each caption is looked up by key in the language resource file, and the set is disposed
        ' once all captions are assigned.
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TlyInputAreasNameFrm")
            LblTitle.Text = rm.GetString("TlyInputAreasFindLbl")
            BtnCreate.Text = RM.GetString("AppCreateBtn")
            BtnEdit.Text = RM.GetString("AppEditBtn")
            BtnSearch.Text = RM.GetString("AppSearchBtn")
            BtnSelect.Text = RM.GetString("AppSelectBtn")
            BtnClose.Text = RM.GetString("AppCloseBtn")

            LblDepot.Text = RM.GetString("TmtDepotNameLbl")
            LblName.Text = RM.GetString("TlyInputAreasNameLbl")
            LblSection.Text = RM.GetString("TlySectionsNameLbl")
            LblState.Text = RM.GetString("TlyInputAreasStateLbl")
            LblPathMenu.Text = rm.GetString("TlyInputAreasFindPathMenuLbl")
        End Using

    End Sub

    ''' <summary>
    ''' Asignación del estilo de la grilla
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyCustomStyleDG1()

        ' Every bound column is hidden first, and the calls below then configure the four named
        ' columns.
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = False
        Next

        DataGridView1.ReadOnly = True

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Dim backColor As Color
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INA_NAME", rm.GetString("TlyInputAreasNameLbl"), 150, 1, True, backColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "SEC_DESCRIPTION", rm.GetString("TlySectionNameLbl"), 110, 2, True, backColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_NAME", rm.GetString("TmtDepotNameLbl"), 100, 3, True, backColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "INA_STATE", rm.GetString("TlyInputAreasStateLbl"), 60, 3, True, backColor)
        End Using

    End Sub

    Public Sub StartWorker1()
        ' Calling RunWorkerAsync on a busy worker raises InvalidOperationException, so a repeated
        ' start is ignored instead.
        If BackgroundWorker1.IsBusy Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Any exception is discarded here, so a failed call leaves its list as Nothing, and the
        ' completion handler checks for that.
        Try


            Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            StateTypes = ServiceMaintenance.TlyStateTypes()

        Catch ex As Exception

        End Try


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default

            ' If either lookup failed, the form keeps Search disabled, because Search reads values
            ' from both combo boxes.
            If Sections Is Nothing OrElse StateTypes Is Nothing Then
                BtnSearch.Enabled = False
                Return
            End If

            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            If CmbSection.Items.Count > 0 Then CmbSection.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

            ' Binding an empty typed list makes the grid create its columns before any search, so
            ' ApplyCustomStyleDG1 has columns to style.
            DataGridView1.DataSource = New List(Of VLY_INPUT_AREAS_VO1)

            ApplyCustomStyleDG1()


        Catch ex As Exception
            Throw
        Finally
            TxtName.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Carga de valores en los controles
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadValuesForm()
        LblDepotValue.Text = ctx.Depot.DPT_NAME
    End Sub

    ''' <summary>
    ''' Búsqueda por parámetros
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' SelectedValue holds SEC_ID for the section and CODE for the state, following the
            ' ValueMember settings made when the lists were bound.
            DataGridView1.DataSource = ServiceMaintenance.TlyInputAreasGetByFilter(ctx.Depot.DPT_ID, CLng(CmbSection.SelectedValue), TxtName.Text, CStr(CmbState.SelectedValue), 0L, 0L, Nothing)

            Using RM As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The row count is appended to the localized label, so 12 result rows show that
                ' label followed by 12.
                TlsDgvCount.Text = RM.GetString("AppRowCountLbl") & DataGridView1.RowCount

            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Runs even when the query throws, so the cursor and button are restored before the
            ' exception reaches the caller.
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        'create new input area

        Try
            ' No item is passed because the dialog is creating a new record rather than editing
            ' one.
            Dim editTlyInputAreas As New CreateEditTlyInputAreasForm(ctx, Util.ActionForm.CREAR, Nothing)
            If editTlyInputAreas.ShowDialog = DialogResult.OK Then
                Result = True
                Search()
            End If

        Catch ex As Exception
            Debug.WriteLine("" & ex.Message)
        End Try

    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click

        'edit input area
        If (DataGridView1.SelectedRows.Count > 0) Then

            ' With full-row selection, this takes the bound object behind the first selected row
            ' from the list that Search bound.
            Dim input As VLY_INPUT_AREAS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem

            Dim editTlyInputAreas As New CreateEditTlyInputAreasForm(ctx, Util.ActionForm.EDITAR, input)
            If editTlyInputAreas.ShowDialog = DialogResult.OK Then
                Result = True
                Search()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Evento Click de Búsqueda por parámetros
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Search()

    End Sub

    ''' <summary>
    ''' Evento Click de Cerrar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Public Overloads Function ShowDialog() As Boolean
        ' The base DialogResult is discarded, so the caller receives only whether a create or edit
        ' succeeded, whichever way the form was closed.
        MyBase.ShowDialog()

        Return Me.Result
    End Function

    Private Sub FindTlyInputAreasForm_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search stays disabled until the worker's completion handler confirms that both
            ' lookup lists loaded.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            StartWorker1()

            ' Runs right after the worker starts, because it needs only the context and none of
            ' the worker's data.
            LoadValuesForm()

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

End Class
