' Imports an Excel sheet of customers into a grid, checks each row against fixed field rules and
' against existing cities and customers, and hands the checked table back to the caller.
' Initialize must run first: it reads the sheet into t, appends the helper columns LINEA,
' PERMITIDO, CITY_NAME and CITY_ID, and styles the grid. Show then clears the per-run NIT set and
' runs ProcessValidate, which loads the lookup tables, walks the rows through ValidateFields, and
' records every failing row in ht_DgError through AddDgError. ValidateConstrains and GetParametros
' read that state after validation.
Imports FensaLia

Public Class InterfaceCustomersForm2

    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Shares the caller's Hashtable object once Initialize runs, so the entries GetParametros adds
    ''' are visible to whoever passed it in.
    ''' </summary>
    Dim parametros As New Hashtable
    ''' <summary>
    ''' Descriptions of the four helper columns Initialize adds to t, returned to the caller under
    ''' "ColumnsProperties".
    ''' </summary>
    Private lcp As List(Of ColumnProperty)
    ''' <summary>
    ''' Sheet data bound to DataGridView1; the grid edits made during validation, such as city name,
    ''' city id, line number and allowed text, are written into this table's rows.
    ''' </summary>
    Public t As DataTable
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    ''' <summary>
    ''' NIT values already seen in the current file, mapped to the row's bound item, used to flag a
    ''' NIT repeated inside the same sheet.
    ''' </summary>
    Private htCustomers As New Hashtable
    ''' <summary>
    ''' Existing cities keyed by CIT_CODE, filled by ProcessValidate and used to resolve the CIUDAD
    ''' cell.
    ''' </summary>
    Private htsCities As New Hashtable
    ''' <summary>
    ''' Existing customers of the current owner keyed by CST_UID, used to reject NITs that already
    ''' exist.
    ''' </summary>
    Private htsCustomers As New Hashtable
    ''' <summary>
    ''' Row index to grid row for every row that failed at least one check; its count drives the
    ''' result message and ValidateConstrains.
    ''' </summary>
    Private ht_DgError As New Hashtable
    Private Context As ContextMaintenance
    Private TmtCitiesDao As TmtCitiesDao
    Private TmtCustomersDao As TmtCustomersDao

    Public Sub New()

        InitializeComponent()
        ' One ContextMaintenance instance is shared by both DAOs created below.
        Context = New ContextMaintenance()
        Me.TmtCitiesDao = New TmtCitiesDao(Context)
        Me.TmtCustomersDao = New TmtCustomersDao(Context)
    End Sub

    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _parametros As Hashtable)
        ctx = _ctx
        parametros = _parametros

        ' Only "xls" and "xlsx" load data; for any other file type t stays unset before the column
        ' adds below.
        If parametros("tipoArchivo") = "xls" Or parametros("tipoArchivo") = "xlsx" Then
            loadRangeFromXls(parametros("archivo"), parametros("hoja"), parametros("tipoArchivo"))
        End If

        lcp = New List(Of ColumnProperty)()
        ' The helper columns are added after loading so they come after the sheet's own columns;
        ' because the grid is bound to t, they show up in the grid at once and ValidateFields can
        ' write into them.
        Dim cp As New ColumnProperty("LINEA", System.Type.GetType("System.Int64"))
        t.Columns.Add(cp.ColumnLabel, cp.DataType)
        lcp.Add(cp)
        cp = New ColumnProperty("PERMITIDO", System.Type.GetType("System.String"))
        t.Columns.Add(cp.ColumnLabel, cp.DataType)
        lcp.Add(cp)
        cp = New ColumnProperty("CITY_NAME", System.Type.GetType("System.String"))
        t.Columns.Add(cp.ColumnLabel, cp.DataType)
        lcp.Add(cp)
        cp = New ColumnProperty("CITY_ID", System.Type.GetType("System.Int64"))
        t.Columns.Add(cp.ColumnLabel, cp.DataType)
        lcp.Add(cp)
        ' Styling runs after the helper columns exist, since ApplyCustomStyleDG1 looks up LINEA,
        ' PERMITIDO and CITY_NAME by name.
        SetResources()
        ApplyCustomStyleDG1()
    End Sub

    Private Sub SetResources()
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rsx.GetString("TmtCustomersInterfaceNameFrm")
            ChkSkip.Text = rsx.GetString("TmtInterfaceChkSkipLbl")
        End Using
    End Sub

    ''' <summary>
    ''' The form is forced to maximized both on first load and every time it is activated.
    ''' </summary>
    Private Sub InterfaceCustomersForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub InterfaceCustomersForm2_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Reads the whole sheet through OLE DB into t and binds it to the grid; with a missing file it
    ''' only shows an alert, leaving t unchanged.
    ''' </summary>
    Private Sub loadRangeFromXls(ByVal sFileName As String, ByVal sSheetName As String, ByVal sFileExt As String)
        Try
            If System.IO.File.Exists(sFileName) Then
                Dim cnStr As String = ""
                ' The "xlsx" path uses the ACE provider with HDR=Yes, so the first sheet row
                ' supplies the column names (NIT, NOMBRE, CIUDAD and so on) that the rest of the
                ' form looks up by name; any other extension goes to the Jet provider.
                If sFileExt = "xlsx" Then
                    cnStr = "Provider=Microsoft.ACE.OLEDB.12.0; " & _
                                "Data Source=" & sFileName & "; " & _
                                "Extended Properties=""Excel 12.0 Xml;" & _
                                "HDR=Yes"";"
                Else
                    cnStr = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; " & _
                                "Extended Properties=Excel 8.0;"
                End If
                Dim cn As New System.Data.OleDb.OleDbConnection(cnStr)
                ' The sheet name is placed inside square brackets as the table name of the query.
                Dim sqlStr As String = "SELECT * FROM [" & sSheetName & "]"
                Dim da As New System.Data.OleDb.OleDbDataAdapter(sqlStr, cn)
                Dim ds As New DataSet()
                ' Fill opens and closes the connection by itself; the sheet's rows end up in the
                ' first table of ds.
                da.Fill(ds)
                cn.Close()
                t = ds.Tables(0)
                Cursor.Current = Cursors.WaitCursor
                ' The grid's DataSource is cleared before it is set again so the grid rebinds to
                ' the new table.
                Me.DataGridView1.DataSource = Nothing
                Me.DataGridView1.DataSource = t
            Else
                Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
                    MsgBox(rsx.GetString("TmtInterfaceFileNotFoundAlert") & sFileName, MsgBoxStyle.Exclamation)
                End Using
            End If
        Catch ex As Exception
            ' Any failure here, such as a bad provider or sheet name, reaches Initialize's caller
            ' unchanged.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows one column and sets its header, width, display position, read-only state and
    ''' alignment; the named column must exist in the bound table.
    ''' </summary>
    Private Sub ApplyCustomStyleDColumn(ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True, Optional Align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft)
        Me.DataGridView1.Columns(ColumnName).Visible = True
        Me.DataGridView1.Columns(ColumnName).HeaderText = Header
        Me.DataGridView1.Columns(ColumnName).Width = Width
        Me.DataGridView1.Columns(ColumnName).DisplayIndex = Index
        Me.DataGridView1.Columns(ColumnName).ReadOnly = IsReadOnly
        Me.DataGridView1.Columns(ColumnName).DefaultCellStyle.Alignment = Align
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' All columns are hidden first, so only the fourteen listed below are visible, in the
        ' order of their display indexes 0 to 13.
        For Each dc As DataGridViewColumn In DataGridView1.Columns
            dc.Visible = False
        Next
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            ApplyCustomStyleDColumn("LINEA", " ", 30, 0)
            ApplyCustomStyleDColumn("NIT", rsx.GetString("TmtCustomersUidLbl"), 80, 1)
            ApplyCustomStyleDColumn("NOMBRE", rsx.GetString("TmtCustomersNameLbl"), 120, 2)
            ApplyCustomStyleDColumn("CONTACTO", rsx.GetString("TmtCustomersContactLbl"), 140, 3)
            ApplyCustomStyleDColumn("CIUDAD", rsx.GetString("TmtCity_CodeLbl"), 120, 4)
            ApplyCustomStyleDColumn("CITY_NAME", rsx.GetString("TmtCityNameLbl"), 140, 5)
            ApplyCustomStyleDColumn("DIRECCION", rsx.GetString("TmtCustomersAddressLbl"), 100, 6)
            ApplyCustomStyleDColumn("TELEFONO_1", rsx.GetString("TmtCustomersPhone1Lbl"), 120, 7, True, DataGridViewContentAlignment.MiddleRight)
            ApplyCustomStyleDColumn("TELEFONO_2", rsx.GetString("TmtCustomersPhone2Lbl"), 120, 8, True, DataGridViewContentAlignment.MiddleRight)
            ApplyCustomStyleDColumn("CORREO_ELECTRONICO", rsx.GetString("TmtCustomersEmailLbl"), 120, 9)
            ApplyCustomStyleDColumn("ESTADO", rsx.GetString("TmtCustomersStateLbl"), 60, 10)
            ApplyCustomStyleDColumn("CODIGO", rsx.GetString("TmtCustomersCodeLbl"), 60, 11)
            ApplyCustomStyleDColumn("EAN_13", rsx.GetString("TmtCustomersEan13Lbl"), 80, 12)
            ApplyCustomStyleDColumn("PERMITIDO", rsx.GetString("TmtInterfaceAllowedLbl"), 80, 13)
        End Using
    End Sub

    ''' <summary>
    ''' Clears the NIT set so a second Show starts duplicate detection from scratch.
    ''' </summary>
    Private Sub LoadMoves()
        If htCustomers Is Nothing Then
        Else
            htCustomers.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Allows continuing when no row failed, or when rows failed and the user ticked ChkSkip to
    ''' skip them.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        If ht_DgError.Count > 0 Then
            If ChkSkip.Checked = True Then
                Return True
            End If
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shadows the base Show so that showing the form always starts validation right after the
    ''' window appears.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        LoadMoves()
        ProcessValidate()
    End Sub

    ''' <summary>
    ''' Builds the lookup tables, validates every data row and writes the summary into LbResult.
    ''' </summary>
    Private Sub ProcessValidate()
        Try
            Cursor.Current = Cursors.WaitCursor
            Me.PnlProgress.Visible = True
            Me.Refresh()
            ' The error table is replaced on each run, so errors from an earlier run don't carry
            ' over.
            ht_DgError = New Hashtable()

            Dim ok As Boolean = False
            Dim cValids As Integer = 0
            Dim resultInsert = True
            Dim lsIds As New List(Of Integer)()
            Dim l As Integer
            Dim tsx As TMT_CITIES
            ' The maximum is the row count plus one; the bar advances once per validated row.
            ProgressBar1.Maximum = DataGridView1.Rows.Count + 1
            ProgressBar1.Value = 0
            LblProgressBar.Text = "Querying Cities..."
            LblProgressBar.Refresh()
            htsCities.Clear()
            ' If two cities share a CIT_CODE, the first one returned is kept and later ones are
            ' ignored.
            For Each tsx In Me.TmtCitiesDao.GetCListMassive()
                If Not htsCities.ContainsKey(tsx.CIT_CODE) Then
                    htsCities.Add(tsx.CIT_CODE, tsx)
                End If
            Next
            LblProgressBar.Text = "Querying Customers..."
            LblProgressBar.Refresh()
            htsCustomers.Clear()
            Dim itCst As TMT_CUSTOMERS_INT
            ' Only customers of the current owner (ctx.Owner.OWN_ID) count as already existing.
            For Each itCst In Me.TmtCustomersDao.GetListInterface(ctx.Owner.OWN_ID)
                If Not htsCustomers.ContainsKey(itCst.CST_UID) Then
                    htsCustomers.Add(itCst.CST_UID, itCst)
                End If
            Next
            ' The loop stops at Count - 2, leaving out the grid's last row; the summary below uses
            ' Count - 1 for the same reason.
            For l = 0 To DataGridView1.Rows.Count - 2
                LblProgressBar.Text = "Validating Customers ( " + l.ToString + " ) ..."
                LblProgressBar.Refresh()
                Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
                    ' Each row is first marked as allowed and numbered from 1; AddDgError later
                    ' overwrites the mark on a failure.
                    DataGridView1.Rows(l).Cells("PERMITIDO").Value = rsx.GetString("TmtInterfaceAllowedAlert")
                    DataGridView1.Rows(l).Cells("LINEA").Value = l + 1
                End Using
                ok = ValidateFields(l)
                If ok Then
                    cValids = cValids + 1
                End If
                ProgressBar1.Value += 1
            Next
            Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
                If ht_DgError.Count = 0 Then
                    ' With no failures, the message reports Count - 1 rows read, e.g. 11 grid rows
                    ' give 10.
                    LbResult.Text = rsx.GetString("TmtInterfaceReadRecord1Msg") & DataGridView1.Rows.Count - 1 & rsx.GetString("TmtInterfaceReadRecord2Msg")
                    LbResult.ForeColor = Color.Green
                    ChkSkip.Visible = False
                Else
                    ' With failures, the message joins the number of failed rows and the number of
                    ' rows read, e.g. 3 of 10, and ChkSkip appears so the user may accept the file
                    ' anyway.
                    LbResult.Text =
                        rsx.GetString("TmtInterfaceReadRecord3Msg") & ht_DgError.Count & rsx.GetString("TmtInterfaceReadRecord4Msg") & DataGridView1.Rows.Count - 1 & rsx.GetString("TmInterfaceReadRecord5Msg")
                    LbResult.ForeColor = Color.Red
                    ChkSkip.Visible = True
                End If
            End Using
        Catch ex As Exception
            ' The error is rethrown as a plain Exception carrying only the message, so callers
            ' cannot catch it by its original type.
            Throw New Exception(ex.Message)
        Finally
            ' The finally block restores the cursor and hides the progress panel whether or not
            ' validation failed.
            Cursor.Current = Cursors.Default
            Me.PnlProgress.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Validates one grid row, records the first failing rule through AddDgError, and fills
    ''' CITY_NAME and CITY_ID when the city is found.
    ''' </summary>
    Private Function ValidateFields(ByVal i As Long) As Boolean
        Dim ok As Boolean = True
        Dim vName As String = ""
        Dim vContact As String = ""
        Dim vCity As String = ""
        Dim vAddress As String = ""
        Dim vPhone1 As String = ""
        Dim vPhone2 As String = ""
        Dim vEmail As String = ""
        Dim vStatus As String = ""
        ' Length limits: 128 for name, contact, address and email, 32 for phones, 18 for the city
        ' code.
        Dim maxLength As Integer = 128
        Dim maxLength2 As Integer = 32
        Dim maxLength3 As Integer = 18
        ' Null cells from the sheet (DBNull) leave the matching variable as an empty string, so
        ' the checks below never see DBNull.
        If DataGridView1.Rows(i).Cells("NOMBRE").Value IsNot DBNull.Value Then
            vName = DataGridView1.Rows(i).Cells("NOMBRE").Value
        End If
        If DataGridView1.Rows(i).Cells("CONTACTO").Value IsNot DBNull.Value Then
            vContact = DataGridView1.Rows(i).Cells("CONTACTO").Value
        End If
        If DataGridView1.Rows(i).Cells("CIUDAD").Value IsNot DBNull.Value Then
            vCity = DataGridView1.Rows(i).Cells("CIUDAD").Value
        End If
        If DataGridView1.Rows(i).Cells("DIRECCION").Value IsNot DBNull.Value Then
            vAddress = DataGridView1.Rows(i).Cells("DIRECCION").Value
        End If
        If DataGridView1.Rows(i).Cells("TELEFONO_1").Value IsNot DBNull.Value Then
            vPhone1 = DataGridView1.Rows(i).Cells("TELEFONO_1").Value
        End If
        If DataGridView1.Rows(i).Cells("TELEFONO_2").Value IsNot DBNull.Value Then
            vPhone2 = DataGridView1.Rows(i).Cells("TELEFONO_2").Value
        End If
        If DataGridView1.Rows(i).Cells("CORREO_ELECTRONICO").Value IsNot DBNull.Value Then
            vEmail = DataGridView1.Rows(i).Cells("CORREO_ELECTRONICO").Value
        End If
        If DataGridView1.Rows(i).Cells("ESTADO").Value IsNot DBNull.Value Then
            vStatus = DataGridView1.Rows(i).Cells("ESTADO").Value
        End If

        Dim vUid As String
        ' The NIT check tests for Nothing rather than DBNull; a DBNull cell passes, becomes an
        ' empty string through ToString, and is then flagged as empty by ValidateUid.
        If DataGridView1.Rows(i).Cells("NIT").Value IsNot Nothing Then
            vUid = DataGridView1.Rows(i).Cells("NIT").Value.ToString()

            ' A NIT already seen earlier in the sheet is flagged as repeated (code 3) and the row
            ' stops here; two blank NITs count as a repeat the second time.
            If Not htCustomers.Contains(vUid) Then
                htCustomers.Add(vUid, DataGridView1.Rows(i).DataBoundItem())
                ' ValidateUid may flag the NIT as existing, but the checks below still run on the
                ' row.
                ok = ValidateUid(vUid, i)
            Else
                AddDgError(i, True, "NIT", True, 3)
                Return False
            End If
        Else
            AddDgError(i, True, "NIT", True, 1)
            Return False
        End If
        'Req
        If vName.Trim = "" Then
            AddDgError(i, True, "NOMBRE", False, 1)
            Return False
        End If
        'MaxLength
        If vName.Length > maxLength Then
            AddDgError(i, True, "NOMBRE", False, 2)
            Return False
        End If
        'Req
        If vCity.Trim = "" Then
            AddDgError(i, True, "CIUDAD", False, 1)
            Return False
        End If
        'CodeCity
        If vCity.Length > maxLength3 Then
            AddDgError(i, True, "CIUDAD", False, 2)
            Return False
        End If
        Dim vCityObj As TMT_CITIES = Nothing
        ' The city code must match a CIT_CODE key exactly; e.g. a code present in the sheet but
        ' absent from the cities table yields code 3.
        If htsCities.ContainsKey(vCity) Then
            vCityObj = htsCities.Item(vCity)
        End If
        If vCityObj Is Nothing Then
            AddDgError(i, True, "CIUDAD", False, 3)
            Return False
        Else
            ' Once resolved, the city name and id are written into the helper columns so they
            ' travel back in t.
            DataGridView1.Rows(i).Cells("CITY_NAME").Value = vCityObj.CIT_NAME
            DataGridView1.Rows(i).Cells("CITY_ID").Value = vCityObj.CIT_ID
        End If
        'Req
        If (vStatus.Trim = "") Or (vStatus.Length <> 1) Then
            AddDgError(i, True, "ESTADO", False, 1)
            Return False
        End If
        If Not (vStatus = "A" Or vStatus = "I") Then
            AddDgError(i, True, "ESTADO", False, 2)
            Return False
        End If
        'MaxLength
        If (vContact.Trim <> "") AndAlso (vContact.Length > maxLength) Then
            AddDgError(i, True, "CONTACTO", False, 1)
            Return False
        End If
        'MaxLength
        If (vAddress.Trim <> "") AndAlso (vAddress.Length > maxLength) Then
            AddDgError(i, True, "DIRECCION", False, 1)
            Return False
        End If
        'ValidPhone
        'MaxLength
        If (vPhone1.Trim <> "" AndAlso (Not Util.ValidatePhone(vPhone1))) _
            Or (vPhone1.Length > maxLength2) Then
            AddDgError(i, True, "TELEFONO_1", False, 1)
            Return False
        End If
        'ValidPhone
        'MaxLength
        If (vPhone2.Trim <> "" AndAlso (Not Util.ValidatePhone(vPhone2))) Or (vPhone2.Length > maxLength2) Then
            AddDgError(i, True, "TELEFONO_2", False, 1)
            Return False
        End If
        'ValidEmail
        'MaxLength
        If (vEmail.Trim <> "" AndAlso (Not Util.ValidateEmail(vEmail))) Or (vEmail.Length > maxLength) Then
            AddDgError(i, True, "CORREO_ELECTRONICO", False, 1)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Flags an empty NIT (code 1) or one already present among the owner's customers (code 2, with
    ''' the existing CST_UID put into the message).
    ''' </summary>
    Private Function ValidateUid(ByVal vUid As String, ByVal i As Long) As Boolean
        Try
            If vUid Is DBNull.Value Or vUid = "" Then
                AddDgError(i, True, "NIT", False, 1)
                Return False
            End If
            Dim it As TMT_CUSTOMERS_INT = Nothing
            If htsCustomers.Contains(vUid) Then
                it = htsCustomers.Item(vUid)
            End If
            If it IsNot Nothing Then
                AddDgError(i, True, "NIT", False, 2, it.CST_UID)
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Records a failed row and marks it in the grid: the row is kept once in ht_DgError, PERMITIDO
    ''' gets the not-allowed text, and the offending cell gets a color and a tooltip; with Result
    ''' False nothing happens.
    ''' </summary>
    Private Sub AddDgError(ByVal RowIndex As Integer, ByVal Result As Boolean, ByVal ColumnName As String, Optional ByVal Alert As Boolean = False, Optional ByVal CodeError As Integer = 0, Optional ByVal Msg As String = "")
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            If Result Then
                ' Keyed by row index, so several failures on one row still count as a single
                ' failed row.
                If Not ht_DgError.ContainsKey(RowIndex) Then
                    ht_DgError.Add(RowIndex, DataGridView1.Rows(RowIndex))
                End If
                'Se cambia el estado de validación para la columna  que se validó y se adiciona un aviso en el campo resultado
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Value = rsx.GetString("TmtInterfaceNotAllowedAlert")
                'Se cambia el estilo de la fila que no cumpla con las validaciones
                If Alert = True Then
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightSalmon
                Else
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightGray
                End If
                Dim msgerror As String = ""
                ' The tooltip text is picked by column and error code; a combination not listed
                ' here leaves an empty tooltip.
                Select Case ColumnName
                    Case "NIT"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceUidEmptyAlert")
                            Case 2
                                ' For an existing NIT the message is the resource text followed by
                                ' the existing CST_UID and ")."; e.g. Msg "900" gives the text,
                                ' then "900).".
                                msgerror = rsx.GetString("TmtCustomersInterfaceUidExistsAlert") + Msg + ")."
                            Case 3
                                msgerror = rsx.GetString("TmtCustomersInterfaceUidRepeatAlert")
                        End Select
                    Case "NOMBRE"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNameEmptyAlert")
                            Case 2
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "CONTACTO"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "CIUDAD"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceCityEmptyAlert")
                            Case 2
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                            Case 3
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotExistAlert")
                        End Select
                    Case "DIRECCION"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "TELEFONO_1"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "TELEFONO_2"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "CORREO_ELECTRONICO"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceNotValidAlert")
                        End Select
                    Case "ESTADO"
                        Select Case CodeError
                            Case 1
                                msgerror = rsx.GetString("TmtCustomersInterfaceStateEmptyAlert")
                            Case 2
                                msgerror = rsx.GetString("TmtCustomersInterfaceStateNotValidAlert")
                        End Select
                End Select
                DataGridView1.Rows(RowIndex).Cells("LINEA").Style.BackColor = Color.LightGray
                'Se adiciona un tooltip con el error de validación
                DataGridView1.Rows(RowIndex).Cells(ColumnName).ToolTipText = msgerror
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Style.BackColor = Color.Orange
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns the caller's hashtable with the current table and column list under "table" and
    ''' "ColumnsProperties".
    ''' </summary>
    Public Function GetParametros() As Hashtable
        ' Old entries are removed first because Hashtable.Add throws on a key that already exists,
        ' so repeated calls would fail without it.
        If parametros.ContainsKey("table") Then
            parametros.Remove("table")
        End If
        If parametros.ContainsKey("ColumnsProperties") Then
            parametros.Remove("ColumnsProperties")
        End If
        Dim cp As ColumnProperty
        For Each cp In lcp
            Dim l = cp.ColumnLabel
            ' Only the PERMITIDO column property has Update called on it; the other three are
            ' returned as they are.
            If l = "PERMITIDO" Then
                cp.Update(cp)
            End If
        Next
        parametros.Add("table", t)
        parametros.Add("ColumnsProperties", lcp)
        Return parametros
    End Function
End Class
