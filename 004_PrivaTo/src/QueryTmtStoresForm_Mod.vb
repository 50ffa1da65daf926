Imports FensaLia

''' <summary>
''' Query of the stores of the owner's customers (a page of TmtStoresGetQueryString), with the
''' store create/edit dialog and the soft delete.
''' </summary>
Public Class QueryTmtStoresForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_STORES_VO1)

    ''' <summary>
    ''' All three boxes feed the LoadDatos override, but Query and Count below read only TxtName.
    ''' </summary>
    Private TxtName As TextBox
    Private TxtCode As TextBox
    Private TxtEan13 As TextBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' STR_ID is the key column. STR_CUSTOMER_ID is loaded too because EditForm reads it from
        ' the selected row.
        MyBase.New(_ctx, "TmtStores", "STR_ID")
        TxtName = AddText("TmtStoresNameLbl")
        TxtCode = AddText("TmtStoresCodeLbl")
        TxtEan13 = AddText("TmtStoresEan13Lbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' The two id columns get Nothing as their label and False as the last argument. The
        ' displayed columns pass no last argument.
        AddColumn("STR_ID", Nothing, GetType(Long), False)
        AddColumn("STR_CUSTOMER_ID", Nothing, GetType(Long), False)
        AddColumn("STR_CODE", "TmtStoresCodeLbl", GetType(String))
        AddColumn("STR_NAME", "TmtStoresNameLbl", GetType(String))
        AddColumn("CST_NAME", "TmtCustomersNameLbl", GetType(String))
        AddColumn("STR_CONTACT", "TmtStoresContactLbl", GetType(String))
        AddColumn("STR_ADDRESS", "TmtStoresAddressLbl", GetType(String))
        AddColumn("STR_PHONE1", "TmtStoresPhone1Lbl", GetType(String))
        AddColumn("STR_EAN13", "TmtStoresEan13Lbl", GetType(String))
        ' The rest of the row the store dialog reads.
        For Each c In {"STR_CODE2", "STR_EMAIL", "STR_PHONE2", "CIT_NAME", "STRATEGIES_NAME"}
            AddColumn(c, Nothing, GetType(String), False)
        Next
        For Each c In {"STR_CITY_ID", "CST_OWNER_ID", "STRATEGIES_ID"}
            AddColumn(c, Nothing, GetType(Long), False)
        Next
        ' STR_STRATEGY_ID is typed Decimal, unlike the Long STRATEGIES_ID added above.
        AddColumn("STR_STRATEGY_ID", Nothing, GetType(Decimal), False)
    End Sub

    ''' <summary>
    ''' The page comes as a table with its total, as the customers query shows it.
    ''' </summary>
    Public Overrides Sub LoadDatos(Initialize As Boolean)
        Try
            Dim Total As Long = 0
            ' Builds the page from CCLDatagridControl1's paging and sort settings: start row from
            ' CCLPaginacionRegistroInicial(Initialize), page size, and order with an empty
            ' default. Name, EAN-13 and code go in as filters, scoped to the session owner, with a
            ' literal 0 and Nothing as the remaining arguments. Total starts at 0 and is passed
            ' into the call, and whatever it holds afterwards drives the next three lines.
            Dim data = Service.TmtStoresGetQueryString(ctx.Owner.OWN_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento(""), Total, TxtName.Text, TxtEan13.Text, 0, TxtCode.Text, Nothing)
            ' The grid gets the returned rows together with Total, so its paging works from the
            ' service's count, not from the number of rows in data.
            CCLDatagridControl1.DataSource(data, Total)
            ' Editing and deleting are enabled only when Total is above 0. For example, a filter
            ' that matches nothing gives Total 0 and disables both buttons.
            CCLDatagridControl1.CCLBotonEditar.Enabled = Total > 0
            CCLDatagridControl1.CCLBotonEliminar.Enabled = Total > 0
        Catch ex As Exception
            ' Any failure while loading or binding is shown to the user and swallowed, so the grid
            ' and buttons keep whatever state they had before this call.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_STORES_VO1)
        ' Unlike LoadDatos, which also filters on EAN-13 and code, this query filters only on the
        ' session owner and the name.
        Return Service.TmtStoresGetByFilter(Skip, Take, Sort, ctx.Owner.OWN_ID, TxtName.Text)
    End Function

    Protected Overrides Function Count() As Long
        ' Count takes the same owner and name values as Query, so the two agree with each other,
        ' though not with the extra filters in LoadDatos.
        Return Service.TmtStoresGetCountByFilter(ctx.Owner.OWN_ID, TxtName.Text)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The check returns a number rather than a Boolean. Any nonzero result refuses the delete
        ' and returns False; 0 lets the delete run with the session user name.
        If Service.TmtStoresEnabledToDeleted(Id) <> 0 Then Return False
        Service.TmtStoresDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' For a create, Row is Nothing, so the dialog gets customer id 0. For an edit, the
        ' customer id comes from the row's STR_CUSTOMER_ID through CLng, which throws
        ' InvalidCastException if that field is DBNull.
        Return New CreateEditTmtStoresForm_Mod(ctx, Action, If(Row Is Nothing, 0L, CLng(Row("STR_CUSTOMER_ID"))), Row)
    End Function
End Class
