Imports System.IO
Imports System.Data.OleDb
Imports FensaLia
Public Class SelectOrderByFileForm1
    Private ctx As SecurityContext

    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private parameters As Hashtable = New Hashtable
    Private TypeFile As String = ""
    Public t As DataTable

    Private l As List(Of VOB_OUTBOUND_ORDERS_VO1)

    Dim ListOrderIds As String = String.Empty

    Private lcp As List(Of ColumnProperty)

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Setea los recursos (textos) del formulario en el idioma seleccionado
    ''' </summary>
    Private Sub SetResources()
        Using RsxResources As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Name = RsxResources.GetString("TmtSelectOrderByFileFrm")
            LblTitle.Text = RsxResources.GetString("TmtSelectOrderByFileTitleLbl")
            BtnReview.Text = RsxResources.GetString("AppReviewBtn")
            BtnView.Text = RsxResources.GetString("AppViewBtn")
            BtnSelect.Text = RsxResources.GetString("AppSelectBtn")
            GrpSelectFile.Text = RsxResources.GetString("TmtSelectOrderByFileGrpSelectFileLbl")
            GrpSelectSheet.Text = RsxResources.GetString("TmtSelectOrderByFileGrpSelectSheetLbl")
            LblInfoFiles.Text = RsxResources.GetString("TmtSelectOrderByFileInfoFilesLbl")
            LblPathMenu.Text = RsxResources.GetString("TmtSelectOrderByFilePathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Comprueba, carga y valida el archivo
    ''' </summary>
    Private Sub ValidateFile()

        '1. seleccionamos el archivo
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog

        With openFileDialog1
            .InitialDirectory = "c:\"
            .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so "All files" is preselected and non-Excel files can be
            ' chosen; IsEnableFile filters them later.
            .FilterIndex = 2
            .RestoreDirectory = True
        End With

        '2. Validar archivo
        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                TxtBook.Text = openFileDialog1.FileName

                '3.Carga los datos del libro en el combo. para almacenamiento.
                TxtBook.Text = openFileDialog1.FileName

                ' SafeFileName has no path, so dots in folder names cannot affect the extension.
                Dim tempNames As String = openFileDialog1.SafeFileName.ToString()

                'GET FILE TYPE
                Dim tempArr() As String = tempNames.Split(".")
                ' The extension is the text after the last dot: "orders.xlsx" gives "xlsx". A name
                ' with no dot yields the whole name, which IsEnableFile then rejects.
                TypeFile = tempArr(tempArr.Length - 1)

                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                    MessageBox.Show(langRsx.GetString("TmtInterfaceReadAlert") + ex.Message, langRsx.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Using
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        '1. Comprueba y carga el archivo.
        ValidateFile()
    End Sub

    ''' <summary>
    ''' COMPRUEBA SI EL TIPO DE ARCHIVO SELECCIONADO PERMITA CARGUE
    ''' </summary>
    ''' <param name="sFileExt">Nombre del archivo para validar la extensión</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsEnableFile(ByVal sFileExt As String) As Boolean
        Dim AlertMsg As String = ""
        Dim Validation As Boolean = True
        Dim arrFile As String() = New String() {"xls", "xlsx"}

        Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)

            ' The comparison lowercases the extension, so "XLS" passes here.
            If arrFile.Contains(sFileExt.ToLower) = False Then
                AlertMsg += langRsx.GetString("TmtInterfaceInvalidFileAlert") & vbLf
                Validation = False
            End If

            If Not Validation Then
                MessageBox.Show(AlertMsg, langRsx.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using

        Return Validation
    End Function

    ''' <summary>
    ''' FUNCION PARA IMPORTAR DESDE UN ARCHIVO EXCEL LOS DATOS DEL PRODUCTO
    ''' </summary>
    ''' <param name="sFileName"></param>
    ''' <param name="sFileExt"></param>
    ''' <remarks></remarks>
    Private Sub ImportExcel(ByVal sFileName As String, ByVal sFileExt As String)
        Try

            ' The sheet list is cleared before any check, so sheets of a previously chosen
            ' workbook never remain, even if the new file is missing or rejected.
            CmbSheet.Items.Clear()
            '4. Si el archivo existe cargamos en el combo las hojas del libro Excel
            If File.Exists(sFileName) Then
                Dim ConnectionString As String = ""

                If IsEnableFile(sFileExt) Then
                    ' For .xlsx the ACE provider is used with HDR=Yes, so the first sheet row
                    ' supplies the column names N_PEDIDO and N_ORDER. Every other accepted
                    ' extension goes to Jet.
                    If sFileExt.ToLower = "xlsx" Then
                        'Microsoft.ACE.OLEDB.12.0 = For .xlsx
                        ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        'Microsoft.Jet.OLEDB.4.0 for .xls
                        ConnectionString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If

                    Using myConnection As New OleDbConnection(ConnectionString)
                        myConnection.Open()

                        ' The restriction array is catalog, schema, table name, table type. Only
                        ' the type is set, so all table entries of the workbook are listed.
                        Using schemaTable As System.Data.DataTable = myConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                            For Each row As DataRow In schemaTable.Rows
                                CmbSheet.Items.Add(row("TABLE_NAME"))
                                'Seleccionar la plantilla oficial por defecto
                                If row("TABLE_NAME") = "TplOutboundorders" Then
                                    CmbSheet.SelectedItem = row("TABLE_NAME")
                                End If

                            Next
                        End Using

                    End Using
                Else
                    ' A rejected extension clears the path and the sheet list, so no later step
                    ' reads the rejected file.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(ex.Message, langRsx.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' CAPTURA Y RETORNA LOS PARÁMETROS NECESARIOS PARA EL PROCESAMIENTO
    ''' DE LOS DATOS DESDE EL ARCHIVO DE EXCEL
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetParameters() As Hashtable
        ' Hashtable.Add throws on an existing key, and this runs on every View, so old entries are
        ' removed first.
        If parameters.ContainsKey("tipoArchivo") Then
            parameters.Remove("tipoArchivo")
        End If
        If parameters.ContainsKey("archivo") Then
            parameters.Remove("archivo")
        End If
        If parameters.ContainsKey("hoja") Then
            parameters.Remove("hoja")
        End If
        parameters.Add("tipoArchivo", TypeFile)
        parameters.Add("archivo", TxtBook.Text)
        parameters.Add("hoja", CmbSheet.Text)

        Return parameters
    End Function

    ''' <summary>
    ''' FUNCION QUE PERMITE HACER UNA VALIDACION GENERAL DE
    ''' LOS CAMPOS DE LECTURA DEL EXCEL ANTES DE REALIZAR CUALQUIER COSA
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidateConstrains() As Boolean
        Dim msg As String = ""
        Dim bContinuar As Boolean = True

        Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)

            If TxtBook.Text = "" Then
                ' Each failing check overwrites msg, so only the last failing check's message is
                ' shown. Example: an empty path also fails File.Exists, so the file-not-found text
                ' appears.
                msg = langRsx.GetString("TmtOutboundOrdersInterfaceBookAlertBtn")
                bContinuar = False
            End If

            If Not File.Exists(TxtBook.Text) Then
                msg = langRsx.GetString("TmtOutboundOrdersInterfaceFileNoExitsAlertBtn")
                bContinuar = False
            End If

            If CmbSheet.Text = "TplOutboundorders" Then
                msg = langRsx.GetString("TmtOutboundOrdersInterfaceSheetAlertBtn")
                bContinuar = False
            End If

            If Not bContinuar Then
                MessageBox.Show(msg, langRsx.GetString("TmtOutboundOrdersInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        End Using
        Return bContinuar
    End Function

    Private Sub SelectOrderByFileForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnView_Click(sender As Object, e As EventArgs) Handles BtnView.Click
        Try
            '1. Obtiene los parámetros necesarios para iniciar el proceso de  interfas
            '   desde el excel. 
            parameters = GetParameters()

            '2. Cargar los datos a la tabla de datos 
            t = New DataTable

            If (CStr(parameters.Item("tipoArchivo")).ToLower = "xls" Or CStr(parameters.Item("tipoArchivo")).ToLower = "xlsx") Then
                'Carga los datos desde un archivo XLS en una tabla desde la hoja seleccionada
                loadRangeFromXls(parameters.Item("archivo"), parameters.Item("hoja"), parameters.Item("tipoArchivo"))
            End If

            'Add the line and allowed status columns, in this order
            lcp = New List(Of ColumnProperty)

            ' LINEA and PERMITIDO must be added after loadRangeFromXls, because that call replaces
            ' t. They must also exist before ProcessValidate, because AddDgError writes to both
            ' cells. Since the grid is already bound to t, the new columns show up in it.
            Dim cpLinea As New ColumnProperty("LINEA", Type.GetType("System.Int64"))
            t.Columns.Add(cpLinea.ColumnLabel, cpLinea.DataType)
            lcp.Add(cpLinea)

            Dim cpPermitido As New ColumnProperty("PERMITIDO", Type.GetType("System.String"))
            t.Columns.Add(cpPermitido.ColumnLabel, cpPermitido.DataType)
            lcp.Add(cpPermitido)

            SetResources()
            ApplyCustomStyleDG1()

            ProcessValidate()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Función de uso interno para cargar los datos desde un archivo xls, xlsx
    ''' </summary>
    ''' <param name="sFileName"></param>
    ''' <param name="sSheetName"></param>
    ''' <param name="sFileExt"></param>
    ''' <remarks></remarks>
    Private Sub loadRangeFromXls(ByVal sFileName As String, ByVal sSheetName As String, ByVal sFileExt As String)
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Try
            If File.Exists(sFileName) Then
                Dim con As OleDbConnection
                Dim sqlCmd As String
                Dim conString As String
                conString = ""
                If sFileExt.ToLower = "xlsx" Then
                    'Microsoft.ACE.OLEDB.12.0 = For .xlsx
                    conString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                Else
                    'Microsoft.Jet.OLEDB.4.0 for .xls
                    conString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                End If

                con = New OleDbConnection(conString)
                ' The sheet name comes from the schema list and is bracketed so that names with
                ' spaces or "$" can be queried.
                sqlCmd = "SELECT * FROM [" & sSheetName & "]"
                da = New OleDbDataAdapter(sqlCmd, con)
                ds = New DataSet
                da.Fill(ds)
                con.Close()

                'Load the data to the table from data
                t = ds.Tables(0)

                'Cambia el puntero a wait cursor
                Cursor.Current = Cursors.WaitCursor
                'Asigna como fuente de datos del DataGrid1 la tabla actual
                DataGridView1.DataSource = Nothing
                ' Clearing DataSource first makes the grid rebuild its columns for the new table
                ' instead of keeping the old ones.
                DataGridView1.DataSource = t
            Else
                Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                    MsgBox(langRsx.GetString("TmtInterfaceFileNotFoundAlert") & sFileName, MsgBoxStyle.Exclamation)
                End Using
            End If
        Catch ex As Exception
            Using langRsx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(langRsx.GetString("TmtInterfaceReadAlert") + ex.Message, langRsx.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' FUNCION PARA APLICAR CONFIGURACION (TITULO DE GRILLAS, TAMAÑOS DE COLUMNAS LENGUAJE, ETC)
    ''' AL DATAGRID DEL EXCEL
    ''' </summary>
    ''' <param name="ColumnName">nombre de la columna</param>
    ''' <param name="Header">titulo de la columna</param>
    ''' <param name="Width">ancho de la columna</param>
    ''' <param name="Index">orden de la columna</param>
    ''' <param name="IsReadOnly">si esta habilitada</param>
    ''' <param name="Align">alineacion de la columna, izquierda por defecto</param>
    ''' <remarks></remarks>
    Private Sub ApplyCustomStyleDColumn(ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer, Optional ByVal IsReadOnly As Boolean = True, Optional ByVal Align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft)
        ' The sheet must contain a column with this exact name; otherwise the lookup fails.
        DataGridView1.Columns(ColumnName).Visible = True
        DataGridView1.Columns(ColumnName).HeaderText = Header
        DataGridView1.Columns(ColumnName).Width = Width
        DataGridView1.Columns(ColumnName).DisplayIndex = Index
        DataGridView1.Columns(ColumnName).ReadOnly = IsReadOnly
        DataGridView1.Columns(ColumnName).DefaultCellStyle.Alignment = Align
    End Sub

    ''' <summary>
    ''' Aplica la configuración para cada una de las columnas de
    ''' acuerdo al grid de pedidos que se va a importar
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ApplyCustomStyleDG1()
        ' Every column is hidden first, so only N_PEDIDO and N_ORDER are shown. LINEA and
        ' PERMITIDO stay hidden even though they are still written to.
        For Each dgc As DataGridViewColumn In DataGridView1.Columns
            dgc.Visible = False
        Next

        Using rsxLng As New System.Resources.ResXResourceSet(My.Resources.langFile)
            ApplyCustomStyleDColumn("N_PEDIDO", rsxLng.GetString("TobOutboundOrdersIdLbl"), 120, 1)
            ApplyCustomStyleDColumn("N_ORDER", rsxLng.GetString("TobOutboundOrdersDocumentLbl"), 120, 2)
        End Using
    End Sub
    Public Overloads Sub Show()
        MyBase.Show()
    End Sub
    ''' <summary>
    ''' Validates information
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ProcessValidate()
        Try

            Cursor.Current = Cursors.WaitCursor
            Refresh()

            Dim ValidateOK As Boolean
            Dim i As Integer

            ' The error table is rebuilt on every validation, so row indices from an earlier sheet
            ' or file are not kept. Its keys are grid row indices.
            InterfaceOutboundOrdersModule.ht_DgError = New Hashtable

            ValidateOK = False 'Para estados de validación

            'Se cuentan los ítems válidos
            i = 0
            Dim Continuar As Boolean = True

            Dim typeList As New List(Of Integer)

            ' Reset so that pressing View again does not append to the previous list.
            ListOrderIds = String.Empty

            ' Rows.Count - 2 skips the grid's trailing new-row placeholder. With no data rows the
            ' loop does not run, ListOrderIds stays empty and the count shows 0.
            For Y As Integer = 0 To DataGridView1.Rows.Count - 2

                ValidateOK = ValidateFields(Y)

                If ValidateOK Then
                    i += 1

                    If ListOrderIds <> String.Empty Then
                        ListOrderIds = ListOrderIds & ","
                    End If

                    ' A row's N_PEDIDO is collected only when its N_ORDER passed the check.
                    ' Example: N_PEDIDO 10, 11, 12 with row 11 lacking N_ORDER gives "10,12".
                    ListOrderIds = ListOrderIds & DataGridView1.Rows(Y).Cells("N_PEDIDO").Value

                End If

            Next Y

            'Se muestra el número de ítems válidos
            Using rsxLng As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Shows how many rows passed validation, which equals the number of identifiers in
                ' ListOrderIds.
                TlsDgvCount.Text = rsxLng.GetString("SelectOrderByFileNumLbl") & i
            End Using

        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace are dropped.
            Throw New Exception(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Validates the required fields
    ''' </summary>
    ''' <param name="i"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateFields(ByVal i As Long) As Boolean
        Dim Validate As Boolean = True
        Dim sOrderId As String = ""
        Dim sOrderNumber As String = ""

        ' DBNull cells are left as the empty string. Other values are converted to String
        ' implicitly.
        If DataGridView1.Rows(i).Cells("N_PEDIDO").Value IsNot DBNull.Value Then sOrderId = DataGridView1.Rows(i).Cells("N_PEDIDO").Value
        If DataGridView1.Rows(i).Cells("N_ORDER").Value IsNot DBNull.Value Then sOrderNumber = DataGridView1.Rows(i).Cells("N_ORDER").Value

        'Check that the order number is not empty
        If sOrderNumber.Trim = "" Then
            ' Result True records the error. Alert False colours the cell light gray, and code 1
            ' selects the empty-order tooltip.
            AddDgError(i, True, "N_ORDER", False, 1) 'Insert in error table
            Validate = False
        End If

        Return Validate
    End Function

    ''' <summary>
    ''' Adds the validation errors
    ''' </summary>
    ''' <param name="RowIndex"></param>
    ''' <param name="Result"></param>
    ''' <param name="ColumnName"></param>
    ''' <param name="Alert"></param>
    ''' <param name="CodeError"></param>
    ''' <param name="Msg"></param>
    ''' <remarks></remarks>
    Private Sub AddDgError(ByVal RowIndex As Integer, ByVal Result As Boolean, ByVal ColumnName As String, Optional ByVal Alert As Boolean = False, Optional ByVal CodeError As Integer = 0, Optional ByVal Msg As String = "")
        Using rsxlng As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Dim TooltipText As String

            If Result Then 'add to the error table
                ' The guard stops a row with several errors from being added twice; Hashtable.Add
                ' throws on a duplicate key.
                If Not InterfaceOutboundOrdersModule.ht_DgError.ContainsKey(RowIndex) Then
                    InterfaceOutboundOrdersModule.ht_DgError.Add(RowIndex, DataGridView1.Rows(RowIndex))
                End If

                'Allow column
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Value = rsxlng.GetString("TmtInterfaceNotAllowedAlert")

                If Alert Then  'Alert
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightSalmon
                Else ' Error
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightGray
                End If


                'Global error validations
                TooltipText = ""
                Select Case ColumnName
                    Case "N_ORDER" 'No empty order number
                        Select Case CodeError
                            Case 1
                                TooltipText = rsxlng.GetString("TobOutboundOrdersInterfaceOrderEmptyAlert")
                        End Select

                End Select

                DataGridView1.Rows(RowIndex).Cells("LINEA").Style.BackColor = Drawing.Color.LightGray
                DataGridView1.Rows(RowIndex).Cells(ColumnName).ToolTipText = TooltipText
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Style.BackColor = Drawing.Color.Orange

            End If
        End Using

    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click

        Try
            Cursor = Cursors.WaitCursor
            ' DialogResult is set only after the orders are fetched, so if the lines below throw
            ' the dialog stays open and l keeps its previous value.

            Dim OrderArray() As String = ListOrderIds.Split(",")

            ' VB array bounds are upper indices, so Count - 1 gives exactly one slot per token.
            Dim OrderNumbers(OrderArray.Count - 1) As Long

            For index As Integer = 0 To OrderArray.Count - 1
                ' Each token is converted to Long here. A token that does not convert raises an
                ' exception, which is shown by ShowError.
                OrderNumbers(index) = OrderArray(index)
            Next

            ' The owner comes from the security context passed to the constructor, so ctx must be
            ' set before Select is pressed.
            l = ServiceOutbound.VobOutboundOrderGetListIds(ctx.Owner.OWN_ID, OrderNumbers)

            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Returns the orders fetched by BtnSelect. If the dialog is closed any other way, this is
    ''' whatever l already held, Nothing on first use.
    ''' </summary>
    Public Overloads Function ShowDialog() As List(Of VOB_OUTBOUND_ORDERS_VO1)
        MyBase.ShowDialog()

        Return l
    End Function
End Class
