Partial Public Class EditTinInventories
    Inherits System.Windows.Forms.Form

    Private ServiceInventory As IServiceInventory = New ServiceInventory()

    '' Relación de clave= Ubicacion, Valor=Contador Piezas
    Private LocationCounts As New Hashtable()
    ''' <summary>
    ''' This is the page size, the number of rows asked for per request.
    ''' </summary>
    Private Range As Long = 5
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' The value -1 means no count has been fetched yet, which leaves the range label empty and
    ''' Refresh enabled.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    Private Sub StartTask()
        Try

            LsVwLocation.GridLines = True
            LsVwLocation.FullRowSelect = True
            ' This keeps the selection visible while focus is on another list during a drag.
            LsVwLocation.HideSelection = False
            LsVwLocation.MultiSelect = True
            LsVwLocation.View = View.SmallIcon
            LsVwLocation.AllowDrop = True

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub EditTinInventories_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            StartTask()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, Optional _Inventory As VIN_INVENTORIES_VO1 = Nothing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitializeNavigator()

        ctx = _ctx

    End Sub

    Private Sub TxtPlatformSrc_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPlatformSrc.KeyUp, TxtColumnSrc.KeyUp, TxtHeightSrc.KeyUp, TxtDepthSrc.KeyUp
        If e.KeyCode = Keys.Enter Then
            Search(True)
        End If
    End Sub


    Private Sub Search(ByVal Initialize As Boolean)
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim Filter As String = ""
            ' Fields are always joined in the order platform;column;height;depth with empty ones
            ' kept, so positions stay fixed: platform 1 and height 3 give "1;;3;".
            Filter &= TxtPlatformSrc.Text & ";" & TxtColumnSrc.Text & ";" & TxtHeightSrc.Text & ";" & TxtDepthSrc.Text

            If Initialize Then
                ' A new search restarts at the first page, while paging and refresh keep the
                ' current index.
                CurrentIndex = 0

            End If
            LsVwLocation.Items.Clear()
            LsVwLocation.Items.AddRange(LoadLocations(Filter))
            ' The count is read after the page loads, and the navigator is rebuilt only afterwards
            ' so the buttons and label match the new total.
            EstimatedRowCount = ServiceInventory.GetCountLocations(Filter, ctx.Depot.DPT_ID)

            InitializeNavigator()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Function LoadLocations(Filters As String) As MyListViewItem()
        Try
            Dim MyLocations As New List(Of MyListViewItem)()
            ' Keys are location values and values are display text; Hashtable order is not
            ' guaranteed, so list order can vary between loads.
            Dim Registros As Hashtable = ServiceInventory.GetLocations(Filters, ctx.Depot.DPT_ID, CurrentIndex, Range)

            For Each Key As String In Registros.Keys


                Dim vOReg As New MyListViewItem
                vOReg.Text = CType(Registros(Key), String)
                vOReg.ValueItem = Key

                MyLocations.Add(vOReg)
            Next
            Return MyLocations.ToArray()

        Catch ex As Exception
            ' On failure an empty array is returned, so the list is cleared instead of keeping the
            ' old page.
            MessageBox.Show(ex.Message)
            Return New List(Of MyListViewItem)().ToArray()
        End Try
    End Function

    Private Sub ListViewUbicacionesSt_ItemDrag(sender As Object, e As ItemDragEventArgs)
        '' Set the value of the data object to the file data.
        Dim fileData(CType(sender.SelectedItems.Count - 1, Integer)) As MyListViewItem
        Dim i As Integer = 0
        For Each PieFicha As MyListViewItem In sender.SelectedItems
            fileData(i) = PieFicha
            i = i + 1
        Next

        ' This format string must match the one checked in DragEnter and read in Drop.
        sender.DoDragDrop(New DataObject("System.Windows.Forms.MyListViewItem()", fileData), DragDropEffects.Move)

    End Sub

    Private Sub ListViewUbicacionesSt_DragEnter(sender As Object, e As DragEventArgs)
        '' Determine whether item data exists in the drop data. If not, then 
        '' the drop effect reflects that the drop cannot occur.
        If Not (e.Data.GetDataPresent("System.Windows.Forms.MyListViewItem()")) Then
            e.Effect = DragDropEffects.None
            Return
        End If

        e.Effect = DragDropEffects.Move

    End Sub

    Private Sub ListViewUbicacionesSt_Drop(sender As Object, e As DragEventArgs)


        Try
            Cursor.Current = Cursors.WaitCursor

            Dim FileData() As MyListViewItem = CType(e.Data.GetData("System.Windows.Forms.MyListViewItem()"), MyListViewItem())
            ' Drops go to the first selected item in ListViewSubTareasC1; with none selected
            ' Item(0) throws, and the catch only writes to debug output.
            Dim SelectedLocation As MyListViewItem = CType(ListViewSubTareasC1.SelectedItems.Item(0), MyListViewItem)


            Dim ListaTomada As New List(Of MyListViewItem)()
            Dim ListaOriginales As New List(Of String)()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub LsVwLocation_ItemDrag(sender As Object, e As ItemDragEventArgs)

        Dim fileData(CType(sender.SelectedItems.Count - 1, Integer)) As MyListViewItem
        Dim i As Integer = 0
        For Each PieFicha As MyListViewItem In sender.SelectedItems
            fileData(i) = PieFicha
            i = i + 1
        Next

        sender.DoDragDrop(New DataObject("System.Windows.Forms.MyListViewItem()", fileData), DragDropEffects.Move)

    End Sub

    Private Sub LsVwLocation_DragEnter(sender As Object, e As DragEventArgs)

        '' Determine whether item data exists in the drop data. If not, then 
        '' the drop effect reflects that the drop cannot occur.
        If Not (e.Data.GetDataPresent("System.Windows.Forms.MyListViewItem()")) Then
            e.Effect = DragDropEffects.None
            Return
        End If

        e.Effect = DragDropEffects.Move

    End Sub


    Private Sub LsVwLocation_Drop(sender As Object, e As DragEventArgs)

    End Sub

#Region "Paginators"


    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty


        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        ' Next is enabled only while rows remain past this page: 12 rows at index 5 give 12 > 10;
        ' at index 10, 12 > 15 is false.
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                ' With no rows the label reads "0-0" rather than "1-0".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            ElseIf Range <> 0 Then
                ' The label is 1-based: index 5, range 5 and 12 rows show "6-10", and index 10
                ' shows "11-12".
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                ' A range of 0 shows every row up to the total.
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, EstimatedRowCount, Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If
        End If


    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Stepping back never goes below 0: index 3 with range 5 lands on 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' On the last page the index stays put, so the search reloads the same page.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region


End Class
