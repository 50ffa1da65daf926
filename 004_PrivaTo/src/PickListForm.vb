Imports System.Resources

''' <summary>
''' The search dialog the maintenance finders share: a name filter, a grid of the rows the search
''' returns (only the given columns shown), Accept and Cancel. With MultiSelect a check column lets
''' several rows be taken. Picked holds the chosen rows after Accept.
''' </summary>
Public Class PickListForm
    Inherits System.Windows.Forms.Form

    Protected WithEvents LblName As New Label With {.Location = New Drawing.Point(12, 15), .Size = New Drawing.Size(90, 20)}
    Protected WithEvents TxtName As New TextBox With {.Location = New Drawing.Point(105, 12), .Size = New Drawing.Size(260, 20)}
    Protected WithEvents BtnSearch As New Button With {.Location = New Drawing.Point(375, 10), .Size = New Drawing.Size(85, 24)}
    Protected WithEvents DataGridView1 As New DataGridView With {.Location = New Drawing.Point(12, 45), .Size = New Drawing.Size(578, 260), .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Protected WithEvents BtnAccept As New Button With {.Location = New Drawing.Point(414, 315), .Size = New Drawing.Size(85, 26)}
    Protected WithEvents BtnCancel As New Button With {.Location = New Drawing.Point(505, 315), .Size = New Drawing.Size(85, 26)}

    ''' <summary>
    ''' Receives the trimmed filter text; its result becomes the grid's DataSource.
    ''' </summary>
    Private ReadOnly Search As Func(Of String, IEnumerable)
    ''' <summary>
    ''' Flat pairs: property name at even index, header key at the next odd one.
    ''' </summary>
    Private ReadOnly Columns As String()
    Private ReadOnly MultiSelect As Boolean
    ''' <summary>
    ''' Read by subclasses after ShowDialog. It is empty after Cancel, so their FirstOrDefault gives
    ''' Nothing.
    ''' </summary>
    Protected Picked As New List(Of Object)

    ''' <summary>
    ''' TitleKey and NameKey are language keys; Columns pairs a property with its header key.
    ''' </summary>
    Public Sub New(TitleKey As String, NameKey As String, Search As Func(Of String, IEnumerable), MultiSelect As Boolean, ParamArray Columns As String())
        Me.Search = Search
        Me.Columns = Columns
        Me.MultiSelect = MultiSelect
        ClientSize = New Drawing.Size(602, 352)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {LblName, TxtName, BtnSearch, DataGridView1, BtnAccept, BtnCancel})
        ' Enter runs the search rather than accepting, and Escape cancels.
        AcceptButton = BtnSearch
        CancelButton = BtnCancel
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Text = rm.GetString(TitleKey)
            LblName.Text = rm.GetString(NameKey)
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnAccept.Text = rm.GetString("AppAcceptBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Fills the grid on opening with the empty filter.
    ''' </summary>
    Private Sub PickListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Find()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Find()
    End Sub

    Private Sub Find()
        Try
            ' Clearing first drops the previous check column and styling before the new source
            ' builds its columns.
            DataGridView1.Columns.Clear()
            DataGridView1.DataSource = Search(TxtName.Text.Trim)
            ' Every generated column starts hidden and read-only; only listed ones are shown again
            ' below.
            For Each c As DataGridViewColumn In DataGridView1.Columns
                c.Visible = False
                c.ReadOnly = True
            Next
            For i = 0 To Columns.Length - 1 Step 2
                ' Pair i shows at display index i\2+1. For example,
                ' ("PRT_NAME","TmtPrinterNameLbl","PRT_DESCRIPTION",…) puts PRT_NAME at 1 and
                ' PRT_DESCRIPTION at 2, each 200 wide. Names the source lacks are skipped.
                If DataGridView1.Columns.Contains(Columns(i)) Then Util.ApplyCustomStyleDColumn(DataGridView1, Columns(i), Util.GetResxMessage(Columns(i + 1)), 200, i \ 2 + 1)
            Next
            If MultiSelect Then
                ' An unbound, editable check column added after binding and put first. Accept
                ' reads it by the name "Chk".
                Dim chk As New DataGridViewCheckBoxColumn With {.Name = "Chk", .HeaderText = Util.GetResxMessage("TmtUsersCheckLbl"), .Width = 40, .DisplayIndex = 0}
                DataGridView1.Columns.Add(chk)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the Accept button and on a double click anywhere on the grid.
    ''' </summary>
    Protected Overridable Sub Accept() Handles BtnAccept.Click, DataGridView1.DoubleClick
        Picked = New List(Of Object)
        If MultiSelect Then
            ' Commits a check cell still in edit, so the last tick is counted.
            DataGridView1.EndEdit()
            For Each r As DataGridViewRow In DataGridView1.Rows
                If r.Cells("Chk").Value = True Then Picked.Add(r.DataBoundItem)
            Next
        ElseIf DataGridView1.CurrentRow IsNot Nothing Then
            Picked.Add(DataGridView1.CurrentRow.DataBoundItem)
        End If
        ' With nothing chosen, DialogResult is left unset and the dialog stays open.
        If Picked.Count > 0 Then DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Clears any earlier pick so the shadowing ShowDialog returns Nothing.
        Picked = New List(Of Object)
        DialogResult = DialogResult.Cancel
    End Sub
End Class
