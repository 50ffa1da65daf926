Imports System.Data.OleDb

''' <summary>
''' Step two of the store import: reads the chosen Excel sheet (through OleDb, as step two of the
''' customer import does), checks every row (name and code given, the customer's NIT and the city
''' code known, phone and e-mail well formed, NIT and code not repeated in the file) and marks it
''' allowed or not. Step three imports the allowed rows from the table GetParametros hands on.
''' </summary>
Public Class InterfaceStoresForm2
    Inherits System.Windows.Forms.Form

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' The caller's Hashtable. "tipoArchivo", "archivo" and "hoja" are read here, and GetParametros
    ''' writes "table" back into the same instance.
    ''' </summary>
    Private parametros As Hashtable
    Public t As DataTable
    ''' <summary>
    ''' Keyed by the 0-based row index, holding that DataRow. A row with several failing cells is
    ''' stored once, so the count is the number of failed rows.
    ''' </summary>
    Private ht_DgError As New Hashtable
    ''' <summary>
    ''' Read-only grid bound to t in Initialize; its cells get coloured and tool-tipped by
    ''' AddDgError.
    ''' </summary>
    Private WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
    ''' <summary>
    ''' When ticked, ValidateConstrains returns True even if rows failed.
    ''' </summary>
    Private WithEvents ChkSkip As New CheckBox With {.Dock = DockStyle.Bottom, .Height = 24}

    ''' <summary>
    ''' Only builds the controls. Initialize must run before Show, because Show's ProcessValidate
    ''' reads t, ctx and the grid binding that Initialize sets up.
    ''' </summary>
    Public Sub New()
        Controls.Add(DataGridView1)
        Controls.Add(ChkSkip)
        FormBorderStyle = FormBorderStyle.None
    End Sub

    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _parametros As Hashtable)
        ctx = _ctx
        parametros = _parametros
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            MyBase.Text = rsx.GetString("TmtStoresInterfaceNameFrm")
            ChkSkip.Text = rsx.GetString("TmtInterfaceChkSkipLbl")
        End Using
        t = New DataTable
        ' Only "xls" and "xlsx" fill t. Any other type leaves t with no rows, so ProcessValidate
        ' marks nothing and ValidateConstrains returns True.
        If parametros("tipoArchivo") = "xls" Or parametros("tipoArchivo") = "xlsx" Then
            ' xlsx goes through the ACE 12 provider and xls through Jet 4.0. The header row
            ' supplies the column names (NOMBRE, CODIGO, NIT_CLIENTE …) that the checks look up.
            Dim cnStr As String = If(parametros("tipoArchivo") = "xlsx",
                "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & parametros("archivo") & "; Extended Properties=Excel 12.0 xml;Excel 12.0 Xml; HDR=Yes",
                "provider=Microsoft.Jet.OLEDB.4.0; data source=" & parametros("archivo") & "; Extended Properties=Excel 8.0;")
            Using cn As New OleDbConnection(cnStr)
                Dim da As New OleDbDataAdapter("SELECT * FROM [" & parametros("hoja") & "]", cn)
                ' Fill opens and closes the connection itself, and the Using disposes it
                ' afterwards.
                da.Fill(t)
            End Using
        End If
        ' Adds the working columns only when the sheet lacks them: PERMITIDO as String, the rest
        ' as Long. A sheet that already has one of these columns keeps its own type.
        For Each c In {"LINEA", "PERMITIDO", "CITY_ID", "CUSTOMER_ID"}
            If Not t.Columns.Contains(c) Then t.Columns.Add(c, If(c = "PERMITIDO", GetType(String), GetType(Long)))
        Next
        DataGridView1.DataSource = t
    End Sub

    Public Shadows Sub Show()
        MyBase.Show()
        ' Validation runs after the form is shown. AddDgError only colours a cell whose row
        ' already exists in the grid; otherwise it just marks t.
        WindowState = FormWindowState.Maximized
        ProcessValidate()
    End Sub

    ''' <summary>
    ''' Marks every row allowed or not, with the reason as the cell's tool tip.
    ''' </summary>
    Private Sub ProcessValidate()
        ' Starts each run with no failed rows.
        ht_DgError = New Hashtable
        ' Both lookups keep the first id met for a repeated city code or customer UID.
        Dim Cities As New Dictionary(Of String, Long)
        Dim Customers As New Dictionary(Of String, Long)
        Using Context As New ContextMaintenance
            For Each c In New TmtCitiesDao(Context).GetCListMassive()
                If Not Cities.ContainsKey(c.CIT_CODE) Then Cities.Add(c.CIT_CODE, c.CIT_ID)
            Next
            ' Only the current owner's customers that are not deleted ("N") can match a row's
            ' NIT_CLIENTE.
            For Each c In (From o In Context.TMT_CUSTOMERS Where o.CST_OWNER_ID = ctx.Owner.OWN_ID AndAlso o.CST_DELETED = "N" Select o.CST_UID, o.CST_ID).ToList
                If Not Customers.ContainsKey(c.CST_UID) Then Customers.Add(c.CST_UID, c.CST_ID)
            Next
        End Using
        ' HashSet.Add returns False for a code already seen, so the first row with a code passes
        ' and every later one fails. With "A1" on rows 2 and 5, only row 5 is marked. The
        ' comparison is on the trimmed, case-sensitive text.
        Dim Codes As New HashSet(Of String)
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            For i = 0 To t.Rows.Count - 1
                Dim r = t.Rows(i)
                r("LINEA") = i + 1
                ' Each row starts as allowed. Any later AddDgError overwrites this with the
                ' not-allowed text, so one failing check is enough.
                r("PERMITIDO") = rsx.GetString("TmtStoresInterfaceAllowedAlert")
                If Text(r, "NOMBRE") = "" Then AddDgError(i, "NOMBRE", rsx.GetString("TmtStoresInterfaceNameEmptyAlert"))
                Dim code = Text(r, "CODIGO")
                If code = "" Then
                    AddDgError(i, "CODIGO", rsx.GetString("TmtStoresInterfaceCodeEmptyAlert"))
                ElseIf Not Codes.Add(code) Then
                    AddDgError(i, "CODIGO", rsx.GetString("TmtStoresInterfaceCodeRepeatAlert"))
                End If
                ' The trimmed NIT must match a customer UID exactly; the matched id is stored in
                ' CUSTOMER_ID for step three.
                If Customers.ContainsKey(Text(r, "NIT_CLIENTE")) Then r("CUSTOMER_ID") = Customers(Text(r, "NIT_CLIENTE")) Else AddDgError(i, "NIT_CLIENTE", rsx.GetString("TmtStoresInterfaceCustomerNotExistAlert"))
                ' CIUDAD is matched against the city code, and the found id is stored in CITY_ID.
                If Cities.ContainsKey(Text(r, "CIUDAD")) Then r("CITY_ID") = Cities(Text(r, "CIUDAD")) Else AddDgError(i, "CIUDAD", rsx.GetString("TmtCustomersInterfaceNotExistAlert"))
                ' Phones and e-mail are optional: an empty cell passes, and only a non-empty value
                ' is checked for form.
                If Text(r, "TELEFONO_1") <> "" AndAlso Not Util.ValidatePhone(Text(r, "TELEFONO_1")) Then AddDgError(i, "TELEFONO_1", rsx.GetString("TmtCustomersInterfaceNotValidAlert"))
                If Text(r, "TELEFONO_2") <> "" AndAlso Not Util.ValidatePhone(Text(r, "TELEFONO_2")) Then AddDgError(i, "TELEFONO_2", rsx.GetString("TmtCustomersInterfaceNotValidAlert"))
                If Text(r, "CORREO_ELECTRONICO") <> "" AndAlso Not Util.ValidateEmail(Text(r, "CORREO_ELECTRONICO")) Then AddDgError(i, "CORREO_ELECTRONICO", rsx.GetString("TmtCustomersInterfaceNotValidAlert"))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A column missing from the sheet or a DBNull cell reads as "", so a required field fails its
    ''' check instead of throwing.
    ''' </summary>
    Private Shared Function Text(r As DataRow, Column As String) As String
        If Not r.Table.Columns.Contains(Column) OrElse IsDBNull(r(Column)) Then Return ""
        Return r(Column).ToString.Trim
    End Function

    Private Sub AddDgError(RowIndex As Integer, ColumnName As String, Message As String)
        If Not ht_DgError.ContainsKey(RowIndex) Then ht_DgError.Add(RowIndex, t.Rows(RowIndex))
        t.Rows(RowIndex)("PERMITIDO") = Util.GetResxMessage("TmtInterfaceNotAllowedAlert")
        ' Colours and tips the cell only when the grid has that column and row; t is marked either
        ' way.
        If DataGridView1.Columns.Contains(ColumnName) AndAlso RowIndex < DataGridView1.Rows.Count Then
            DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightSalmon
            DataGridView1.Rows(RowIndex).Cells(ColumnName).ToolTipText = Message
        End If
    End Sub

    ''' <summary>
    ''' Import may go ahead when no row failed, or when the user chose to skip the failed rows.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        ' True as soon as ChkSkip is checked, whatever the number of failed rows.
        Return ht_DgError.Count = 0 OrElse ChkSkip.Checked
    End Function

    Public Function GetParametros() As Hashtable
        ' Hands on the whole table, failed rows included, with PERMITIDO telling them apart. The
        ' key is set on the caller's own Hashtable object.
        parametros("table") = t
        Return parametros
    End Function
End Class
