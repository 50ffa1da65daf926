Imports System.Reflection
Imports FensaLia
Imports SW_MAINTENANCE

''' <summary>006's query screens, ratings, menu items, label designer and SAP interface screens as the
''' user drives them, with the harness of SWMaintenanceFormTests; an item search dialog takes its
''' first row.</summary>
Partial Public Class SWMaintenanceFormTests

    Private ReadOnly Service As IService = New Service

    ''' <summary>
    ''' Runs on every tick of Answer, in every test, but acts only while a FindTmtItemsForm is open.
    ''' Forms are matched by type name, so this code needs no reference to that type. On the first
    ''' tick the grid is empty, so it clicks Buscar. On a later tick the grid has rows, so it clicks
    ''' the select button. ToList takes a snapshot because a click can close the dialog, and the
    ''' live OpenForms collection would then change while it is being enumerated.
    ''' </summary>
    Private Sub PickFirstItem(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "FindTmtItemsForm").ToList
            If Ctl(Of DataGridView)(f, "DataGridView1").Rows.Count > 0 Then
                Ctl(Of Button)(f, "BtnSelect").PerformClick()
            ElseIf Ctl(Of Button)(f, "BtnSearch").Enabled Then
                Ctl(Of Button)(f, "BtnSearch").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The paged grid that every query screen in these tests names CCLDatagridControl1. Each caller
    ''' must pass a form that has it.
    ''' </summary>
    Private Shared Function Grid(f As Form) As TorreVo.CCLDatagridControl
        Return Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
    End Function

    ''' <summary>The values of one column of the rows a query screen shows after its Buscar.</summary>
    Private Shared Function Search(f As Form, Column As String) As List(Of String)
        ' The fixed 1500 ms pump gives the search time to fill the grid. Rows are filtered with
        ' Not IsNewRow to drop the empty add-row. Convert.ToString turns Nothing and DBNull into
        ' an empty string, so null cells don't throw. Cells(Column) throws if the grid has no
        ' column of that name.
        Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1500)
        Dim g = Grid(f).CCLDataGridView
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(Column).Value)).ToList
    End Function

    ''' <summary>
    ''' Each call opens its own context, so it sees what the forms have committed. Args bind in
    ''' order to :p0, :p1 and so on. Single throws unless the statement returns exactly one row,
    ''' which COUNT, MIN and MAX queries always do.
    ''' </summary>
    Private Shared Function Scalar(Of T)(Sql As String, ParamArray Args() As Object) As T
        Using c As New MaintenanceContext
            Return c.Database.SqlQuery(Of T)(Sql, Args).Single
        End Using
    End Function

    <Fact>
    Public Sub QueryScreenWhoseFileImportsTorreVoShowsThisPartsTexts()
        Using f As New QueryItemFieldsForm(ctx)
            f.Show() : Pump(500)
            ' Once the screen is shown, the query button carries the Spanish caption.
            Assert.Equal("Buscar", Ctl(Of Button)(f, "BtnSearch").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EanStructureQueryListsTheStructureJustCreated()
        ' Now.Ticks makes the description unique, so a search on it matches only this structure
        ' even when earlier runs left rows behind.
        Dim Name = "ESTR " & Now.Ticks
        Service.TmtEanStructureInsert(New VMT_EAN_STRUCTURE_VO1 With {.ESTR_OWNER_ID = 1, .ESTR_DEPOT_ID = 1, .ESTR_EAN_ID = 1, .ESTR_EAN_LENGTH = 13, .ESTR_DESCRIPTION = Name}, "admin")
        Using f As New QueryEanStructureForm_Mod(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtDescription").Text = Name
            ' xUnit compares the array and the list as sequences, so the search must return
            ' exactly one row.
            Assert.Equal({Name}, Search(f, "ESTR_DESCRIPTION"))
        End Using
        ' Messages must stay empty through the whole flow, not just at the search.
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A description that one of two structures holds gives the pager a total of one.</summary>
    <Fact>
    Public Sub EanStructureQueryCountsOnlyTheStructuresItLists()
        ' Both descriptions get a tick suffix, but only Name is typed into the filter. The second
        ' structure lies outside the filter in the same owner and depot.
        Dim Name = "ESTR " & Now.Ticks
        For Each d In {Name, "OTRA " & Now.Ticks}
            Service.TmtEanStructureInsert(New VMT_EAN_STRUCTURE_VO1 With {.ESTR_OWNER_ID = 1, .ESTR_DEPOT_ID = 1, .ESTR_EAN_ID = 1, .ESTR_EAN_LENGTH = 13, .ESTR_DESCRIPTION = d}, "admin")
        Next
        Using f As New QueryEanStructureForm_Mod(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtDescription").Text = Name
            Assert.Equal({Name}, Search(f, "ESTR_DESCRIPTION"))
            ' The pager's total must equal the one listed row, not the two inserted. An example: a
            ' total of 2 here would mean the count query ignored the description filter.
            Assert.Equal(1L, Grid(f).CantidadTotalFilasEstimadas)
        End Using
    End Sub

    ''' <summary>Edit on a structure without lines opens no line.</summary>
    <Fact>
    Public Sub EanStructureWithoutLinesOpensNoLineOnEdit()
        Dim Name = "ESTR " & Now.Ticks
        Service.TmtEanStructureInsert(New VMT_EAN_STRUCTURE_VO1 With {.ESTR_OWNER_ID = 1, .ESTR_DEPOT_ID = 1, .ESTR_EAN_ID = 1, .ESTR_EAN_LENGTH = 13, .ESTR_DESCRIPTION = Name}, "admin")
        Using q As New QueryEanStructureForm_Mod(ctx)
            q.Show() : Pump(500)
            Ctl(Of TextBox)(q, "TxtDescription").Text = Name
            Assert.Equal({Name}, Search(q, "ESTR_DESCRIPTION"))
            ' The grid is bound to a DataView, so DataBoundItem is a DataRowView. The edit form
            ' receives its underlying DataRow, just as the query screen would pass it.
            Using f As New CreateEditEanStructureForm(ctx, Util.ActionForm.EDIT, CType(Grid(q).CCLDataGridView.Rows(0).DataBoundItem, DataRowView).Row)
                f.Show() : Pump(500)
                Ctl(Of Button)(f, "BtnEdit").PerformClick() : Pump(300)
            End Using
        End Using
        ' Checked after both forms are disposed. Even so, no lines window may have been opened by
        ' the Edit click.
        Assert.Empty(Application.OpenForms.OfType(Of CreateEanStructureLinesForm))
    End Sub

    <Fact>
    Public Sub QualityStateCreatedFromItsFormIsListed()
        ' Substring(10) keeps only the fast-changing trailing digits of the tick count, which
        ' gives a short code that still varies between runs.
        Dim Code = "Q" & Now.Ticks.ToString.Substring(10)
        Using f As New CreateEditQualityStatesForm(ctx, Util.ActionForm.CREATE, Nothing)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtName").Text = "Cuarentena " & Code
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            ' Index 1 selects the second entry of the type list.
            Ctl(Of ComboBox)(f, "CmbType").SelectedIndex = 1
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Using f As New QueryQualityStatesForm(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtCode").Text = Code
            Assert.Equal({Code}, Search(f, "QST_CODE"))
        End Using
    End Sub

    <Fact>
    Public Sub MarginItemTakesTheItemPickedInTheSearch()
        Using f As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.CREATE, Nothing)
            f.Show() : Pump(500)
            ' This opens the item search. The test depends on PickFirstItem answering it during
            ' the pump, first with Buscar and then with the select button. A non-empty TxtSku
            ' proves the picked row came back to this form.
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(500)
            Assert.NotEqual("", Ctl(Of TextBox)(f, "TxtSku").Text)
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Buscar after the customer search was closed without a pick lists the margins.</summary>
    <Fact>
    Public Sub MarginCustomerItemsAreListedAfterTheCustomerSearchIsClosed()
        ' The timer closes any customer search window 300 ms after it starts, without selecting a
        ' customer.
        Using f As New QueryExpnMarginCstItemsForm(ctx), Close As New Timer With {.Interval = 300}
            AddHandler Close.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "TmtCustomersFindForm").ToList.ForEach(Sub(o) o.Close())
            f.Show() : Pump(500)
            ' The timer is started before the click, so it can still close the search window if
            ' Button2 waits on it.
            Close.Start()
            Ctl(Of Button)(f, "Button2").PerformClick() : Pump(300)
            ' The rows themselves are not checked. The test passes if Buscar raises nothing and
            ' records no message after the search was dismissed.
            Search(f, "EMCI_MARGIN_VALUE")
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>Save without a picked item stores no margin.</summary>
    <Fact>
    Public Sub MarginItemIsNotSavedWithoutAPickedItem()
        ' This counts the whole table, so another insert between the two counts would break the
        ' comparison.
        Dim Count = Scalar(Of Long)("SELECT COUNT(*) FROM TMT_EXPN_MARGIN_ITEMS")
        Using f As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.CREATE, Nothing)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtMarginValue").Text = "5"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Assert.Equal(Count, Scalar(Of Long)("SELECT COUNT(*) FROM TMT_EXPN_MARGIN_ITEMS"))
    End Sub

    <Fact>
    Public Sub RatingTypeIsDeletedFromItsQuery()
        Dim Name = "BORRAR " & Now.Ticks
        Service.TmtRatingTypesInsert(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_COLOR_NAME = "Red"}, "admin")
        Using f As New QueryRatingTypesForm(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Assert.Equal({Name}, Search(f, "RTYP_NAME"))
            Dim Row = CType(Grid(f).CCLDataGridView.CurrentRow.DataBoundItem, DataRowView).Row
            ' The grid's delete event is imitated by invoking the form's private handler through
            ' reflection. It gets the single listed row and its current cell. If the handler is
            ' renamed, GetMethod returns Nothing and Invoke throws.
            GetType(QueryRatingTypesForm).GetMethod("CCLDatagridControl1_CCLEliminarFila", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Row, Grid(f).CCLDataGridView.CurrentCell})
            Pump(500)
        End Using
        ' The list count is called with the same owner, depot and name arguments as the list call
        ' in NewRatings. Zero shows the delete reached the store.
        Assert.Equal(0, Service.TmtRatingTypesGetListCount(0, 1, 1, Name, Nothing))
    End Sub

    ''' <summary>A rating type of owner 1 in depot 1 with one rating of task type 1 and one of the depot, from today on.</summary>
    Private Function NewRatings() As String
        ' The tick suffix keeps the name unique, which lets the following GetList use Single to
        ' fetch the new type's id.
        Dim Name = "ESCALA " & Now.Ticks
        Service.TmtRatingTypesInsert(New VMT_RATING_TYPES_VO1 With {.RTYP_OWNER_ID = 1, .RTYP_DEPOT_ID = 1, .RTYP_NAME = Name, .RTYP_COLOR_NAME = "Red"}, "admin")
        Dim Id = Service.TmtRatingTypesGetList(0, 1, 1, Name, Nothing, 0, 0, Nothing).Single.RTYP_ID
        ' The task rating is valid from today for 30 days. Its bounds map 10 to a score of 50 and
        ' 20 to a score of 100, counted per 1 unit.
        Service.TmtRatingTaskInsert(New VMT_RATING_TASKS_VO1 With {.RTSK_OWNER_ID = 1, .RTSK_DEPOT_ID = 1, .RTSK_TASK_TYPE_ID = 1, .RTSK_RATING_TYPE_ID = Id, .RTSK_DATE_FROM = Today, .RTSK_DATE_TO = Today.AddDays(30),
                                    .RTSK_EACH_QTY = 1, .RTSK_MIN_VALUE = 10, .RTSK_MIN_VALUE_SCORE = 50, .RTSK_MAX_VALUE = 20, .RTSK_MAX_VALUE_SCORE = 100}, "admin")
        Service.TmtRatingDepotsInsert(New VMT_RATING_DEPOTS_VO1 With {.RDPT_OWNER_ID = 1, .RDPT_DEPOT_ID = 1, .RDPT_RATING_TYPE_ID = Id, .RDPT_DATE_FROM = Today, .RDPT_DATE_TO = Today.AddDays(30), .RDPT_MIN_VALUE_SCORE = 50, .RDPT_MAX_VALUE_SCORE = 100}, "admin")
        Return Name
    End Function

    <Fact>
    Public Sub RatingTaskQueryListsTheRatingOfTheTask()
        Dim Name = NewRatings()
        Using f As New QueryRatingTaskForm_Mod(ctx)
            f.Show() : Pump(500)
            ' Contains rather than Equal, because the screen is searched without a filter and may
            ' list other ratings.
            Assert.Contains(Name, Search(f, "RTYP_NAME"))
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A rating of a task without end date, edited from its query, stores the new quantity.</summary>
    <Fact>
    Public Sub RatingTaskWithoutEndDateIsUpdatedWhenEdited()
        Dim Name = NewRatings()
        ' MAX is taken to be the task rating NewRatings just inserted, which holds only while
        ' nothing else inserts into the table.
        Dim Id = Scalar(Of Long)("SELECT MAX(RTSK_ID) FROM TMT_RATING_TASKS")
        Using c As New MaintenanceContext
            ' The insert always sets an end date, so it is cleared directly in the table to get a
            ' rating without one.
            c.Database.ExecuteSqlCommand("UPDATE TMT_RATING_TASKS SET RTSK_DATE_TO = NULL WHERE RTSK_ID = :p0", Id)
        End Using
        Using q As New QueryRatingTaskForm_Mod(ctx)
            q.Show() : Pump(500)
            Search(q, "RTYP_NAME")
            ' Single fails if the name appears on no row or on several.
            Dim Row = Grid(q).CCLDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) Convert.ToString(r.Cells("RTYP_NAME").Value) = Name)
            Using f As New CreateEditRatingTaskForm(ctx, Util.ActionForm.EDIT, CType(Row.DataBoundItem, DataRowView).Row)
                f.Show() : Pump(500)
                ' FindStringExact returns -1 when the name is missing, which would leave no scale
                ' selected.
                Ctl(Of ComboBox)(f, "CmbScale").SelectedIndex = Ctl(Of ComboBox)(f, "CmbScale").FindStringExact(Name)
                Ctl(Of TextBox)(f, "TxtEachQty").Text = "5"
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            End Using
        End Using
        Assert.Equal(5D, Scalar(Of Decimal)("SELECT RTSK_EACH_QTY FROM TMT_RATING_TASKS WHERE RTSK_ID = :p0", Id))
    End Sub

    <Fact>
    Public Sub RatingDepotsQueryListsTheRatingOfTheDepot()
        Dim Name = NewRatings()
        Using f As New QueryRatingDepotsForm(ctx)
            f.Show() : Pump(500)
            Assert.Contains(Name, Search(f, "RTYP_NAME"))
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A menu entry saved under a top-level menu picked in the parent tree, then the next login
    ''' of the main menu (as LoginFrm calls it) shows it under that menu.</summary>
    <Fact>
    Public Sub MenuItemSavedUnderAMenuShowsAtTheNextLogin()
        Dim Name = "Marcas " & Now.Ticks
        Using menu As New SWMain.MenuFrm(ctx)
            ' The private Initialize is invoked by reflection so the menu form is built before the
            ' new entry exists.
            GetType(SWMain.MenuFrm).GetMethod("Initialize", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, Nothing)
            Using f As New CreateEditMenuItemsForm(ctx, Util.ActionForm.CREATE)
                f.Show() : Pump(500)
                Ctl(Of TextBox)(f, "TxtName").Text = Name
                Ctl(Of ComboBox)(f, "CmbAssembly").SelectedValue = "SWMAINTENANCE.dll"
                Ctl(Of TextBox)(f, "TxtResource").Text = "QueryBrandsForm"
                Ctl(Of TextBox)(f, "TxtSequence").Text = "41999"
                Dim Root = Ctl(Of TorreVo.CCLComboBoxTreeViewControl)(f, "CmbRoot")
                ' The protected OnClick is raised by reflection, as a user's click would be,
                ' before a value is set in the parent tree. The NotNull check then confirms that
                ' value 41 matched a node.
                GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Root, {EventArgs.Empty})
                Root.CCLSelectedValue = "41"
                Assert.NotNull(Root.CCLSelectedNode)
                Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            End Using
            ' The security context is rebuilt, as the next login would do. The top-level item
            ' named 41, the key picked in the tree, must now hold the new entry.
            menu.InitializeSecurityContext()
            Dim Administracion = menu.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).Single(Function(m) m.Name = "41")
            Assert.Contains(Name, Administracion.DropDownItems.Cast(Of ToolStripItem).Select(Function(m) m.Text))
        End Using
    End Sub

    ''' <summary>Opciones de menú › Buscar: an entry under a root shows the root's name (seed: Query Menu Items Form under Consultas).</summary>
    <Fact>
    Public Sub MenuItemsQueryShowsTheRootOfAnEntry()
        Using f As New QueryMenuItemsForm(ctx)
            f.Show() : Pump(500)
            Ctl(Of TextBox)(f, "TxtName").Text = "Query Menu Items Form"
            Ctl(Of ComboBox)(f, "CmbAssembly").SelectedValue = "SWMAINTENANCE.dll"
            ' The seed entry must be the only match for this name and assembly, and its root
            ' column must read Consultas.
            Assert.Equal({"Consultas"}, Search(f, "MIT_ROOT_NAME"))
        End Using
    End Sub

    ''' <summary>The seed link (items, label 1 with two texts and a code) in the label settings, and its
    ''' design: each text of the label paired with a column of the link's query, committed with OK.</summary>
    <Fact>
    Public Sub LabelLinkIsListedAndItsTwoTextsArePairedWithColumns()
        Using f As New LabelSettingsForm(ctx)
            f.Show() : Pump(1500)
            Dim Links = Ctl(Of DataGridView)(f, "DataGridView1")
            ' Row 0 is the seed link, whose name is Materiales.
            Assert.Equal("Materiales", Links.Rows(0).Cells("Denominacion").Value)
            ' The dialog receives the AsociacionEtiquetaBE bound to the grid row.
            Using d As New EditLabelSettingsForm(ctx, CType(Links.Rows(0).DataBoundItem, AsociacionEtiquetaBE))
                d.Show() : Pump(2000)
                Dim Attributes = Ctl(Of ListBox)(d, "ListAtributos"), Texts = Ctl(Of ListBox)(d, "ListControls")
                ' Each pair is a query column and a label text name. Selecting both and pressing
                ' BtnAdicionar creates one pairing.
                For Each Pair In {New String() {"MAI_SKU", "TxtSku"}, New String() {"MAI_DESCRIPTION", "TxtDescripcion"}}
                    Attributes.SelectedItem = Pair(0)
                    ' Single fails if the label has no text, or more than one, with that name.
                    Texts.SelectedItem = Texts.Items.OfType(Of TextoEtiquetaBE).Single(Function(t) t.Nombre = Pair(1))
                    Ctl(Of Button)(d, "BtnAdicionar").PerformClick() : Pump(200)
                Next
                Ctl(Of Button)(d, "OK_Button").PerformClick() : Pump(300)
            End Using
        End Using
        ' Only active text-type details of link 1 are counted. Two means both pairings were
        ' committed by OK.
        Assert.Equal(2, Scalar(Of Integer)("SELECT COUNT(*) FROM TMT_LABEL_LINKS_DETAILS WHERE LLD_LABEL_LINK_ID = 1 AND LLD_OBJECT_TYPE = 'T' AND LLD_DELETED = 'N'"))
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The seed label's texts are read with their heights (20 and 16), not their font sizes.</summary>
    <Fact>
    Public Sub LabelTextsAreReadWithTheirHeights()
        ' Sorting by Id puts the texts in seed order, so 20 belongs to the first text and 16 to
        ' the second.
        Assert.Equal({20.0, 16.0}, New Service().ConsultarEtiqueta(1).Textos.OrderBy(Function(t) t.Id).Select(Function(t) t.Alto))
    End Sub

    ''' <summary>The seed link's design closed with the window's close box leaves the link free to edit.</summary>
    <Fact>
    Public Sub LabelDesignClosedWithTheCloseBoxLeavesTheLinkFree()
        ' The link is fetched from the service, so the dialog opens without the settings screen.
        Using d As New EditLabelSettingsForm(ctx, New Service().ConsultarAsociacionesEtiquetas(1).Single(Function(a) a.IdAsociacion = 1))
            d.Show() : Pump(2000)
            d.Close() : Pump(300)
        End Using
        Using c As New MaintenanceContext
            ' The connection is opened explicitly so both statements run on one connection and the
            ' session setting applies to the update.
            c.Database.Connection.Open()
            ' With a two-second lock wait, a row lock that the closed design window still held
            ' would make the update fail quickly instead of hanging.
            c.Database.ExecuteSqlCommand("SET SESSION innodb_lock_wait_timeout = 2")
            c.Database.ExecuteSqlCommand("UPDATE TMT_LABEL_LINKS SET LLB_NAME = 'Materiales' WHERE LLB_ID = 1")
        End Using
    End Sub

    ''' <summary>
    ''' While this is Nothing, AnswerQueryBuilder does nothing. A test sets it just before opening
    ''' the statement dialog, and xUnit gives each test a fresh instance, so it starts as Nothing.
    ''' </summary>
    Private NewQuery As String

    ''' <summary>
    ''' Replies to the statement dialog on Answer ticks: the SQL in NewQuery is written into each
    ''' open QueryBuilderDialog, then OK is pressed.
    ''' </summary>
    Private Sub AnswerQueryBuilder(sender As Object, e As EventArgs) Handles Answer.Tick
        If NewQuery Is Nothing Then Return
        For Each f In Application.OpenForms.OfType(Of QueryBuilderDialog).ToList
            Ctl(Of TextBox)(f, "TxtSQL").Text = NewQuery
            Ctl(Of Button)(f, "OK_Button").PerformClick()
        Next
    End Sub

    ''' <summary>The seed link's MAI_SKU paired with TxtSku and CodSku, then a query without MAI_SKU: both pairings go.</summary>
    <Fact>
    Public Sub LabelQueryWithoutAColumnPairedTwiceDropsBothPairings()
        Using d As New EditLabelSettingsForm(ctx, New Service().ConsultarAsociacionesEtiquetas(1).Single(Function(a) a.IdAsociacion = 1))
            d.Show() : Pump(2000)
            Dim Texts = Ctl(Of ListBox)(d, "ListControls")
            For Each Name In {"TxtSku", "CodSku"}
                Ctl(Of ListBox)(d, "ListAtributos").SelectedItem = "MAI_SKU"
                ' Items are matched through a late-bound read of Nombre, so the list's item type
                ' is never referenced here.
                Texts.SelectedItem = Texts.Items.Cast(Of Object).Single(Function(o) CallByName(o, "Nombre", CallType.Get) = Name)
                Ctl(Of Button)(d, "BtnAdicionar").PerformClick() : Pump(200)
            Next
            ' The same column pairs with two texts, which gives two detail rows.
            Assert.Equal(2, Ctl(Of ListView)(d, "ListDetalle").Items.Count)
            ' The new statement has no MAI_SKU column, so both pairings that use it have to go.
            NewQuery = "SELECT MAI_ID, MAI_DESCRIPTION FROM TMT_ITEMS"
            Ctl(Of Button)(d, "BtnQuery").PerformClick() : Pump(500)
            Assert.Empty(Ctl(Of ListView)(d, "ListDetalle").Items)
            Assert.Empty(Messages)
            Ctl(Of Button)(d, "Cancel_Button").PerformClick() : Pump(300)
        End Using
    End Sub

    ''' <summary>The statement box closed from its title bar gives the label no statement.</summary>
    <Fact>
    Public Sub QueryBuilderClosedWithoutOkReturnsNoStatement()
        ' This dialog's ShowDialog yields the statement text. The timer closes it 300 ms after
        ' starting, without OK.
        Using d As New QueryBuilderDialog("SELECT MAI_SKU FROM TMT_ITEMS"), Close As New Timer With {.Interval = 300}
            AddHandler Close.Tick, Sub() d.Close()
            Close.Start()
            Assert.Equal("", d.ShowDialog())
        End Using
    End Sub

    ''' <summary>An inbound billing run of today's orders, then its Logs and Campos screens as child windows
    ''' of the main window, as Query Interfaces Process opens them: each lists the run's rows.</summary>
    <Fact>
    Public Sub InterfaceRunLogsAndFieldsListTheRunsRows()
        Using c As New MaintenanceContext
            ' All inbound orders of owner 1 and depot 1 are moved to today and marked not yet
            ' sent, so a run over today to tomorrow picks them up.
            c.Database.ExecuteSqlCommand("UPDATE TIB_INBOUND_ORDERS SET IBO_ORDER_DATE = CURRENT_DATE, IBO_INTERFACE = 'N' WHERE IBO_OWNER_ID = 1 AND IBO_DEPOT_ID = 1")
        End Using
        ' The returned value is then used as the run's process id, both in the log row and as
        ' INP_ID.
        Dim Run = Service.sp_fact_inbound_orders(1, 1, "admin", Today, Today.AddDays(1))
        Using c As New MaintenanceContext
            ' A log row is added for this run so the Logs screen has something to list.
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_INTERFACE_LOGS (INL_INTPROCESS_ID, INL_DESCRIPTION) VALUES (:p0, 'Enviado')", Run)
        End Using
        Dim Runs As New DataTable
        Runs.Columns.Add("INP_ID", GetType(Long))
        Using Main As New Form With {.IsMdiContainer = True}
            Main.Show()
            ' Rows.Add returns the new DataRow, so each screen gets its own row holding the run id
            ' in INP_ID, the single column the table defines.
            For Each f As Form In {New QueryInterfaceLogsForm(ctx, Runs.Rows.Add(Run)), New QueryInterfaceFieldsForm(ctx, Runs.Rows.Add(Run))}
                ' Each screen is shown as an MDI child of a bare container form, as it is from
                ' Query Interfaces Process.
                f.MdiParent = Main
                f.Show() : Pump(1500)
                Assert.NotEqual(0, Grid(f).CCLDataGridView.Rows.Count)
            Next
            ' The first row on the Campos screen must be numbered 1 in its rn column.
            Assert.Equal("1", Convert.ToString(Grid(Main.MdiChildren.OfType(Of QueryInterfaceFieldsForm).Single).CCLDataGridView.Rows(0).Cells("rn").Value))
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>The SAP reports list the orders of today that a billing run would send.</summary>
    <Fact>
    Public Sub SapReportsListTheOrdersToBill()
        Using c As New MaintenanceContext
            ' Inbound and outbound orders of owner 1 and depot 1 are set to today and marked not
            ' yet sent, so both SAP screens should list them.
            c.Database.ExecuteSqlCommand("UPDATE TIB_INBOUND_ORDERS SET IBO_ORDER_DATE = CURRENT_DATE, IBO_INTERFACE = 'N' WHERE IBO_OWNER_ID = 1 AND IBO_DEPOT_ID = 1")
            c.Database.ExecuteSqlCommand("UPDATE TOB_OUTBOUND_ORDERS SET OBO_ORDER_DATE = CURRENT_DATE, OBO_INTERFACE = 'N' WHERE OBO_OWNER_ID = 1 AND OBO_DEPOT_ID = 1")
        End Using
        Using f As New QueryProcessInterfaceInboundSapForm(ctx)
            f.Show() : Pump(500)
            ' The smallest order number serves as one known order that must show up in the
            ' unfiltered search.
            Assert.Contains(Scalar(Of String)("SELECT MIN(IBO_ORDER) FROM TIB_INBOUND_ORDERS WHERE IBO_OWNER_ID = 1 AND IBO_DEPOT_ID = 1"), Search(f, "IBO_ORDER"))
        End Using
        Using f As New QueryProcessInterfaceOutboundSapForm(ctx)
            f.Show() : Pump(500)
            Assert.Contains(Scalar(Of String)("SELECT MIN(OBO_ORDER) FROM TOB_OUTBOUND_ORDERS WHERE OBO_OWNER_ID = 1 AND OBO_DEPOT_ID = 1"), Search(f, "OBO_ORDER"))
        End Using
        Assert.Empty(Messages)
    End Sub

    ''' <summary>A margin edited to 12,5 (es-CO) is stored as 12.5.</summary>
    <Fact>
    Public Sub MarginItemEditedWithAFractionIsStoredAsTyped()
        ' The first item of owner 1 serves as the margin's item.
        Dim ItemId = Scalar(Of Long)("SELECT MIN(MAI_ID) FROM TMT_ITEMS WHERE MAI_OWNER_ID = 1")
        Service.TmtExpnMarginItemInsert(New VMT_EXPN_MARGIN_ITEMS_VO1 With {.EMIT_OWNER_ID = 1, .EMIT_DEPOT_ID = 1, .EMIT_ITEM_ID = ItemId, .EMIT_MARGIN_VALUE = 7}, "admin")
        ' MAX is taken to be the margin just inserted.
        Dim Id = Scalar(Of Long)("SELECT MAX(EMIT_ID) FROM TMT_EXPN_MARGIN_ITEMS")
        Dim Rows As New DataTable
        ' The columns are untyped and named as the edit form reads them. The row then stands in
        ' for the one a query screen would pass.
        For Each Name In {"EMIT_ID", "EMIT_OWNER_ID", "EMIT_DEPOT_ID", "EMIT_ITEM_ID", "EMIT_MARGIN_VALUE", "MAI_SKU", "MAI_DESCRIPTION"} : Rows.Columns.Add(Name) : Next
        Using f As New CreateEditExpnMarginItemForm(ctx, Util.ActionForm.EDIT, Rows.Rows.Add(Id, 1, 1, ItemId, 7, "SKU", "Material"))
            f.Show() : Pump(500)
            ' The value is typed with a comma as decimal separator, as under es-CO. The assertion
            ' expects 12.5 to be stored, not 125 and not a rejection.
            Ctl(Of TextBox)(f, "TxtMarginValue").Text = "12,5"
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
        End Using
        Assert.Equal(12.5D, Scalar(Of Decimal)("SELECT EMIT_MARGIN_VALUE FROM TMT_EXPN_MARGIN_ITEMS WHERE EMIT_ID = :p0", Id))
    End Sub

    ''' <summary>The restriction object's list of names offers the schema's tables and views.</summary>
    <Fact>
    Public Sub RestrictionObjectListsTheTablesAndViews()
        Using f As New CreateEditTmtRestrictionObjectsForm(ctx, Util.ActionForm.CREATE)
            f.Show() : Pump(1500)
            ' The cast throws if the combo is bound to anything other than a ComboItemTextDto
            ' array. The test then checks Value on each entry.
            Dim Names = CType(Ctl(Of ComboBox)(f, "CmbName").DataSource, ComboItemTextDto()).Select(Function(n) n.Value).ToList
            ' One table and one view must both be offered.
            Assert.Contains("TMT_ITEMS", Names)
            Assert.Contains("VMT_OWNER_DEPOTS_VO1", Names)
        End Using
    End Sub
End Class
