' Loads a DataTable into the control's dataset on a background worker, then rebuilds the grid,
' list views, totals and grouping on the UI thread. A second worker regroups ListView2 items by a
' column. StartWorkerDataTable hides the grid and ListView1 and shows the wait panel before the
' worker calls LoadDatos. The completion handler then merges the _DataTable field into
' dsDatagridControl.Datos, runs the initialization chain and regroups by the column named by the
' Agrupacion rows of Columnas. dtgControl.Cargando stays True for the whole completion handler,
' and BRIVIVIACurrentItemChange and BRIVIVIACellEnter pass it on; the rest owner-draws ListView1,
' paints grid filter headers, copies rows and keeps Mono's grid row count in step.
Imports System.Drawing.Printing
Imports System.Globalization

Imports DalvodexControls

Imports Font = System.Drawing.Font
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Partial Public Class CCLDatagridControl

    Inherits UserControl

    ''' <summary>
    ''' A call made while a load is still running is dropped, not queued. Each DoEvents lets the
    ''' previous visual change paint before the next one, so the grid and ListView1 disappear and
    ''' the wait panel and progress bar show before loading starts.
    ''' </summary>
    Public Sub StartWorkerDataTable(DataTable As DataTable)
        If BackgroundWorkerDataTable.IsBusy Then
            Return
        End If

        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Setting Parent to Nothing takes ListView1 out of its container as well as hiding it.
        ' BeginUpdate and SuspendLayout then stop its redrawing and layout while it is refilled.
        ListView1.Parent = Nothing
        Application.DoEvents()
        ListView1.Visible = False
        Application.DoEvents()
        ListView1.SendToBack()
        Application.DoEvents()
        dtgControl.Visible = False
        Application.DoEvents()
        ListView1.BeginUpdate()
        Application.DoEvents()
        ListView1.SuspendLayout()
        Application.DoEvents()
        pnlWaitCursor.Visible = True
        Application.DoEvents()
        pnlWaitCursor.BringToFront()
        Application.DoEvents()
        pbBarraEspera.Visible = True
        Application.DoEvents()

        ' The DataTable reaches DoWork as e.Argument and goes to LoadDatos there; the completion
        ' handler reads the _DataTable field instead.
        BackgroundWorkerDataTable.RunWorkerAsync(DataTable)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Errors are written to the debug output and rethrown, so
    ''' RunWorkerCompleted receives them in e.Error.
    ''' </summary>
    Private Sub BackgroundWorkerDataTable_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerDataTable.DoWork
        Try
            LoadDatos(e.Argument)
        Catch ex As Exception
            Debug.Write(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorkerDataTable_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerDataTable.RunWorkerCompleted
        Try
            ' Set first and reset in Finally, even after an error, so every event raised by the
            ' clear, merge and reinitialization below sees the control as loading.
            dtgControl.Cargando = True
            Application.DoEvents()
            ' On a load error the message is shown, but Datos is neither cleared nor merged. The
            ' initialization steps below still run over whatever rows Datos already held.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error.Message)
            Else
                dsDatagridControl.Datos.Clear()
                Application.DoEvents()
                ' Datos was just cleared, so every row comes from _DataTable.
                ' MissingSchemaAction.Ignore drops source columns that Datos lacks: a column Extra
                ' absent from Datos is not copied. AcceptChanges then marks all rows Unchanged, so
                ' loaded rows are not pending edits.
                dsDatagridControl.Datos.Merge(_DataTable, True, MissingSchemaAction.Ignore)
                Application.DoEvents()
                dsDatagridControl.Datos.AcceptChanges()
            End If
            Application.DoEvents()
            ' These steps run only once Datos holds the new rows, in this fixed order ending with
            ' PosicionarFila. The toolbar is enabled only after all of them.
            DataGridSoloLectura(True, False)

            Application.DoEvents()
            ActualizarTotales()
            Application.DoEvents()
            InitializeNavigator()
            Application.DoEvents()
            Initialize()
            Application.DoEvents()
            DataGridInicializarEdicion()

            Application.DoEvents()
            PosicionarFila()
            Application.DoEvents()

            ToolStrip1.Enabled = True

            _BRIVIVIABackgroundWorkerDataTableRunWorkerCompleted(sender, e)
            Application.DoEvents()

            InitializeListView(_InitializeDatasource)
            Application.DoEvents()

            Initiallizelayout()

            ' Grouping is rebuilt when either _InitializeDatasource or WorkerCompleted is False.
            ' With both True it is skipped and only BRIVIVIADefaultCursor is called.
            If Not _InitializeDatasource Or Not WorkerCompleted Then
                If DatosAgrupados() Then
                    ' Only the first row the Agrupacion filter returns counts; its trimmed
                    ' strCmbDisplayMember value names the ListView1 column to group by. If no
                    ' ListView1 column has that name, the lookup gives Nothing, the exception
                    ' reaches the Catch below and InitTotales is skipped.
                    drs = dsDatagridControl.Columnas.Select("Agrupacion")

                    If drs.Length > 0 Then
                        groupColumn = ListView1.Columns(drs(0).Item(strCmbDisplayMember).ToString().Trim()).Index
                        ListView1.Sorting = SortOrder.Ascending
                        SetGroups(groupColumn)

                        BRIVIVIADefaultCursorListView()
                    Else
                        BRIVIVIADefaultCursor()
                    End If
                Else
                    BRIVIVIADefaultCursor()
                End If
            Else
                BRIVIVIADefaultCursor()
            End If

            InitTotales(False)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        Finally
            dtgControl.Cargando = False
        End Try
    End Sub

    ''' <summary>
    ''' As with StartWorkerDataTable, a call made while this worker is busy is ignored; the column
    ''' index travels as e.Argument.
    ''' </summary>
    Public Sub StartWorkerListView(IdColumn As Integer)
        If BackgroundWorkerListView.IsBusy Then
            Return
        End If

        BackgroundWorkerListView.RunWorkerAsync(IdColumn)
    End Sub

    Private Sub BackgroundWorkerListView_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerListView.DoWork
        Try
            SetWaitCursor(pbBarraEspera, True)
            Application.DoEvents()


            ' SetGroups works on ListView controls, so Invoke runs it on the UI thread and blocks
            ' this worker until grouping ends. Exceptions are only logged here, so
            ' RunWorkerCompleted never gets an e.Error from them.
            Invoke(New Action(Of Integer)(AddressOf SetGroups), CInt(e.Argument))

            Application.DoEvents()
        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorkerListView_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerListView.RunWorkerCompleted
        Try
            ' Errors from the handler or the cursor call go to the debug output only.
            _BRIVIVIABackgroundWorkerListViewRunWorkerCompleted(sender, e)
            BRIVIVIADefaultCursorListView()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally

        End Try
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Try
            ' The arrow image points the way the panel will go next: down while the header panel
            ' is hidden, up while it shows.
            If pnlEncabezado.Visible Then
                btnMinimizar.ImageKey = "bullet_arrow_down.png"
                pnlEncabezado.Visible = False
            Else
                btnMinimizar.ImageKey = "bullet_arrow_up.png"
                pnlEncabezado.Visible = True
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the click to BRIVIVIABuscarClick subscribers.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs)

        Try
            RaiseEvent BRIVIVIABuscarClick(sender, e)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub CreateMyListView(NombreColumna As String, AgruparColumna As Boolean)
        Dim myView As New BRIVIVIAPanelAgrupamientoControl
        myView.Initialize(NombreColumna, AgruparColumna, Me.dsDatagridControl)
    End Sub

    ''' <summary>
    ''' Removes every ListView2 item whose Tag is Nothing and keeps the tagged ones. The index c
    ''' runs from the last item down while i only counts passes, so a removal never shifts an item
    ''' not yet visited: with tags X, Nothing, Y it checks index 2, removes index 1, then checks
    ''' index 0.
    ''' </summary>
    Private Sub DeleteItemsListViewTotales()


        Try
            ListView2.SuspendLayout()
            ListView2.BeginUpdate()
            ListView2.Sorting = SortOrder.None
            Dim c As Integer = ListView2.Items.Count - 1
            For i As Integer = 0 To c

                If ListView2.Items(c).Tag Is Nothing Then
                    ListView2.Items.RemoveAt(c)
                End If

                c -= 1

            Next
        Catch ex As Exception
            Throw ex
        Finally
            ListView2.EndUpdate()
            ListView2.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Regroups ListView2 by the given column, using the hashtable that groupTables holds for that
    ''' column after CreateGroupsHashTable; untagged items are removed first. The groups are sorted
    ''' and gathered in the throwaway list view lv, whose Sorting is a new ListView's default of
    ''' None. Each header is then prefixed with the column text, so group Lima under column Ciudad
    ''' reads "Ciudad: Lima", and the groups are added to ListView2.
    ''' </summary>
    Private Sub SetGroups(column As Integer)

        Dim lv As ListView = New ListView
        Dim hash As Hashtable

        CreateGroupsHashTable()

        ListView2.BeginUpdate()
        ListView2.SuspendLayout()
        ListView2.Sorting = SortOrder.None

        DeleteItemsListViewTotales()

        ListView2.Groups.Clear()
        Dim groups(), group As ListViewGroup

        ' An empty hashtable gives ReDim groups(-1), an empty array, so no groups are added.
        hash = groupTables(column)

        ReDim groups(hash.Count - 1)
        hash.Values.CopyTo(groups, 0)

        Array.Sort(groups, New ListViewGroupSorter(lv.Sorting))


        lv.Groups.AddRange(groups)

        For Each group In lv.Groups
            group.Header = ListView2.Columns(column).Text & ": " & group.Header
        Next

        For Each group In lv.Groups
            ListView2.Groups.Add(group)
        Next

        Dim item As ListViewItem
        Dim value As String
        ' Each item joins the group keyed by its exact cell text; text with no key leaves the item
        ' ungrouped. The group's Tag keeps the raw value, because its Header now carries the
        ' column prefix.
        For Each item In ListView2.Items()
            value = item.SubItems(column).Text
            item.Group = CType(hash(value), ListViewGroup)
            If item.Group IsNot Nothing Then
                item.Group.Tag = value
            End If
        Next

        Application.DoEvents()


        ' ListView1 is disabled around SetGroupState and re-enabled after it. The Collapsible
        ' state goes to ListView1, not to ListView2.
        ListView1.Enabled = False
        Application.DoEvents()
        ListView1.SetGroupState(ListViewGroupState.Collapsible)
        Application.DoEvents()
        ListView1.Enabled = True


        Application.DoEvents()

        InitializeGroupsListView()

        Application.DoEvents()

        ListView2.EndUpdate()
        ListView2.ResumeLayout()
    End Sub

    Private Sub GroupClick(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one left-aligned group per distinct text in the column, headed by that text. Keys
    ''' compare as exact strings, so "Lima" and "lima" make two groups. An item with fewer than
    ''' column + 1 subitems throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Function CreateGroupsTable(ByVal column As Integer, ByRef lv As ListView) As Hashtable
        Dim hashTable As Hashtable = New Hashtable
        Dim item As ListViewItem
        Dim value As String

        For Each item In lv.Items()
            value = item.SubItems(column).Text
            If (Not hashTable.Contains(value)) Then
                hashTable.Add(value, New ListViewGroup(value, HorizontalAlignment.Left))
            End If
        Next

        Return hashTable
    End Function

    ''' <summary>
    ''' Deselects every control in pnlAgrupamiento before selecting the given one, so at most one
    ''' shows as selected. A panel child of another type makes the cast throw.
    ''' </summary>
    Private Sub SeleccionarItem(sender As Object, e As EventArgs, control As BRIVIVIADatagridAgrupamientoControl)
        Try

            For i = 0 To pnlAgrupamiento.Controls.Count - 1
                CType(pnlAgrupamiento.Controls.Item(i), BRIVIVIADatagridAgrupamientoControl).Seleccionar(False)
            Next

            control.Seleccionar(True)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Works like the overload above, but for BRIVIVIADatagridAgrupamientoViewControl children;
    ''' every child of pnlAgrupamiento must be of that type.
    ''' </summary>
    Private Sub SeleccionarItem(sender As Object, e As EventArgs, control As BRIVIVIADatagridAgrupamientoViewControl)
        Try

            For i = 0 To pnlAgrupamiento.Controls.Count - 1
                CType(pnlAgrupamiento.Controls.Item(i), BRIVIVIADatagridAgrupamientoViewControl).Seleccionar(False)
            Next

            control.Seleccionar(True)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub ListView1_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles ListView1.DrawColumnHeader

        ' With DrawDefault False the header is fully custom. The background comes first, then a
        ' 16×16 filter icon at a fixed 34,2 for columns whose Tag is Filtro, then the text in bold
        ' Helvetica 10.
        e.DrawDefault = False
        e.DrawBackground()

        If ListView1.Columns(e.ColumnIndex).Tag = TorreVo.Controls.BRIVIVIATipoEventoEnColumna.Filtro Then
            e.Graphics.DrawImage(My.Resources.Filter2, 34, 2, 16, 16)
        End If

        ' Set on every header repaint, for every column.
        ListView1.Columns(e.ColumnIndex).ImageIndex = 3


        Dim sf As New StringFormat
        Try
            Select Case e.Header.TextAlign
                ' Left keeps StringFormat's default near alignment.
                Case HorizontalAlignment.Left

                Case HorizontalAlignment.Center
                    sf.Alignment = StringAlignment.Center
                Case HorizontalAlignment.Right
                    sf.Alignment = StringAlignment.Far
            End Select

            Using f As Font = New Font("Helvetica", 10, FontStyle.Bold)
                e.Graphics.DrawString(e.Header.Text, f, Brushes.Black, e.Bounds, sf)
            End Using

        Finally
            sf.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' An untagged item with any subitem tagged CCLBoolean.Null is deselected at once, so such
    ''' rows cannot stay selected.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        Try
            ' Reset on every selection change, before the item's subitems are checked.
            boolFilaTotal = False
            If e.Item.Tag Is Nothing Then
                Dim item As ListViewItem.ListViewSubItem
                For Each item In e.Item.SubItems
                    If item.Tag = TorreVo.Controls.CCLBoolean.Null Then
                        e.Item.Selected = False
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the filter dialog for the clicked column and routes its sort requests to
    ''' OrdenarColumna. Only on OK is ListView1 rebuilt and grouping reapplied as after a load.
    ''' Here, though, a grouping column missing from ListView1 is skipped instead of raising.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        Dim frm As BRIVIVIADatagridControlFiltrosEnColumnasDialog
        Dim columnname As String
        Try
            columnname = ListView1.Columns(e.Column).Name.ToString().Trim()
            frm = New BRIVIVIADatagridControlFiltrosEnColumnasDialog(dtgControl(ListView1.Columns(e.Column).Name), columnname, dsDatagridControl, bsDatagridControl, dtgControl, Me, ListView1)
            AddHandler frm.DalvodexOrdenarColumnaClick, AddressOf OrdenarColumna

            If frm.ShowDialog() = DialogResult.OK Then
                InitializeListView(False)

                If DatosAgrupados() Then
                    drs = dsDatagridControl.Columnas.Select("Agrupacion")

                    If drs.Length > 0 Then
                        If (ListView1.Columns.Item(drs(0).Item(strCmbDisplayMember).ToString().Trim())) IsNot Nothing Then
                            groupColumn = ListView1.Columns(drs(0).Item(strCmbDisplayMember).ToString().Trim()).Index
                            ListView1.Sorting = SortOrder.Ascending
                            SetGroups(groupColumn)
                        End If
                        BRIVIVIADefaultCursorListView()
                    Else
                        BRIVIVIADefaultCursor()
                    End If
                Else
                    BRIVIVIADefaultCursor()
                End If


            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub


    Private Sub ListView1_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles ListView1.DrawSubItem

        Dim Valor As Double
        Dim flags As TextFormatFlags = TextFormatFlags.Default


        Dim sf As New StringFormat
        Try
            ' sf serves the red DrawString path and flags the DrawText path, so both follow the
            ' column's alignment. NumberStyles.Currency with the current culture accepts currency
            ' symbols, group separators and parentheses, so under en-US "(15.00)" parses as -15
            ' and is drawn red.
            Select Case e.Header.TextAlign
                Case HorizontalAlignment.Left

                Case HorizontalAlignment.Center
                    sf.Alignment = StringAlignment.Center
                    flags = TextFormatFlags.HorizontalCenter
                Case HorizontalAlignment.Right
                    sf.Alignment = StringAlignment.Far
                    flags = TextFormatFlags.Right
            End Select

            ' if subitem is on 2nd column or more, is of type double and the double is negative
            ' then draw in red
            If e.ColumnIndex > 0 AndAlso Double.TryParse(e.SubItem.Text, NumberStyles.Currency, NumberFormatInfo.CurrentInfo, Valor) AndAlso Valor < 0 Then
                ' Draw the background of the subitem
                If (e.ItemState And ListViewItemStates.Selected) = 0 Then
                    e.DrawBackground()
                End If
                ' Draw the text in red
                e.Graphics.DrawString(e.SubItem.Text, ListView1.Font, Brushes.Red, e.Bounds, sf)
            Else
                ' draw normal.
                e.DrawText(flags)
            End If
        Finally
            sf.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Left empty, so DrawDefault stays False and the item itself draws nothing; its cells come
    ''' from DrawSubItem.
    ''' </summary>
    Private Sub ListView1_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles ListView1.DrawItem

    End Sub


    Private Sub dtgControl_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dtgControl.CellPainting
        ' Only header cells (row index below 0) of columns after the first are handled. For a
        ' Filtro column, the background is repainted clipped to a 14×15 box at the cell's left
        ' edge and image 3 of ImageList2 is drawn there. Handled then stops the grid's own header
        ' painting, and the header text is drawn offset 15,5 to clear the icon.
        If e.RowIndex < 0 And e.ColumnIndex > 0 Then

            If dtgControl.Columns(e.ColumnIndex).Tag = TorreVo.Controls.BRIVIVIATipoEventoEnColumna.Filtro Then
                e.Paint(New Rectangle(e.CellBounds.X, 3, 14, 15), DataGridViewPaintParts.Background Or
                        DataGridViewPaintParts.Border Or
                        DataGridViewPaintParts.ContentBackground Or
                        DataGridViewPaintParts.ErrorIcon Or
                        DataGridViewPaintParts.Focus Or
                        DataGridViewPaintParts.SelectionBackground
                        )

                e.Graphics.DrawImage(Me.ImageList2.Images(3), New Rectangle(e.CellBounds.X, 3, 14, 15))

                e.Handled = True
            Else
                ' Drawing into an empty rectangle paints nothing. Handled stays False, so the grid
                ' paints this header itself after the handler returns.
                e.Graphics.DrawImage(Me.ImageList2.Images(3), New Rectangle(0, 0, 0, 0))
            End If

            e.Graphics.DrawString(dtgControl.Columns(e.ColumnIndex).HeaderText, dtgControl.ColumnHeadersDefaultCellStyle.Font, Brushes.Black, New PointF(e.CellBounds.Location.X + 15, e.CellBounds.Location.Y + 5))
        End If
    End Sub

    ''' <summary>
    ''' Builds a copy of the current Datos row. Columns that Columnas marks AutoIncrementValue get
    ''' the column maximum plus one, e.g. 42 when the highest is 41; all other columns copy the
    ''' current value. The copy is put on the clipboard under the format name specialFormat and
    ''' added to Datos.
    ''' </summary>
    Private Sub MitCopiarFila_Click(sender As Object, e As EventArgs) Handles MitCopiarFila.Click
        Dim row As DataRow
        Dim filanueva As DatagridControlDataSet.DatosRow

        Try
            If Me.bsDatagridControl.Current IsNot Nothing Then

                If CType(bsDatagridControl.Current, System.Data.DataRowView).Row IsNot Nothing Then
                    row = CType(bsDatagridControl.Current, System.Data.DataRowView).Row
                    filanueva = dsDatagridControl.Datos.NewDatosRow

                    For c = 0 To dsDatagridControl.Datos.Columns.Count - 1
                        ' Each Datos column needs a Columnas row with that nombre, or drs(0)
                        ' throws. An empty table makes max return DBNull, so CLng fails. Both
                        ' cases end in ShowError with no row added.
                        drs = dsDatagridControl.Columnas.Select("nombre = '" & dsDatagridControl.Datos.Columns(c).ColumnName & "'")

                        If CType(drs(0).Item("AutoIncrementValue"), Boolean) Then

                            filanueva.Item(c) = CLng(Me.dsDatagridControl.Datos.Compute("max(" & Me.dsDatagridControl.Datos.Columns(c).ColumnName & ")", "")) + 1

                        Else
                            filanueva.Item(c) = row(c)
                        End If

                    Next

                    My.Computer.Clipboard.SetData("specialFormat", filanueva)
                    My.Computer.Clipboard.SetData("specialFormat", filanueva)

                    dsDatagridControl.Datos.AddDatosRow(filanueva)

                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub dtgControl_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
    End Sub

    Public Event BRIVIVIACurrentItemChange As BRIVIVIACurrentItemChangeEventHandler

    Private Sub bsDatagridControl_CurrentChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Forwards the binding source's change with dtgControl.Cargando, which is True while
    ''' RunWorkerCompleted loads data.
    ''' </summary>
    Private Sub bsDatagridControl_CurrentItemChanged(sender As Object, e As EventArgs) Handles bsDatagridControl.CurrentItemChanged
        Try
            RaiseEvent BRIVIVIACurrentItemChange(sender, e, dtgControl.Cargando)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Mono's grid adds a row for every ItemAdded of the list, and a line that Agregar starts (AddNew) and
    ''' commits (EndEdit) gives two: the second row stands for no item of the list (Windows adds one row).
    ''' </summary>
    Private Sub bsDatagridControl_ListChanged(sender As Object, e As ListChangedEventArgs) Handles bsDatagridControl.ListChanged
        ' For example, with 5 items in the binding source and 6 grid rows after an ItemAdded, the
        ' last grid row is removed. When the counts match, nothing changes.
        If e.ListChangedType = ListChangedType.ItemAdded AndAlso dtgControl.Rows.Count > bsDatagridControl.Count Then dtgControl.Rows.RemoveAt(dtgControl.Rows.Count - 1)
    End Sub

    Public Event BRIVIVIACellEnter As BRIVIVIACellEnterEventHandler

    ''' <summary>
    ''' Passes the cell event on, adding the loading flag and FilaActual.
    ''' </summary>
    Private Sub dtgControl_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgControl.CellEnter
        Try
            RaiseEvent BRIVIVIACellEnter(sender, e, dtgControl.Cargando, Me.FilaActual)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub dtgControl_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Try

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub dtgControl_RowDefaultCellStyleChanged(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs)

    End Sub

    Private Sub dtgControl_SystemColorsChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub dtgControl_RowLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

    End Sub

    Private Sub dtgControl_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Try

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub dtgControl_ForeColorChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub dtgControl_FontChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub bsDatagridControl_PositionChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub dtgControl_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub dtgControl_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)

    End Sub
End Class
