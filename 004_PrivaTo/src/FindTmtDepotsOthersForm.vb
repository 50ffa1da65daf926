' Provides a modal dialog for picking a depot of the given owner, optionally filtered by one plant
' and by name, and hands the chosen depot back through the shadowed ShowDialog. On load, Search is
' disabled and a background worker runs; when it finishes, the grid is bound to an empty depot
' list and styled, and Search is enabled again. Search queries the service with the owner, the
' plant id and the typed name. The visibility of BtnPlantsSupr is the flag for whether a plant
' filter is active.
Imports PrivaTo.SWDBModel
Imports System.Data.Entity

Public Class FindTmtDepotsOthersForm
    Private ctx As FensaLia.SecurityContext
    Private o As TMT_DEPOTS
    Private Shadows ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private OwnerId As Long = 0
    Private oPlant As TMT_PLANTS
    Private Action As Util.ActionForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, _OwnerId As Long, Action As Util.ActionForm)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx
        OwnerId = _OwnerId
        Me.Action = Action
        SetResources()
    End Sub


    Private Sub SetResources()
        Using mResx = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = mResx.GetString("TmtDepotsNameFrm")
            Me.LblTitle.Text = mResx.GetString("TmtDepotsFindLbl")
            Me.BtnSearch.Text = mResx.GetString("AppSearchBtn")
            Me.BtnSelect.Text = mResx.GetString("AppSelectBtn")
            Me.BtnCancel.Text = mResx.GetString("AppCancelBtn")
            Me.LblUid.Text = mResx.GetString("TmtPlantNameLbl")
            Me.LblName.Text = mResx.GetString("TmtDepotsNameLbl")
            Me.LblPathMenu.Text = mResx.GetString("TmtDepotsFindPathMenuLbl")
        End Using
    End Sub

    Private Sub Search()
        Dim plant_id As Long
        Try

            ' BtnPlantsSupr is visible only after a plant was picked, so with no plant chosen
            ' plant_id keeps the Long default 0. For example, owner 5 with no plant and the name
            ' "A" queries (5, 0, "A").
            If BtnPlantsSupr.Visible = True Then
                plant_id = oPlant.PLT_ID
            End If

            Dim strName As String = TxtName.Text
            DataGridView1.DataSource = ServiceMaintenance.TmtDepotsFindOther(OwnerId, plant_id, strName)


        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub ApplyCustomStyleDG1()

        ' Every column is hidden first, so only the three columns configured below are shown, with
        ' their headers, widths and the positions 1, 2 and 4.
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using mResx = New Resources.ResXResourceSet(My.Resources.langFile)
            Dim colorText As Color

            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_CODE", mResx.GetString("TmtDepotsCodeLbl"), 70, 1, True, colorText)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_NAME", mResx.GetString("TmtDepotNameLbl"), 200, 2, True, colorText)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_STATE", mResx.GetString("TmtDepotsStateLbl"), 70, 4, True, colorText)
        End Using

    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a repeated call is ignored.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Plants As List(Of TMT_PLANTS_VL)

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread and only fills Plants. Errors are swallowed so that
            ' RunWorkerCompleted still re-enables the form.
            Plants = ServiceMaintenance.TmtPlantsGetByCList(0, Nothing)
        Catch
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty List(Of TMT_DEPOTS) makes the grid create columns from the entity's
            ' properties, so the styling can find DPT_CODE and the others before any search has
            ' run.
            DataGridView1.DataSource = New List(Of TMT_DEPOTS)
            ApplyCustomStyleDG1()

        Catch ex As Exception
            Throw
        Finally
            ' This runs in Finally, so Search and the cursor are restored even if styling throws.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' Select is enabled only while a row is selected.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the depot stored by BtnSelect_Click, or Nothing when the dialog was closed without a
    ''' selection.
    ''' </summary>
    Shadows Function ShowDialog() As TMT_DEPOTS
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub FindTmtOwnerForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Search stays disabled until RunWorkerCompleted, so it cannot run on an unstyled
            ' grid.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()

            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Me.DialogResult = DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            o = DataGridView1.SelectedRows(0).DataBoundItem

            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Mode 1 shows the pick-plant button and mode 2 shows the clear button. Any other value hides
    ''' both.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal Action As Long)
        Try
            BtnPlants.Visible = False
            BtnPlantsSupr.Visible = False

            Select Case Action
                Case 1
                    BtnPlants.Visible = True
                Case 2
                    BtnPlantsSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnPlants_Click(sender As Object, e As EventArgs) Handles BtnPlants.Click
        Try
            Dim FrmPlants = New FindTmtPlantsForm(ctx, Action, True)
            oPlant = FrmPlants.ShowDialog

            ' A plant counts only if it is non-null and the dialog returned OK. Otherwise mode 1
            ' hides the clear button, so Search ignores any oPlant value that was left behind.
            If Not oPlant Is Nothing AndAlso FrmPlants.DialogResult = DialogResult.OK Then
                LblPlantValue.Text = oPlant.PLT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnPlantsSupr_Click(sender As Object, e As EventArgs) Handles BtnPlantsSupr.Click
        ' Resetting to mode 1 makes the next Search use plant id 0.
        oPlant = Nothing
        LblPlantValue.Text = ""
        ShowCharBtns(1)
    End Sub
End Class
