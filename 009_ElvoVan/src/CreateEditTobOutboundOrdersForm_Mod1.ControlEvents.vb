Imports TorreVo

''' <summary>
''' The lines grid of the order editor (columns, loading, deleting a line, substitutes and the order's
''' line labels), the second delivery store and the date checks, as the first editor
''' (CreateEditTobOutboundOrdersForm_Mod) has them for its plain grid.
''' </summary>
Partial Public Class CreateEditTobOutboundOrdersForm_Mod1

    ''' <summary>The city buttons' states: 1 offers the search, 2 (a city set) the clear button.</summary>
    Private Enum State
        NUEVO = 1
        EXISTENTE = 2
    End Enum

    ''' <summary>
    ''' Every column goes through the Add lambda, so one column is one call, and the grid shows them
    ''' in the order they are added here. Titles are read from the language resource file, and the
    ''' Using block closes it once the last title is read.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Only name, title, type, width, visibility and read-only vary between columns;
            ' AgregarColumnas gets the same fixed values for every other argument.
            Dim Add = Sub(Name As String, Title As String, Type As Type, Width As Integer, Visible As Boolean, IsReadOnly As Boolean)
                          CCLDatagridControl1.AgregarColumnas(Name, Title, True, Type, TorreVo.Controls.TipoCampoDataGridView.Estandar, IsReadOnly, Visible, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, Width)
                      End Sub
            ' The two key columns have width 0 and are hidden, but the delete and menu handlers
            ' read Row("OOL_ID") to find the line in OolItems, so they must remain.
            Add("OOL_ID", "OOL_ID", GetType(Long), 0, False, True)
            Add("OOL_ITEM_ID", "OOL_ITEM_ID", GetType(Long), 0, False, True)
            ' Every call passes IsReadOnly True, so no cell in this grid can be edited; lines
            ' change only through the substitute, delete and load paths.
            Add("MAI_SKU", r.GetString("TmtItemsSkuLbl"), GetType(String), 110, True, True)
            Add("MAI_DESCRIPTION", r.GetString("TmtItemsDescriptionLbl"), GetType(String), 250, True, True)
            Add("UOM_DESCRIPTION", r.GetString("TobOutboundOrderLinesUomLbl"), GetType(String), 90, True, True)
            Add("OOL_PACKAGING", r.GetString("TobOutboundOrderLinesPackagingLbl"), GetType(Decimal), 80, True, True)
            Add("OOL_QTY", r.GetString("TobOutboundOrderLinesQtyLbl"), GetType(Decimal), 90, True, True)
            Add("OOL_QTY_CS", r.GetString("TobOutboundOrderLinesQtyCsLbl"), GetType(Decimal), 90, True, True)
            Add("OOL_QTY_BOOKED", r.GetString("TobOutboundOrderLinesBookingQtyLbl"), GetType(Decimal), 90, True, True)
            Add("OOL_QTY_PICKED", r.GetString("TobOutboundOrderLinesPickedQtyLbl"), GetType(Decimal), 90, True, True)
            Add("OOL_QTY_DELIVERY", r.GetString("TobOutboundOrderLinesDeliveryQtyLbl"), GetType(Decimal), 90, True, True)
        End Using
    End Sub

    ''' <summary>
    ''' The substitute item is always added. The print item appears only when
    ''' _OutboundOrdersPrintLabels is set.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        CCLDatagridControl1.AgregarItemMenu(TlsSubstitute.Name, TlsSubstitute.Text)
        If _OutboundOrdersPrintLabels Then
            Using r As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The name "ImprimirEtiquetas" must match the Case label in the menu handler, or
                ' the click does nothing.
                CCLDatagridControl1.AgregarItemMenu("ImprimirEtiquetas", r.GetString("TmtTasksPrintLabel"), My.Resources.TlsPrint_Image)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' No combo box columns are defined; the body is empty because the interface still requires the
    ''' member.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    ''' <summary>An edited order shows its lines at once; a new one has none until items are added.</summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        ' For an edited order the lines are read on first need. A new order keeps OolItems as
        ' Nothing until it is set elsewhere, and the grid is not filled.
        If OolItems Is Nothing AndAlso Action = Util.ActionForm.EDITAR Then OolItems = TobOutboundOrderLinesDao.GetListVO1(Order.OBO_ID)
        If OolItems Is Nothing Then Exit Sub
        ' hItems is rebuilt from the list on each load and keyed by OOL_ITEM_ID. When an item
        ' repeats, the first line wins. The substitute search uses it to skip items the order
        ' already holds.
        hItems = New Hashtable
        For Each Line In OolItems
            If Not hItems.ContainsKey(Line.OOL_ITEM_ID) Then hItems.Add(Line.OOL_ITEM_ID, Line)
        Next
        ' The grid is bound to the list itself, together with its current count.
        CCLDatagridControl1.DataSource(OolItems, OolItems.Count)
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        ' A data request from the grid reloads from the current OolItems rather than starting
        ' over.
        LoadDatos(False)
    End Sub

    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            ' After the grid finishes its background load, the totals are recounted. A failure is
            ' shown to the user, not thrown.
            CountQty()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' First throws when no line has that OOL_ID; the Catch shows the error and nothing is
            ' deleted.
            Dim Line = OolItems.First(Function(l) l.OOL_ID = CLng(Row("OOL_ID")))
            ' The database delete runs first, so OolItems and hItems change only after it
            ' succeeds, and a failed delete leaves the line on screen.
            TobOutboundOrderLinesDao.Delete(Line.OOL_ID, Ctx.UserName)
            OolItems.Remove(Line)
            ' Dropping the item key lets the same item be added again later as a substitute.
            hItems.Remove(Line.OOL_ITEM_ID)
            CCLDatagridControl1.DataSource(OolItems, OolItems.Count)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        ' Toolbar buttons take the same path as the menu items, with no sender.
        CCLDatagridControl1_CCLClickBotonesMenuItems(Nothing, NombreBoton, Row, CurrentCell, DatosSeleccionados)
    End Sub

    ''' <summary>
    ''' The substitute search adds the chosen items as new lines carrying the replaced line's reference,
    ''' value and enabled flag; the labels of the selected lines go to the user's printer.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotonesMenuItems(sender As Object, NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotonesMenuItems
        Try
            ' Without a current row neither action runs, including label printing, which works
            ' from DatosSeleccionados.
            If Row Is Nothing Then Exit Sub
            ' The line is looked up before the Select, so both actions need the current row to
            ' exist in OolItems.
            Dim Line = OolItems.First(Function(l) l.OOL_ID = CLng(Row("OOL_ID")))
            Select Case NombreBoton
                Case TlsSubstitute.Name
                    Dim Frm As New FindSubstituteItemsForm(Ctx, Ctx.Owner.OWN_ID, Line)
                    ' The search form's ShowDialog returns the chosen items; a cancel is still
                    ' caught by the DialogResult check below.
                    Dim Items As List(Of VMT_ITEMS_VO2) = Frm.ShowDialog()
                    If Items Is Nothing OrElse Frm.DialogResult <> DialogResult.OK Then Exit Sub
                    ' Where is evaluated lazily, so hItems is checked as each item is reached; an
                    ' item repeated in Items is skipped once its first copy has been added.
                    For Each Item In Items.Where(Function(i) Not hItems.ContainsKey(i.MAI_ID))
                        ' The quantity is the available quantity, or 0 when there is none. Cases
                        ' are that quantity divided by packaging and rounded to 6 places; for
                        ' example, 25 available with packaging 12 gives 2.083333. Enabled falls
                        ' back to "Y".
                        Dim NewLine As New TOB_OUTBOUND_ORDERLINES With {.OOL_OUTORDER_ID = Order.OBO_ID, .OOL_ITEM_ID = Item.MAI_ID, .OOL_QTY = If(Item.MAI_QTY_AVAILABLE, 0),
                            .OOL_QTY_CS = Math.Round(CDec(If(Item.MAI_QTY_AVAILABLE, 0) / Item.MAI_PACKAGING), 6),
                            .OOL_REFERENCE = Line.OOL_REFERENCE, .OOL_VALUE = Line.OOL_VALUE, .OOL_ENABLED = If(Line.OOL_ENABLED, "Y"), .OOL_QTY_BOOKED = 0, .OOL_STATE = "A",
                            .OOL_UOM_ID = Item.MAI_UOM_HANDLING_ID, .OOL_PACKAGING = Item.MAI_PACKAGING}
                        ' Shown copies NewLine.OOL_ID after Create. Delete and label printing
                        ' later find the line by that value.
                        TobOutboundOrderLinesDao.Create(NewLine, Ctx.UserName)
                        ' The grid row is built in memory rather than read back, and it takes its
                        ' unit text from UOM_PR_DESCRIPTION.
                        Dim Shown As New VOB_OUTBOUND_ORDERLINES_VO1 With {.OOL_ID = NewLine.OOL_ID, .OOL_ITEM_ID = Item.MAI_ID, .OOL_UOM_ID = Item.MAI_UOM_HANDLING_ID, .MAI_SKU = Item.MAI_SKU,
                            .MAI_DESCRIPTION = Item.MAI_DESCRIPTION, .UOM_DESCRIPTION = Item.UOM_PR_DESCRIPTION, .OOL_QTY = NewLine.OOL_QTY, .OOL_QTY_CS = NewLine.OOL_QTY_CS, .OOL_QTY_BOOKED = 0, .OOL_ENABLED = NewLine.OOL_ENABLED,
                            .OOL_REFERENCE = Line.OOL_REFERENCE, .OOL_VALUE = Line.OOL_VALUE, .OOL_PACKAGING = NewLine.OOL_PACKAGING}
                        OolItems.Add(Shown)
                        hItems.Add(Item.MAI_ID, Shown)
                    Next
                    ' The grid is rebound once, after all lines are added.
                    CCLDatagridControl1.DataSource(OolItems, OolItems.Count)
                Case "ImprimirEtiquetas"
                    ' The printer is looked up by the depot's plant and the user name.
                    Dim Printer = ServiceOutbound.TmtPrintersGetByUser(Ctx.Depot.DPT_PLANT_ID, Ctx.UserName)
                    If Printer Is Nothing Then
                        MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                    For Each Selected As DataRow In DatosSeleccionados.Rows
                        ' Each selected row gets its own file in the current directory, named with
                        ' the current ticks. The label text is written there, sent raw to the
                        ' printer, then deleted.
                        Dim FileName = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "tmpdplfile" & Now.Ticks & ".dat")
                        ' CLng rounds the quantity to a whole number, using half-to-even: 2.5
                        ' becomes 2 and 3.5 becomes 4.
                        IO.File.WriteAllText(FileName, ServiceOutbound.sp_label_outboundorder(Ctx.Owner.OWN_ID, Ctx.Depot.DPT_ID, Order.OBO_ID, CLng(Selected("OOL_ID")), CLng(Selected("OOL_QTY")), Ctx.UserName))
                        RawPrinterHelper.SendFileToPrinter(Printer.PRT_NAME, FileName)
                        IO.File.Delete(FileName)
                    Next
            End Select
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter shadows the form's Action. A value other than 1 or 2 hides both buttons.
    ''' </summary>
    Private Sub ShowStore2CitiesBtns(ByVal Action As Long)
        BtnStore2Cities.Visible = Action = 1
        BtnStore2CitiesSupr.Visible = Action = 2
    End Sub

    Private Sub BtnStore2Cities_Click(sender As Object, e As EventArgs) Handles BtnStore2Cities.Click
        Try
            ' The city search opens in query mode.
            Dim Frm As New FindTmtCitiesForm(Ctx, Util.ActionForm.QUERY, 0)
            oStore2Cities = Frm.ShowDialog()
            ' Only an OK with a city shows its name and offers the clear button; otherwise the
            ' search stays offered.
            If oStore2Cities IsNot Nothing AndAlso Frm.DialogResult = DialogResult.OK Then
                LblStore2CityValue.Text = oStore2Cities.CIT_NAME
                ShowStore2CitiesBtns(State.EXISTENTE)
            Else
                ShowStore2CitiesBtns(State.NUEVO)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnStore2CitiesSupr_Click(sender As Object, e As EventArgs) Handles BtnStore2CitiesSupr.Click
        oStore2Cities = Nothing
        LblStore2CityValue.Text = ""
        ShowStore2CitiesBtns(State.NUEVO)
    End Sub

    ''' <summary>Choosing the second store fills its city, phone and address, as for the first store.</summary>
    Private Sub CmbStores2_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbStores2.SelectedValueChanged
        ' The store is filled in only after loading has finished, a customer is set and a store
        ' other than value "0" is chosen. This keeps binding during load from triggering lookups.
        If FlatLoad AndAlso LblCustomerValue.Text <> "" AndAlso CmbStores2.SelectedValue IsNot Nothing AndAlso CStr(CmbStores2.SelectedValue) <> "0" Then
            Dim Store As TMT_STORES = TmtStoresDao.GetById(CmbStores2.SelectedValue)
            oStore2Cities = TmtCitiesDao.GetById(Store.STR_CITY_ID)
            LblStore2CityValue.Text = oStore2Cities.CIT_NAME
            TxtStore2Phone.Text = Store.STR_PHONE1
            TxtStore2Address.Text = Store.STR_ADDRESS
            ShowStore2CitiesBtns(State.EXISTENTE)
        End If
    End Sub

    ''' <summary>
    ''' Checks a dd/MM/yyyy date once its day, month or year is typed (KeyUp) or when the box is left
    ''' (Leave); an impossible date is reported, and while typing the box keeps the focus (refocused from
    ''' Leave, Mono sends every later click back to the box, Cerrar included).
    ''' </summary>
    Private Sub CheckDate(Box As MaskedTextBox, Typing As Boolean, Message As String)
        ' While typing, the check runs only at text lengths 2, 5 and 10; at any other length it
        ' returns at once.
        If Typing AndAlso Not {2, 5, 10}.Contains(Box.Text.Length) Then Exit Sub
        ' An empty mask is never checked. A Leave raised while a check is running, for example by
        ' its error dialog, is ignored through the flag.
        If Box.Text = "  /  /" OrElse (Not Typing AndAlso boolValidandoFechas) Then Exit Sub
        Try
            boolValidandoFechas = True
            Dim Parts = Box.Text.Split("/"c)
            ' An empty part counts as 0. A part that is not a number makes CInt throw, and the
            ' Catch reports it as the same invalid date.
            numDia = If(Parts.Length > 0 AndAlso Parts(0).Trim <> "", CInt(Parts(0)), 0)
            numMes = If(Parts.Length > 1 AndAlso Parts(1).Trim <> "", CInt(Parts(1)), 0)
            numAnio = If(Parts.Length > 2 AndAlso Parts(2).Trim <> "", CInt(Parts(2)), 0)
            ' While typing, a date is validated only once all three parts are non-zero. On Leave,
            ' every value goes to ValidarFecha.
            If (Not Typing OrElse (numDia <> 0 AndAlso numMes <> 0 AndAlso numAnio <> 0)) AndAlso Not Util.ValidarFecha(numDia, numMes, numAnio) Then Throw New Exception(Message)
        Catch ex As Exception
            If Typing Then Box.Focus()
            ' Any failure, whether a parse error or a bad date, is shown with the box's own
            ' message instead of the exception text.
            CCLUtilidades.ShowError(New Exception(Message))
        Finally
            boolValidandoFechas = False
        End Try
    End Sub

    Private Sub TxtDates_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOrderDate.KeyUp, TxtServiceDate.KeyUp, TxtServiceDateMin.KeyUp, TxtServiceDateMax.KeyUp
        ' Backspace, the arrow keys and Enter do not trigger a check.
        If e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Return Then Exit Sub
        CheckDate(sender, True, DateMessage(sender))
    End Sub

    Private Sub TxtDates_Leave(sender As Object, e As EventArgs) Handles TxtOrderDate.Leave, TxtServiceDate.Leave, TxtServiceDateMin.Leave, TxtServiceDateMax.Leave
        CheckDate(sender, False, DateMessage(sender))
    End Sub

    ''' <summary>
    ''' The message is chosen by box; any box not listed gets the service date message.
    ''' </summary>
    Private Function DateMessage(Box As MaskedTextBox) As String
        If Box Is TxtOrderDate Then Return "Es necesario ingresar una fecha de pedido valida"
        If Box Is TxtServiceDateMin Then Return "Es necesario ingresar una fecha minima de servicio valida"
        If Box Is TxtServiceDateMax Then Return "Es necesario ingresar una fecha maxima de servicio valida"
        Return "Es necesario ingresar una fecha de servicio valida"
    End Function

End Class
