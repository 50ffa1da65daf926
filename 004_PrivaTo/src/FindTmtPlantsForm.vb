Imports FensaLia
Imports System.Resources

''' <summary>
''' Plant search (terminals, printers, depots): plants by code and name; with AllStates False only
''' the active ones. ShowDialog returns the chosen plant, or Nothing when cancelled.
''' </summary>
Public Class FindTmtPlantsForm
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Selected As TMT_PLANTS
    ''' <summary>
    ''' When False, Search keeps only plants whose PLT_STATE equals the name of StateMaintenance.A.
    ''' </summary>
    Private AllStates As Boolean

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, AllStates As Boolean)
        InitializeComponent()
        ctx = _ctx
        Me.AllStates = AllStates
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtPlantsNameFrm")
            LblUid.Text = rm.GetString("TmtPlantsCodeLbl")
            LblName.Text = rm.GetString("TmtPlantsNameLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnAccept.Text = rm.GetString("AppAcceptBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
        End Using
    End Sub

    Public Shadows Function ShowDialog() As TMT_PLANTS
        MyBase.ShowDialog()
        ' Nothing unless Accept set DialogResult to OK, so cancelling or closing never returns a
        ' plant.
        Return If(DialogResult = DialogResult.OK, Selected, Nothing)
    End Function

    Private Sub FindTmtPlantsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Search()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub Search()
        Try
            ' Only the name is passed to the service; state and code are filtered here, where a
            ' plant is kept when AllStates is True or its state is "A", and its code contains the
            ' code box text case-insensitively, so with AllStates False an inactive plant named
            ' "North" is dropped even when its name matches.
            DataGridView1.DataSource = ServiceMaintenance.TmtPlantsFind(Name:=TxtName.Text.Trim).
                Where(Function(p) (AllStates OrElse p.PLT_STATE = Util.StateMaintenance.A.ToString) AndAlso (TxtUid.Text.Trim = "" OrElse p.PLT_CODE.ToLower.Contains(TxtUid.Text.Trim.ToLower))).ToArray
            ' All generated columns are hidden, and only code and name are styled into display
            ' positions 0 and 1.
            For Each c As DataGridViewColumn In DataGridView1.Columns
                c.Visible = False
            Next
            If DataGridView1.Columns.Contains("PLT_CODE") Then
                Util.ApplyCustomStyleDColumn(DataGridView1, "PLT_CODE", Util.GetResxMessage("TmtPlantsCodeLbl"), 120, 0)
                Util.ApplyCustomStyleDColumn(DataGridView1, "PLT_NAME", Util.GetResxMessage("TmtPlantsNameLbl"), 380, 1)
            End If
        Catch ex As Exception
            ' Errors are shown, and the grid keeps whatever it held before the search.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the Accept button and a grid double-click; without a current row it returns and
    ''' the dialog stays open.
    ''' </summary>
    Private Sub Accept() Handles BtnAccept.Click, DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The bound plant object is stored as it is, and ShowDialog hands it back to the caller.
        Selected = DataGridView1.CurrentRow.DataBoundItem
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
