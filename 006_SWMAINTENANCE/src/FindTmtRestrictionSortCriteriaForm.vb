' A modal lookup dialog for choosing one restriction row of a task type. On load a background
' worker fetches the task type's objects, then the completion handler fills the object combo,
' binds an empty grid and sets FlatLoad. From then on, picking an object reloads the attribute
' combo from the service. Search fills the grid from the task type, object and attribute, and the
' overloaded ShowDialog returns the row taken with Select, or Nothing after Cancel.
Imports System.ComponentModel


Public Class FindTmtRestrictionSortCriteriaForm

    Private ctx As FensaLia.SecurityContext
    Private o As VMT_RESTRICTION_OBJECTS_VO1
    Private TaskTypeId As Long
    Private Service As IService = New Service

    ''' <summary>
    ''' Stays False until the object combo is bound, so the SelectedIndexChanged events raised while
    ''' binding it load no attributes.
    ''' </summary>
    Private FlatLoad As Boolean

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByRef TastTypeId As Long)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        ctx = _ctx
        TaskTypeId = TastTypeId
        SetResources()
        FlatLoad = False
    End Sub

    Private Sub SetResources()
        Name = Util.GetResxMessage("TmtRestrictionSortCriteriaNameFrm")
        LblTitle.Text = Util.GetResxMessage("TmtRestrictionSortCriteriaFindLbl")
        BtnSearch.Text = Util.GetResxMessage("AppSearchBtn")
        BtnSelect.Text = Util.GetResxMessage("AppSelectBtn")
        BtnCancel.Text = Util.GetResxMessage("AppCancelBtn")

        LblObject.Text = Util.GetResxMessage("TmtRestrictionObjectLbl")
        LblAttribute.Text = Util.GetResxMessage("TmtRestrictionAttributeLbl")
        LblPathMenu.Text = Util.GetResxMessage("TmtRestrictionSortCriteriaPathMenuLbl")
    End Sub

    Private Sub Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The two selected values are the RSO_ID and RSA_ID named as ValueMember when the
            ' combos were filled.
            DataGridView1.DataSource = Service.TmtRestrictionObjectsGetByTaskType(TaskTypeId, CLng(CmbObject.SelectedValue), CLng(CmbAttribute.SelectedValue)).ToArray

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ApplyCustomStyleDG1()

        ' Every bound column is hidden first; the three calls below then set up only the alias and
        ' state columns, in display order 1 to 3.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


        Dim header_color As Color

        Util.ApplyCustomStyleDColumn(DataGridView1, "RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), 90, 1, True, header_color, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 150, 2, True, header_color, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RSA_STATE", Util.GetResxMessage("TmtRestrictionAttributeStateLbl"), 100, 3, True, header_color, False, False)

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        o = Nothing
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

#Region "BackgroundWorker1"
    Private Objects As List(Of TMT_RESTRICTION_OBJECTS)
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
    Public Sub StartWorker1()
        ' A second call while the load still runs is ignored, as RunWorkerAsync on a busy worker
        ' would throw.
        If Me.BackgroundWorker1.IsBusy = True Then
            'do nothing
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs off the UI thread, so it only stores the list; the controls are bound in
            ' RunWorkerCompleted.
            Objects = Service.TmtRestrictionObjectsGetCList(TaskTypeId)
        Catch ex As Exception
            Throw
        End Try
    End Sub 'BackgroundWorker1_DoWork
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' An exception from DoWork arrives here in e.Error and is rethrown wrapped, while
            ' Finally still re-enables Search and restores the cursor.
            If e.Error IsNot Nothing Then Throw New Exception(e.Error.Message, e.Error)
            CmbObject.DataSource = Objects.ToArray()
            CmbObject.DisplayMember = "RSO_ALIAS"
            CmbObject.ValueMember = "RSO_ID"
            ' With an empty object list this assignment throws, which the Catch rethrows.
            CmbObject.SelectedIndex = 0

            DataGridView1.DataSource = New List(Of VMT_RESTRICTION_OBJECTS_VO1)
            ApplyCustomStyleDG1()
            ' Set only after binding, so the first object's attributes load only when the user
            ' changes the object.
            FlatLoad = True
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            CmbObject.Focus()
        End Try
    End Sub

#End Region

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns o, which Select sets to the chosen row and the Cancel handler clears; it starts as
    ''' Nothing.
    ''' </summary>
    Public Overloads Function ShowDialog() As VMT_RESTRICTION_OBJECTS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    ''' <summary>
    ''' BtnCancel.Click has two handlers; this one only closes the form, while BtnCancel_Click also
    ''' clears o and sets Cancel.
    ''' </summary>
    Private Sub BtnCancel_Click_1(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()

    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' DataBoundItem is the VMT_RESTRICTION_OBJECTS_VO1 element of the array bound by
            ' Search; only the first selected row is taken.
            o = DataGridView1.SelectedRows(0).DataBoundItem
            Me.Close()
        End If
    End Sub

    Private Sub CmbObject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbObject.SelectedIndexChanged
        ' Ignores changes before loading finishes and the value "0".
        If FlatLoad AndAlso CmbObject.SelectedValue <> "0" Then
            CmbAttribute.DataSource = Service.TmtRestrictionAttributesGetCList(CLng(CmbObject.SelectedValue)).ToArray
            CmbAttribute.DisplayMember = "RSA_ALIAS"
            CmbAttribute.ValueMember = "RSA_ID"
            CmbAttribute.SelectedIndex = 0
        End If
    End Sub

    Private Sub FindTmtRestrictionSortCriteriaForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search stays off until the worker completes, and Select until a grid row is
            ' selected.
            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Me.StartWorker1()
            Me.BtnSelect.Enabled = False
        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
