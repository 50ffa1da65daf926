' A modal picker that lets the user choose one TMT_RULES record and returns it from the overloaded
' ShowDialog. On load it fills the owner and depot labels from the security context, disables
' Search and starts a background worker. The worker's completion handler binds an empty list,
' styles the grid, then enables Search. Search binds the rules that match the task type, the
' context owner and depot, and the typed name. Select stores the chosen row's bound item for
' ShowDialog to return.
Imports System.ComponentModel


Public Class FindTmtRulesForm

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Rule returned by ShowDialog; set only by Select and reset to Nothing by Cancel.
    ''' </summary>
    Private o As TMT_RULES
    Private TaskTypeId As Long
    Private Service As New Service
    Private FlatLoad As Boolean
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach DoWork and RunWorkerCompleted.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByRef TastTypeId As Long)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        ctx = _ctx
        TaskTypeId = TastTypeId
        SetResources()
    End Sub


    Private Sub SetResources()

        Me.Text = GetResxMessage("TmtRulesNameFrm")

        LblTitle.Text = GetResxMessage("TmtRulesFindLbl")
        BtnSearch.Text = GetResxMessage("AppSearchBtn")
        BtnSelect.Text = GetResxMessage("AppSelectBtn")
        BtnCancel.Text = GetResxMessage("AppCancelBtn")
        LblOwner.Text = GetResxMessage("TmtOwnerNameLbl")
        LblDepot.Text = GetResxMessage("TmtDepotNameLbl")
        LblName.Text = GetResxMessage("TmtRuleNameLbl")

        LblPathMenu.Text = GetResxMessage("TmtRulesPathMenuLbl")
    End Sub


    Private Sub Search()
        Try
            Cursor = Cursors.WaitCursor
            ' Filters by the context's owner and depot ids, and ToArray gives the grid a fixed
            ' array to bind.
            DataGridView1.DataSource = Service.TmtRulesFind(TaskTypeId, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtName.Text).ToArray()
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ' -------------------------------------------------------------
    ' Summary graphic update on grid data
    ' -------------------------------------------------------------
    Private Sub ApplyCustomStyleDG1()


        ' Nothing assigns this, so it is passed with the default Color value.
        Dim DG_BORDER_RIGHT_COLOR As Color
        ' Every generated column is hidden first, then the two calls below set up the name and
        ' state columns with resource headers.
        For Each Column As DataGridViewColumn In DataGridView1.Columns
            Column.Visible = False
        Next

        DataGridView1.ReadOnly = True

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ApplyCustomStyleDColumn(DataGridView1, "RUL_NAME", GetResxMessage("TmtRuleNameLbl"), 200, 1, True, DG_BORDER_RIGHT_COLOR, False, False)
        ApplyCustomStyleDColumn(DataGridView1, "RUL_STATE", GetResxMessage("TmtRulesStateLbl"), 90, 2, True, DG_BORDER_RIGHT_COLOR, False, False)

    End Sub


    Private Sub LoadValuesForms()

        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME


        Catch ex As Exception
            Throw

        End Try


    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync raises an exception when the worker is already running, so a call made
        ' while it is busy is ignored.
        If BackgroundWorker1.IsBusy = True Then
        Else
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork, so it can touch the grid and buttons.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' An empty typed list gives the grid its TMT_RULES columns before any search, so the
            ' styling has columns to work on.
            DataGridView1.DataSource = New List(Of TMT_RULES)

            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            ' In Finally so that Search is re-enabled and the wait cursor set in Load is cleared,
            ' even if styling throws.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub


    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub


    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        o = Nothing
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub


    Private Sub FindTmtRulesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Stays disabled until the worker's completion handler enables it.
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor

            LoadValuesForms()

            StartWorker1()

            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Hides the base ShowDialog so the caller gets the picked rule, or Nothing, rather than a
    ''' DialogResult.
    ''' </summary>
    Public Overloads Function ShowDialog() As TMT_RULES
        MyBase.ShowDialog()
        ShowDialog = o
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click


        DialogResult = DialogResult.OK

        If DataGridView1.SelectedRows.Count > 0 Then

            ' DataBoundItem is the TMT_RULES element behind the selected row, kept in o for
            ' ShowDialog.
            o = DataGridView1.SelectedRows(0).DataBoundItem()

            Me.Close()
        End If
    End Sub
End Class
