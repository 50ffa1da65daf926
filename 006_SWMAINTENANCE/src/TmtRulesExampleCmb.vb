' A form that edits the restriction rows of one rule in DataGridView1 and shows its sort criteria
' in DataGridView2, with a runtime-created ComboBox laid over the RSO_NAME cell for picking a
' restriction object. On load a BackgroundWorker fetches the object list; its completion handler
' binds the combo, gives both grids empty typed lists, styles their columns and only then sets
' FlatLoad. The cell-edit and combo-selection handlers do nothing until FlatLoad is set. Once it
' is, they move the combo onto the edited cell and copy the chosen alias into RSO_NAME and its id
' into RES_OBJECT_ID. The refresh button reloads both grids for a fixed rule id.
Imports SW_MTCE_OBJECTS
Imports System.ComponentModel

Public Class TmtRulesExampleCmb

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' One MaintenanceContext is created in the constructor and handed to all four DAOs, so every
    ''' query in this form goes through the same context.
    ''' </summary>
    Private Context As MaintenanceContext
    Private TmtTaskTypesDao As TmtTaskTypesDao
    Private TmtRestrictionsDao As TmtRestrictionsDao
    Private TmtRestrictionObjectsDao As TmtRestrictionObjectsDao
    Private TmtRestrictionSortCriteriaDao As TmtRestrictionSortCriteriaDao
    ''' <summary>
    ''' Stays False until the worker's completion handler ends, where it is set in a Finally block
    ''' even if binding fails, so combo events raised while the combo is being bound cannot write
    ''' into the grid.
    ''' </summary>
    Private FlatLoad As Boolean
    Private CmbBox As ComboBox


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx

        Context = New MaintenanceContext

        TmtTaskTypesDao = New TmtTaskTypesDao(Context)
        TmtRestrictionsDao = New TmtRestrictionsDao(Context)
        TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(Context)
        TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(Context)
        FlatLoad = False
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Search()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub Search()
        Cursor.Current = Cursors.WaitCursor
        ' The rule id is fixed at 62; restrictions are bound as an array, while sort criteria are
        ' bound as the DAO returns them.
        DataGridView1.DataSource = TmtRestrictionsDao.GetByRuleId(62).ToArray
        DataGridView2.DataSource = TmtRestrictionSortCriteriaDao.GetByRuleId(62)
    End Sub
    Private Sub ApplyCustomStyleDG1()
        Dim cssColor As System.Drawing.Color
        ' Every generated column is hidden first, so only the columns configured below are meant
        ' to appear.
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        Dim editable = True
        ' editable ends up False, so RES_VALUE and RES_GROUP_R receive False in the same argument
        ' position as the first two columns.
        editable = False
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_SEQUENCE", Util.GetResxMessage("TmtRestrictionSequenceLbl"), 30, 1, False, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_L", Util.GetResxMessage("TmtRestrictionGroupLLbl"), 20, 3, False, cssColor, False, False)
        ' RSO_NAME is an added text column that is not in the data source; it holds the object
        ' alias chosen in the combo, while RES_OBJECT_ID keeps the matching id.
        Dim cb As New DataGridViewTextBoxColumn()
        DataGridView1.Columns.Add(cb)
        cb.HeaderText = Util.GetResxMessage("TmtRestrictionObjectLbl")
        cb.Name = "RSO_NAME"
        cb.Width = 100
        cb.DisplayIndex = 4
        cb.ReadOnly = False
        cb.DefaultCellStyle.BackColor = Color.PaleGoldenrod
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_ATTRIBUTE_ID", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 100, 5, False, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_VALUE", Util.GetResxMessage("TmtRestrictionValueLbl"), 80, 10, editable, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_R", Util.GetResxMessage("TmtRestrictionGroupRLbl"), 20, 10, editable, cssColor, False, False)

    End Sub
    Private Sub ApplyCustomStyleDG2()
        ' cssColor is never assigned, so each call receives the default Color value.
        Dim cssColor As System.Drawing.Color
        For Each column As DataGridViewColumn In DataGridView2.Columns
            column.Visible = False
        Next
        Dim editable = True
        Dim bloqued = False
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSC_ORDEN", Util.GetResxMessage("TmtRestrictionSortCriteriaOrdenLbl"), 90, 1, True, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), 90, 2, True, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 100, 3, True, cssColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_STATE", Util.GetResxMessage("TmtRestrictionAttributeStateLbl"), 80, 4, True, cssColor, False, False)

    End Sub
    Private WithEvents BackgroundWorker1 As BackgroundWorker = New BackgroundWorker
    Private RestrictionObjects As List(Of TMT_RESTRICTION_OBJECTS)
    ''' <summary>
    ''' A second call while the worker is still running returns without queuing another load.
    ''' </summary>
    Public Sub StartWorker1()
        ' start the work asynchronously
        If (BackgroundWorker1.IsBusy) Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on the worker thread; an exception here reaches RunWorkerCompleted as e.Error
            ' instead of crashing the form.
            RestrictionObjects = TmtRestrictionObjectsDao.GetCList(3)
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. On error the combo stays unbound, but the grids are still prepared
    ''' and FlatLoad is still set.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
            Else
                CmbBox.DataSource = RestrictionObjects.ToArray
                CmbBox.DisplayMember = "RSO_ALIAS"
                CmbBox.ValueMember = "RSO_ID"
                ' With an empty object list, setting SelectedIndex to 0 throws, and the Catch
                ' passes that exception on after Finally runs.
                CmbBox.SelectedIndex = 0
            End If

            ' An empty typed list makes the grid generate its columns, so the style methods can
            ' find them by name before any search.
            DataGridView1.DataSource = New List(Of TMT_RESTRICTIONS)
            ApplyCustomStyleDG1()
            DataGridView2.DataSource = New List(Of VMT_REST_SORTCRITERIA_VO1)
            ApplyCustomStyleDG2()
        Catch ex As Exception
            Throw
        Finally
            FlatLoad = True
        End Try
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Try
            If FlatLoad AndAlso DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("RSO_NAME").Selected Then
                ' The combo is a child of DataGridView1, so the cell rectangle, which is in grid
                ' coordinates, can be used directly as its location.
                CmbBox.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                CmbBox.Visible = True
                If DataGridView1.CurrentCell.Value IsNot Nothing Then
                    ' FindStringExact returns -1 when no item matches the cell text, which clears
                    ' the selection. A match fires SelectedValueChanged, which writes the same
                    ' alias back into the cell.
                    CmbBox.SelectedIndex = CmbBox.FindStringExact(CStr(DataGridView1.CurrentCell.Value))
                Else
                    CmbBox.SelectedValue = "0"
                End If
            Else
                CmbBox.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Try
            ' When editing leaves RSO_NAME, the selected object's alias goes into the visible cell
            ' and its id into RES_OBJECT_ID. If nothing is selected, the row is left unchanged.
            If FlatLoad AndAlso DataGridView1.Focused AndAlso DataGridView1.CurrentCell.OwningColumn.Name = "RSO_NAME" Then
                Dim selectedItem = CType(CmbBox.SelectedItem, TMT_RESTRICTION_OBJECTS)
                If selectedItem IsNot Nothing Then
                    DataGridView1.CurrentCell.Value = selectedItem.RSO_ALIAS
                    DataGridView1.Rows(e.RowIndex).Cells("RES_OBJECT_ID").Value = selectedItem.RSO_ID
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Attached with AddHandler in Load because CmbBox is created at runtime. It updates the
    ''' current row on every selection change, without waiting for the edit to end.
    ''' </summary>
    Private Sub CmbOrder_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FlatLoad Then

            Dim selectedItem = CType(CmbBox.SelectedItem, TMT_RESTRICTION_OBJECTS)
            If selectedItem IsNot Nothing Then
                Dim row As Long = DataGridView1.CurrentCell.RowIndex
                DataGridView1.CurrentCell.Value = selectedItem.RSO_ALIAS
                DataGridView1.Rows(CInt(row)).Cells("RES_OBJECT_ID").Value = selectedItem.RSO_ID
            End If
        End If
    End Sub
    Private Sub TmtRulesExampleCmb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo must exist before the worker starts, because the completion handler binds it.
        ' The remaining setup runs before that handler, which is queued to the UI thread.
        CmbBox = New ComboBox
        StartWorker1()
        CmbBox.Visible = False
        CmbBox.Width = 100
        DataGridView1.Controls.Add(CmbBox)
        AddHandler CmbBox.SelectedValueChanged, AddressOf CmbOrder_SelectedValueChanged
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.IsCurrentCellDirty Then
            ' Commits each change at once, so the cell value updates while editing instead of only
            ' when the cell is left.
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.Cells("RES_OBJECT_ID").Value = 0 Then
            End If
        Next
    End Sub
End Class
