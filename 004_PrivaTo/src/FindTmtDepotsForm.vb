' Provides a modal lookup dialog that searches depots by name and an optional plant, and returns
' the chosen depot to the caller. On load the search button is disabled while a background worker
' fetches the plant list. When the worker completes, the grid is bound to an empty depot list and
' styled, and searching is enabled again. The plant filter is picked through a nested plant lookup
' dialog, and which of the two plant buttons is visible records whether a filter is active.
' Selecting a row stores its depot, which the ShowDialog overload returns, or Nothing when the
' dialog closes without a selection.
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms

Public Class FindTmtDepotsForm
    'Field Acces
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Depot picked by the user; it stays Nothing unless Select is pressed while a row is selected,
    ''' and it is the value ShowDialog returns.
    ''' </summary>
    Private o As TMT_DEPOTS
    Private ServiceMaintenance As IServiceMaintenance = New PrivaTo.ServiceMaintenance
    ''' <summary>
    ''' Plant filter chosen through the plant lookup; Search reads it only while the clear-plant
    ''' button is visible.
    ''' </summary>
    Private oPlant As TMT_PLANTS
    Private Action As Util.ActionForm
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    'private fields of background worker1
    Private Plants As List(Of TMT_PLANTS_VL)

    ''' <summary>
    ''' The context and action are kept so they can be passed on to the nested plant lookup dialog.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        Me.Action = Action
        SetResources()

    End Sub
    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rs.GetString("TmtDepotsNameFrm")
            LblTitle.Text = rs.GetString("TmtDepotsFindLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            BtnSelect.Text = rs.GetString("AppSelectBtn")
            BtnCancel.Text = rs.GetString("AppCancelBtn")
            LblUid.Text = rs.GetString("TmtPlantNameLbl")
            LblName.Text = rs.GetString("TmtDepotsNameLbl")
            LblPathMenu.Text = rs.GetString("TmtDepotsFindPathMenuLbl")
        End Using
    End Sub

    Private Sub Search()
        Try
            Dim dpt_plt_id As Long
            Dim dpt_name As String

            ' A visible clear button means a plant is set. Otherwise dpt_plt_id keeps the Long
            ' default of 0, so a plant with PLT_ID 7 gives TmtDepotsFind(7, name) and no plant
            ' gives TmtDepotsFind(0, name).
            If BtnPlantsSupr.Visible Then
                dpt_plt_id = oPlant.PLT_ID
            End If

            dpt_name = TxtName.Text.ToString

            DataGridView1.DataSource = ServiceMaintenance.TmtDepotsFind(dpt_plt_id, dpt_name)

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub ApplyCustomStyleDG1()

        ' Every bound column is hidden first, so only the three columns configured below appear,
        ' whatever properties the bound type exposes.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next

        Dim backColor As Color

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)

            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_CODE", rs.GetString("TmtDepotsCodeLbl"), 70, 1, True, backColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_NAME", rs.GetString("TmtDepotNameLbl"), 200, 2, True, backColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DPT_STATE", rs.GetString("TmtDepotsStateLbl"), 70, 4, True, backColor)

        End Using
    End Sub

    Public Sub StartWorker1()
        ' Starting is skipped while the worker is running, because RunWorkerAsync throws when the
        ' worker is busy.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
           Handles BackgroundWorker1.DoWork
        Try
            ' Runs off the UI thread. A failure is swallowed, so Plants stays unset and the
            ' completion handler still enables searching.
            Plants = ServiceMaintenance.TmtPlantsGetByCList(0, Nothing)
        Catch
            'No Data
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
            Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding an empty typed list creates the depot columns, so they can be styled before
            ' any search has run.
            DataGridView1.DataSource = New List(Of TMT_DEPOTS)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' Select is enabled only while a row is selected.
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shadows the base ShowDialog so that callers get the selected depot instead of a
    ''' DialogResult.
    ''' </summary>
    Overloads Function ShowDialog() As TMT_DEPOTS
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub FindTmtOwnerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor 'working
            StartWorker1()
            BtnSelect.Enabled = False
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnSelect_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelect.Click
        ' Setting DialogResult closes the modal dialog; o is filled only when a row is actually
        ' selected.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, TMT_DEPOTS)
            Me.Close()
        End If
    End Sub

    Private Sub ShowCharBtns(ByVal Action As Long)
        Try
            BtnPlants.Visible = False
            BtnPlantsSupr.Visible = False
            ' Both plant buttons are hidden first, so exactly one shows for 1 or 2 and none shows
            ' for any other value.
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

    Private Sub BtnPlants_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlants.Click
        Try
            Dim FrmBus As FindTmtPlantsForm = _
            New FindTmtPlantsForm(ctx, Action, True)
            oPlant = FrmBus.ShowDialog
            ' A plant is accepted only when the lookup returned one and ended with OK. Otherwise
            ' the pick button is shown again, so Search ignores whatever oPlant holds.
            If Not oPlant Is Nothing AndAlso FrmBus.DialogResult = Windows.Forms.DialogResult.OK Then
                LblPlantValue.Text = oPlant.PLT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnPlantsSupr_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlantsSupr.Click
        ' Clearing the plant and its label and showing the pick button removes the plant filter
        ' from the next search.
        oPlant = Nothing : LblPlantValue.Text = ""
        ShowCharBtns(1)
    End Sub
End Class
