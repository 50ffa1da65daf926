' Shows a modal dialog that lists TSC_USERS records for one TMT_DEPOTS record, lets the user tick
' rows, and returns the ticked users to the caller. On load, a BackgroundWorker fetches the list
' through TscUserDao.GetListWoDepot with no name filter. When it completes, the list is bound to
' the grid and the grid is restyled with a tick column. The search button instead queries on the
' UI thread, using the typed name. The field value carries the result out of the shadowed
' ShowDialog: Accept fills it and Cancel empties it.
Imports System.ComponentModel
Imports System.Resources
Imports System.Data.Entity
Imports FensaLia
Imports PrivaTo.TmtObj

Public Class SeleccionarAlmacenesForm
    Private Context As ContextMaintenance
    Private User As TSC_USERS
    Private Depot As TMT_DEPOTS
    Private ctx As SecurityContext

    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private TscUserDao As TscUserDao

    Dim value As List(Of TSC_USERS)

    ''' <summary>
    ''' Each dialog creates its own ContextMaintenance and shares it with the DAO; the depot is kept
    ''' so later queries can use its DPT_ID.
    ''' </summary>
    Public Sub New(Depot As TMT_DEPOTS, ByRef _ctx As SecurityContext)
        InitializeComponent()

        Context = New ContextMaintenance()
        TscUserDao = New TscUserDao(Context)
        Me.Depot = Depot
        ctx = _ctx

        SetResources()

    End Sub

    Private Sub SeleccionarGruposForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Accept stays disabled until the grid reports a selected row.
        Me.StartWorker1()
        Me.BtnAccept.Enabled = False

    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private Users As New List(Of TSC_USERS)
    ''' <summary>
    ''' Does nothing while the worker is still busy, because RunWorkerAsync throws
    ''' InvalidOperationException on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()
        'Si no esta ocupado estado

        If BackgroundWorker1.IsBusy Then
        Else
            BtnSearch.Enabled = False
            BackgroundWorker1.RunWorkerAsync()
        End If


    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it only fills Users and touches no controls; the rethrown
    ''' exception reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            Users = TscUserDao.GetListWoDepot(Depot.DPT_ID, Nothing)

        Catch ex As Exception
            Debug.WriteLine("Error, " + ex.Message)
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        BtnSearch.Enabled = True
        ' After a failure the message is shown and Users keeps its previous contents, initially an
        ' empty list, so the grid is still bound and styled.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        DataGridView1.DataSource = Users
        ApplyCustomStyleDataGridView()

    End Sub

    Private Sub SetResources()

        Using resxSet As New ResXResourceSet(My.Resources.langFile)

            Text = resxSet.GetString("TmtSelectUserFrm")
            LblTitle.Text = resxSet.GetString("TmtUserFindLbl")

            BtnSearch.Text = resxSet.GetString("AppSearchBtn")
            BtnAccept.Text = resxSet.GetString("AppAcceptBtn")
            BtnCancel.Text = resxSet.GetString("AppCancelBtn")

            LblName.Text = resxSet.GetString("TmtUsersNameLbl")
            LblPathMenu.Text = resxSet.GetString("TmtUsersFindPathMenuLbl")

        End Using

    End Sub

    ''' <summary>
    ''' Hides Form.ShowDialog so callers receive the user list instead of a DialogResult; if the
    ''' window is closed without Accept or Cancel, value is still Nothing.
    ''' </summary>
    Public Shadows Function ShowDialog() As List(Of TSC_USERS)
        MyBase.ShowDialog()
        Return value
    End Function

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        ' Once enabled, Accept is never disabled again here.
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnAccept.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Every bound column is hidden first, so only the added tick column and the two columns passed
    ''' to Util.ApplyCustomStyleDColumn remain, at display positions 0, 1 and 2.
    ''' </summary>
    Private Sub ApplyCustomStyleDataGridView()

        ' Occultar columnas que no se usan.

        For Each colX As DataGridViewColumn In DataGridView1.Columns
            colX.Visible = False
        Next

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using resources As New ResXResourceSet(My.Resources.langFile)

            Dim dgvX As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
            DataGridView1.Columns.Add(dgvX)
            dgvX.HeaderText = resources.GetString("TmtUsersCheckLbl")
            dgvX.Name = "Chk"
            dgvX.Width = 40
            dgvX.DisplayIndex = 0

            ' Unificar Estilos DataGrids.
            Dim ColorBack As System.Drawing.Color
            Util.ApplyCustomStyleDColumn(DataGridView1, "USR_NAME", resources.GetString("TmtUsersNameLbl"), 120, 1, True, ColorBack)
            Util.ApplyCustomStyleDColumn(DataGridView1, "USR_DESCRIPTION", resources.GetString("TmtUsersDescriptionLbl"), 200, 2, True, ColorBack)

        End Using

    End Sub

    Private Sub BtnAccept_Click(sender As Object, e As EventArgs) Handles BtnAccept.Click

        value = New List(Of TSC_USERS)

        For Each RowX As DataGridViewRow In DataGridView1.Rows
            ' Only rows whose Chk cell holds True are taken, and DataBoundItem must be a
            ' TSC_USERS. For example, with three rows and only the second ticked, value ends with
            ' one user.
            If RowX.Cells("Chk").Value = True Then
                Dim User As TSC_USERS
                User = DirectCast(RowX.DataBoundItem, TSC_USERS)

                value.Add(User)
            End If
        Next

        ' With nothing ticked, the dialog stays open and value remains an empty list.
        If value.Count = 0 Then
            MessageBox.Show("No hay Alamcenes seleccionados!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        DialogResult = DialogResult.Cancel
        ' Cancel hands back an empty list rather than Nothing.
        value = New List(Of TSC_USERS)
        Me.Close()

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' Runs synchronously with the typed text as the filter and rebinds the grid directly,
            ' leaving the worker unused.
            Me.DataGridView1.DataSource = TscUserDao.GetListWoDepot(Depot.DPT_ID, TxtGName.Text)

        Catch ex As Exception

            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


End Class
