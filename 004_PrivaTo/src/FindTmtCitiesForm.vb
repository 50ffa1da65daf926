Imports FensaLia
Imports System.Resources

''' <summary>
''' City search (owners, truckers): cities by code and name with their department and country; in
''' edit mode the current city is selected first. ShowDialog returns the chosen city, or Nothing.
''' </summary>
Public Class FindTmtCitiesForm
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private Selected As TMT_CITIES
    Private CityId As Long

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, CityId As Long)
        InitializeComponent()
        ctx = _ctx
        ' Only in edit mode is the passed id kept; any other action stores 0, which the Load loop
        ' then compares against each row's CIT_ID.
        Me.CityId = If(Action = Util.ActionForm.EDITAR, CityId, 0)
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtCitiesNameFrm")
            LblUid.Text = rm.GetString("TmtCitiesCodeLbl")
            LblName.Text = rm.GetString("TmtCitiesNameLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnAccept.Text = rm.GetString("AppAcceptBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
        End Using
    End Sub

    Public Shadows Function ShowDialog() As TMT_CITIES
        MyBase.ShowDialog()
        ' Selected is assigned only in Accept, together with DialogResult OK, so a cancelled or
        ' closed dialog returns Nothing.
        Return If(DialogResult = DialogResult.OK, Selected, Nothing)
    End Function

    Private Sub FindTmtCitiesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Search must run first so the grid already holds rows for the loop below to match.
        Search()
        ' Each row's bound item is read as TMT_CITIES_V01; if several rows share CityId, the last
        ' match stays current.
        For Each r As DataGridViewRow In DataGridView1.Rows
            If CType(r.DataBoundItem, TMT_CITIES_V01).CIT_ID = CityId Then DataGridView1.CurrentCell = r.Cells("CIT_NAME")
        Next
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub Search()
        Try
            ' The name filter and the active state go to the service, while the code filter is
            ' applied here as a case-insensitive substring test, so "ab" matches "CAB01", and an
            ' empty code box keeps every row.
            DataGridView1.DataSource = ServiceMaintenance.TmtCitiesFind(0, 500, Name:=TxtName.Text.Trim, StateCity:=Util.StateMaintenance.A.ToString).
                Where(Function(c) TxtUid.Text.Trim = "" OrElse c.CIT_CODE.ToLower.Contains(TxtUid.Text.Trim.ToLower)).ToArray
            ' Every generated column is hidden first; only the four styled below are laid out, in
            ' display order 0 to 3.
            For Each c As DataGridViewColumn In DataGridView1.Columns
                c.Visible = False
            Next
            If DataGridView1.Columns.Contains("CIT_CODE") Then
                Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_CODE", Util.GetResxMessage("TmtCitiesCodeLbl"), 90, 0)
                Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_NAME", Util.GetResxMessage("TmtCitiesNameLbl"), 180, 1)
                Util.ApplyCustomStyleDColumn(DataGridView1, "DEP_NAME", Util.GetResxMessage("TmtDepartmentsNameLbl"), 150, 2)
                Util.ApplyCustomStyleDColumn(DataGridView1, "COU_NAME", Util.GetResxMessage("TmtCountriesNameLbl"), 130, 3)
            End If
        Catch ex As Exception
            ' On failure the error is shown and the grid keeps whatever it was bound to before.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub Accept() Handles BtnAccept.Click, DataGridView1.DoubleClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The grid rows are view objects, so a TMT_CITIES is built from their fields, with DEP_ID
        ' carried into CIT_DEP_ID.
        Dim v As TMT_CITIES_V01 = DataGridView1.CurrentRow.DataBoundItem
        Selected = New TMT_CITIES With {.CIT_ID = v.CIT_ID, .CIT_CODE = v.CIT_CODE, .CIT_NAME = v.CIT_NAME, .CIT_DEP_ID = v.DEP_ID, .CIT_STATE = v.CIT_STATE}
        ' Setting DialogResult closes the modal form and lets ShowDialog return Selected.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
