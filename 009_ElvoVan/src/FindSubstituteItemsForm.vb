' Modal dialog where the user picks substitute items for one outbound order line, whose SKU,
' description and quantity are shown as the base product. On load, a background worker fetches the
' owner's item types, and its completion handler binds the type combo, clears both grids, copies
' the base SKU into the SKU filter and runs the first paged search. Rows found in the upper grid
' are added to the list l and shown in the lower grid, with repeats blocked by MAI_ID through
' hItems, and each change to that grid recomputes the total quantity. Select closes with OK only
' when that total equals the base quantity, at least one item is added and none has zero quantity;
' ShowDialog then returns l.
Imports System.ComponentModel
Imports System.Resources

Public Class FindSubstituteItemsForm
    ''' <summary>
    ''' Every service query in this form takes its owner id from ctx.Owner.OWN_ID.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext  'Contexto de seguridad 
    ''' <summary>
    ''' Items the user has added, in the order they were added. The lower grid is rebound to a fresh
    ''' array of this list after each change, and ShowDialog returns this list.
    ''' </summary>
    Private l As New List(Of VMT_ITEMS_VO2)
    Private OwnerId As Long
    Dim VobOutboundOrderLinesVo1 As VOB_OUTBOUND_ORDERLINES_VO1
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByRef _OwnerId As Long, VobOutboundOrderLinesVo1 As VOB_OUTBOUND_ORDERLINES_VO1)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        'Agregar cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        OwnerId = _OwnerId
        ' The line supplies the base SKU, description and quantity that LoadValuesForm shows and
        ' ValidateForm later compares against.
        Me.VobOutboundOrderLinesVo1 = VobOutboundOrderLinesVo1
        SetResources()
    End Sub


    Private Sub LoadValuesForm()
        Try
            ' The range label stays blank until the first search fills it in through
            ' InitializeNavigator.
            LblRange.Text = ""
            LblBaseSkuValue.Text = VobOutboundOrderLinesVo1.MAI_SKU
            LblBaseDescriptionValue.Text = VobOutboundOrderLinesVo1.MAI_DESCRIPTION
            ' The quantity is stored as label text, and ValidateForm parses it back to Decimal for
            ' its comparison.
            LblBaseQtyValue.Text = VobOutboundOrderLinesVo1.OOL_QTY

        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub FindSubstituteItemsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            LoadValuesForm() 'Se llena Lbl Basicos
            ' RunWorkerCompleted is raised on the UI thread after Load returns, so the next line
            ' runs before the first search, and that search may then turn Select back on.
            StartWorker1()   'Se da ejecucion a Background
            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw (ex)
        Finally
            ' Runs whether or not loading threw.
            TxtSku.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Carga recursos de idioma
    ''' </summary>
    Private Sub SetResources()
        Using res As New ResXResourceSet(My.Resources.langFile)
            Text = res.GetString("SubstituteItemsFindFrm")
            LblTitle.Text = res.GetString("SubstituteItemsFindFrm")
            BtnSearch.Text = res.GetString("AppSearchBtn")
            BtnSelect.Text = res.GetString("AppSelectBtn")
            BtnCancel.Text = res.GetString("AppCancelBtn")
            BtnAdd.Text = res.GetString("AppAddToListBtn")
            BtnDeleted.Text = res.GetString("AppDeleteBtn")
            LblItemToList.Text = res.GetString("ItemToListLbl")
            LblTotal.Text = res.GetString("AppTotalQtyLbl")
            GrpProductBase.Text = res.GetString("FinSubstituteItemsProductBaseGrp")
            LblSku.Text = res.GetString("TmtItemsSkuLbl")
            LblDescription.Text = res.GetString("TmtItemsDescriptionLbl")
            LblTypeItem.Text = res.GetString("TmtItemsTypeItemLbl")
            LblBaseSku.Text = res.GetString("TmtItemsSkuLbl")
            LblBaseDescription.Text = res.GetString("TmtItemsDescriptionLbl")
            LblBaseQty.Text = res.GetString("TmtItemsQtyLbl")
            GrpProductBase.Text = res.GetString("ProductBaseGrp")
            LblPathMenu.Text = res.GetString("TmtItemsFindPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Ejecuta el método que carga los datos en el datagridview
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try

            ' The selected ITT_ID narrows the query to one item type.
            Dim ItemTypeId As Long = CmbTypeItem.SelectedValue

            If Initialize Then
                ' A new query starts from the first page. Paging buttons pass False so the offset
                ' they set is kept.
                CurrentIndex = 0 'se reinicaliza cuando se hace una nueva consulta
            End If

            ' The glyph is saved here because rebinding DataSource below can reset it. It is
            ' written back after the rebind.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection
            Dim SortExpression As String = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Builds an expression such as "MAI_SKU Ascending" from the column name and the enum's
            ' name. A glyph of None falls into the Descending branch.
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortExpression += " " + SortOrder.Ascending.ToString
            Else
                SortExpression += " " + SortOrder.Descending.ToString
            End If


            ' Fetches at most Range rows, starting at offset CurrentIndex, filtered by the SKU,
            ' description and type inputs.
            DataGridView1.DataSource = ServiceOutbound.TmtItemsGetFilter(ctx.Owner.OWN_ID, CurrentIndex, Range, SortExpression, TxtSku.Text, TxtDescription.Text, ItemTypeId, Nothing, 0, "N", Nothing)
            ' Counts every row that matches the same filter, not just the current page.
            ' InitializeNavigator uses the count for the range label and to enable the paging
            ' buttons.
            EstimatedRowCount = ServiceOutbound.TmtItemsGetCountByFilter(ctx.Owner.OWN_ID, TxtSku.Text, TxtDescription.Text, ItemTypeId, Nothing, 0, "N", Nothing)

            Using res As New ResXResourceSet(My.Resources.langFile)
                TlsDgvCount.Text = res.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using
            InitializeNavigator()


            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            ' Select can only be pressed when the current page has rows.
            If DataGridView1.Rows.Count > 0 Then
                BtnSelect.Enabled = True
            Else
                BtnSelect.Enabled = False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Metodo que indica que columnas se visualizaran en la grilla y estilos como tamaño y titulo
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim InvisibleColor As Color
        ' Every column is hidden first, so only the columns styled below appear, in the order
        ' given by their position arguments.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next

        DataGridView1.ReadOnly = True

        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using res As New ResXResourceSet(My.Resources.langFile)
            'Estilos en la grilla
            'Columnas
            ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", res.GetString("TmtItemsSkuLbl"), 70, 1, True, InvisibleColor) 'MAI_SKU  
            ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", res.GetString("TmtItemsDescriptionLbl"), 200, 2, True, InvisibleColor) 'MAI_DESCRIPTION 
            ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY", res.GetString("VinLpnsVo1QtyLbl"), 80, 3, True, InvisibleColor) 'MAI_QTY 
            ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY_BOOKING", res.GetString("VinLpnsVo1QtyBookingLbl"), 110, 4, True, InvisibleColor) 'MAI_QTY_BOOKING 
            ApplyCustomStyleDColumn(DataGridView1, "MAI_QTY_AVAILABLE", res.GetString("VinLpnsVo1QtyAvailbaleLbl"), 110, 5, True, InvisibleColor) 'MAI_QTY_AVAILABLE 
            ApplyCustomStyleDColumn(DataGridView1, "UOM_PR_DESCRIPTION", res.GetString("TmtItemsUomPrLbl"), 120, 6, True, InvisibleColor) 'UOM_PR_DESCRIPTION 
            ApplyCustomStyleDColumn(DataGridView1, "MAI_STATE", res.GetString("TmtItemsStateLbl"), 70, 7, True, InvisibleColor) 'MAI_STATE 

        End Using


    End Sub

    ''' <summary>
    ''' Metodo que indica que columnas se visualizaran en la grilla adicionado y estilos como tamaño y titulo
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()
        Dim InvisibleColor As Color
        For Each col As DataGridViewColumn In DgvAddedItem.Columns
            col.Visible = False
        Next


        Using res As New ResXResourceSet(My.Resources.langFile)
            'Estilos en la grilla
            'Columnas
            ApplyCustomStyleDColumn(DgvAddedItem, "MAI_SKU", res.GetString("TmtItemsSkuLbl"), 70, 1, True, InvisibleColor) 'MAI_SKU  
            ApplyCustomStyleDColumn(DgvAddedItem, "MAI_DESCRIPTION", res.GetString("TmtItemsDescriptionLbl"), 200, 2, True, InvisibleColor) 'MAI_DESCRIPTION 
            ' Unlike the other columns, quantity is styled with False and a PaleGoldenrod color.
            ' It is the column that CountQty sums and ValidateForm checks for zero.
            ApplyCustomStyleDColumn(DgvAddedItem, "MAI_QTY_AVAILABLE", res.GetString("VinLpnsVo1QtyAvailbaleLbl"), 110, 3, False, Color.PaleGoldenrod) 'MAI_QTY_AVAILABLE 
            ApplyCustomStyleDColumn(DgvAddedItem, "UOM_PR_DESCRIPTION", res.GetString("TmtItemsUomPrLbl"), 120, 4, True, InvisibleColor) 'UOM_PR_DESCRIPTION 

        End Using

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        l = Nothing
        Close()
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs)
        Search(True)
    End Sub
#Region "Métodos para controlar la ejecución en el hilo del formulario"
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Inicia el proceso en background el cual carga los combos
    ''' </summary>
    ''' <remarks></remarks>
    Sub StartWorker1()
        ' RunWorkerAsync throws when the worker is already running, so a second start is skipped.
        If Not BackgroundWorker1.IsBusy = True Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Written by DoWork on the worker thread and read only in RunWorkerCompleted, which runs after
    ''' DoWork has finished.
    ''' </summary>
    Dim ItemTypes As List(Of TMT_ITEM_TYPES_VL)
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            'Do Backgroud
            ItemTypes = ServiceOutbound.TmtItemTypesGetCList(ctx.Owner.OWN_ID) ' SE CARGA EL COMBO DE TIPOS DE ITEMS
        Catch ex As Exception
            ' An exception rethrown here reaches RunWorkerCompleted as e.Error and is not raised
            ' on the UI thread.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                ' The Finally block still runs after this Return, so the cursor is reset and
                ' Search is enabled even when loading fails.
                Return
            End If
            CmbTypeItem.DataSource = ItemTypes.ToArray
            CmbTypeItem.DisplayMember = "ITT_DESCRIPTION"
            CmbTypeItem.ValueMember = "ITT_ID"
            ' The first item type is preselected, and the initial search is filtered by it.
            CmbTypeItem.SelectedIndex = 0

            DataGridView1.DataSource = New List(Of VMT_ITEMS_VO2)() 'Para que se limpie el datagridview1
            ApplyCustomStyleDG1() 'Se personaliza visualizacion y estilos de dgv
            DgvAddedItem.DataSource = New List(Of VMT_ITEMS_VO2)() 'Para que se limpie el datagridview2
            ApplyCustomStyleDG2() 'Se personaliza visualizacion y estilos de dgv

            ' The first search is filtered by the base item's SKU.
            TxtSku.Text = VobOutboundOrderLinesVo1.MAI_SKU

            Search(True)

        Catch ex As Exception
            Throw (ex)
        Finally
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
            TxtSku.Focus()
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
    ''' Muestra el formulario y retorna la lista de items agregados
    ''' </summary>
    ''' <returns>List(Of VMT_ITEMS_VO2)</returns>
    ''' <remarks></remarks>
    Public Function ShowDialog() As List(Of VMT_ITEMS_VO2)
        ' Calls the base modal ShowDialog. Callers get the list of added items back; whether the
        ' user confirmed is left in DialogResult.
        MyBase.ShowDialog()
        Return l
    End Function

    Private Sub BtnCancel_Click_1(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnSearch_Click_1(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub ItemSelect()
    End Sub

    Private Function ValidateForm()
        Try
            Dim DataValid As Boolean = True
            Dim Message As String = String.Empty

            Using res As New ResXResourceSet(My.Resources.langFile)

                ' The quantities are compared as decimal values parsed from the label text, so
                ' 10 and 10.00 match.
                Dim TotalQty As Decimal
                Dim BaseQty As Decimal
                ' All three conditions must hold. If the total or the base quantity text fails to
                ' parse, or they differ, the quantity message is set; for example a total of 8
                ' against a base of 10 fails.
                If Not (Decimal.TryParse(LblTotalValue.Text, TotalQty) AndAlso Decimal.TryParse(LblBaseQtyValue.Text, BaseQty) AndAlso TotalQty = BaseQty) Then
                    Message = res.GetString("FindSubstituteItemsQtyNotValidAlert")
                    DataValid = False
                End If

                If DgvAddedItem.RowCount = 0 Then
                    ' Message is assigned here, not appended, so an empty list replaces any
                    ' quantity message set just above.
                    Message = res.GetString("FindSubstituteItemsEmptySelectAlert")
                    DataValid = False
                Else
                    For Each row As DataGridViewRow In DgvAddedItem.Rows
                        If row.Cells("MAI_QTY_AVAILABLE").Value = 0 Then
                            ' Appends one line per zero-quantity item, with its 1-based row
                            ' number. For example, a zero in the second row adds the alert text
                            ' followed by "2)".
                            Message += res.GetString("TobOutboundOrdersItemQtyAlert") & (row.Index + 1) & ")" & vbLf
                            DataValid = False
                        End If

                    Next
                End If

                If Not DataValid Then
                    MessageBox.Show(Message, "Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

            Return DataValid
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Using res As New ResXResourceSet(My.Resources.langFile)
            ' ValidateForm is declared without a return type, so its Object result is converted
            ' with CBool. The dialog closes only on True, which sets DialogResult to OK.
            If CBool(ValidateForm()) Then
                DialogResult = System.Windows.Forms.DialogResult.OK
                Close()
            End If
        End Using


    End Sub



    ''' <summary>
    ''' One handler serves the SKU box, the description box and the type combo. Enter runs a new
    ''' search from the first page.
    ''' </summary>
    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp, TxtDescription.KeyUp, CmbTypeItem.KeyUp
        If e.KeyValue = Keys.Enter Then
            Search(True)
        End If
    End Sub
#Region "Busqueda y orden DG"

    ''' <summary>
    ''' Definición de variables de control del DG
    ''' </summary>
    ''' <remarks></remarks>
    Private SelectedColumnIndex As Integer = 0
    ''' <summary>
    ''' Holds the sort direction across the rebind inside Search.
    ''' </summary>
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' Page size: each query returns at most 50 rows.
    ''' </summary>
    Private Range As Long = 50
    ''' <summary>
    ''' Zero-based offset of the first row on the current page.
    ''' </summary>
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no count has been fetched yet. InitializeNavigator then leaves the range label
    ''' blank.
    ''' </summary>
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' Keyed by MAI_ID. AddItemToList checks it before adding, so an item enters l only once, and
    ''' Hashtable.Add is never given a key it already holds.
    ''' </summary>
    Private hItems As New Hashtable
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        AddItemToList()
    End Sub
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try

            SelectedColumnIndex = e.ColumnIndex

            ' Ascending toggles to Descending, and None or Descending becomes Ascending. Search
            ' then uses this glyph for its sort expression and starts again at the first page.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)

        Catch ex As Exception
            ' Errors here are shown to the user rather than rethrown.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
#End Region


#Region "Paginación"

    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        ' For example, with EstimatedRowCount 120 and CurrentIndex 100, Previous is enabled, Next
        ' is not because 120 > 150 is false, and the label reads "101-120 … 120".
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        BtnNextRange.Enabled = (EstimatedRowCount > (CurrentIndex + Range))

        ' Before any count has been fetched, the buttons are set but the label stays empty.
        If EstimatedRowCount < 0 Then
            Return
        End If

        If EstimatedRowCount = 0 Then
            ' With no matches, the range starts at CurrentIndex rather than CurrentIndex + 1, so
            ' the label reads "0-0 … 0" on the first page.
            LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                                CurrentIndex,
                                                Math.Min((CurrentIndex + Range), EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"),
                                                EstimatedRowCount)
        Else
            LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                               (CurrentIndex + 1),
                                               Math.Min((CurrentIndex + Range), EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"),
                                               EstimatedRowCount)
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount <> 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As System.Object, e As System.EventArgs) Handles BtnPreviousRange.Click
        ' Stepping back from offset 50 gives 0. From 0, the result would be -50, so the offset
        ' stays at 0 and Previous is disabled.
        If Not (CurrentIndex - Range) < 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        ' Search(False) keeps the offset just set, and both branches reload the page.
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As System.Object, e As System.EventArgs) Handles BtnNextRange.Click
        ' From offset 100 with 120 rows, 150 is not below 120, so the offset is kept, Next is
        ' disabled and the same page is fetched again.
        If (CurrentIndex + Range) < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

#End Region

    Private Sub AddItemToList()
        If DataGridView1.SelectedRows.Count > 0 Then
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                Dim Item = CType(row.DataBoundItem, VMT_ITEMS_VO2)
                ' This also skips a second row with the same MAI_ID within one multi-row
                ' selection, because each added item goes into hItems right away.
                If hItems.Contains(Item.MAI_ID) Then
                    Continue For
                End If
                Dim itemRow = CType(row.DataBoundItem, VMT_ITEMS_VO2)
                ' Adds the row's bound object itself to l.
                l.Add(itemRow)
                hItems.Add(Item.MAI_ID, Item)
            Next
            ' The lower grid is bound to a new array each time, so it shows the current contents
            ' of l.
            DgvAddedItem.DataSource = l.ToArray()
            CountQty()
            Using res As New ResXResourceSet(My.Resources.langFile)
                TlsAddToList.Text = res.GetString("AppRowCountLbl") + CStr(DgvAddedItem.RowCount)
            End Using
        End If
    End Sub
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        AddItemToList()
    End Sub

    Private Sub BtnDeleted_Click(sender As Object, e As EventArgs) Handles BtnDeleted.Click
        If DgvAddedItem.SelectedRows.Count > 0 Then
            For Each row As DataGridViewRow In DgvAddedItem.SelectedRows
                Dim Item = CType(row.DataBoundItem, VMT_ITEMS_VO2)
                ' Removing the key from hItems lets the same item be added again later.
                hItems.Remove(Item.MAI_ID)
                l.Remove(Item)
            Next
            DgvAddedItem.DataSource = l.ToArray
            CountQty()
            Using res As New ResXResourceSet(My.Resources.langFile)
                TlsAddToList.Text = res.GetString("AppRowCountLbl") + CStr(DgvAddedItem.RowCount)
            End Using
        End If
    End Sub

    Private Sub CountQty()
        Try
            Dim Qty As Decimal = 0
            For Each row As DataGridViewRow In DgvAddedItem.Rows
                ' A missing value counts as zero. Any other value is converted to text and parsed,
                ' so non-numeric content throws, and the exception is rethrown. For example,
                ' quantities 3 and 7 give a total of 10.
                If row.Cells("MAI_QTY_AVAILABLE").Value Is Nothing Then
                    Qty += Decimal.Zero
                Else
                    Qty += Decimal.Parse(CStr(row.Cells("MAI_QTY_AVAILABLE").Value))
                End If

            Next
            ' The Decimal total is stored as text, which ValidateForm parses again to compare with
            ' the base quantity.
            LblTotalValue.Text = Qty

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DgvAddedItem_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvAddedItem.DataError
        Using res As New ResXResourceSet(My.Resources.langFile)
            Dim MessageAlert = res.GetString("TobOutboundDgvNumberError")

            Dim Title As String = "Alert" ' Titulo de ventana de mensaje
            Dim bb = MessageBoxButtons.OK ' Crea botones de mensaje
            MessageBox.Show(MessageAlert, Title, bb)

            ' The total is recomputed right after the alert, so the label shows the values the
            ' grid now holds.
            e.Cancel = False

            CountQty()
        End Using


    End Sub


    Private Sub DgvAddedItem_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAddedItem.CellValueChanged
        ' Any edited cell in the lower grid recomputes the total, which keeps the total label in
        ' step with the quantities.
        CountQty()
    End Sub
End Class
