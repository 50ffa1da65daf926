' Loads one sheet of an Excel workbook into a DataTable, shows it in a grid, marks rows whose
' order number is empty and hands the table back to the caller. Initialize must run first: it
' reads the sheet, appends the extra columns and styles the grid. Show then runs ProcessValidate,
' which records each faulty row in the module-level InterfaceOutboundOrdersModule.ht_DgError.
' ValidateConstrains reads that table to decide whether the user may go on. GetParametros then
' returns the caller's own parameter Hashtable with the table and column list added.
Imports System.IO
Imports System.Data.OleDb
Imports FensaLia

Public Class SelectOrderByFileForm2

    Private ctx As SecurityContext
    ''' <summary>
    ''' Replaced by the caller's Hashtable in Initialize, so keys added by GetParametros land in the
    ''' caller's object.
    ''' </summary>
    Private parametros As New Hashtable
    Private lcp As List(Of ColumnProperty)
    ''' <summary>
    ''' Table bound to DataGridView1: the sheet's columns followed by the columns Initialize
    ''' appends. It is handed back under the "table" key.
    ''' </summary>
    Public t As DataTable

    ' Tablas temporales para componentes y UOM
    Private htsItems As New Hashtable
    Private htsUoms As New Hashtable

    ' Definimos 2 objetos para hacer el manejo de la infomación
    Private Context As ContextOutbound
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound

    ''' <summary>
    ''' Filled only by OrderSelect.
    ''' </summary>
    Private l As List(Of VOB_OUTBOUND_ORDERS_VO1)

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Context = New ContextOutbound

    End Sub

    ''' <summary>
    ''' Reads the keys "tipoArchivo", "archivo" and "hoja" from _parametros. The extension test
    ''' ignores case, so "XLSX" is accepted.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _parametros As Hashtable)
        ctx = _ctx
        parametros = _parametros
        ' The columns below are added to t, and t is only created by a successful load here. Any
        ' other tipoArchivo or a missing file leaves t unset, and the first Columns.Add then
        ' fails. A failed read throws from loadRangeFromXls.
        If LCase(parametros("tipoArchivo")) = "xls" Or LCase(parametros("tipoArchivo")) = "xlsx" Then
            loadRangeFromXls(parametros("archivo"), parametros("hoja"), parametros("tipoArchivo"))
        End If

        ' lcp keeps the appended columns in the same order they are added to t. GetParametros
        ' passes it on as "ColumnsProperties".
        lcp = New List(Of ColumnProperty)

        ' Each of these DataTable columns starts as DBNull in every loaded row. If the sheet
        ' already has a header with one of these names, Columns.Add throws a duplicate-name
        ' exception.
        Dim p1 As New ColumnProperty("LINEA", Type.GetType("System.Int64")) : t.Columns.Add(p1.ColumnLabel, p1.DataType) : lcp.Add(p1)
        Dim p2 As New ColumnProperty("PERMITIDO", Type.GetType("System.String")) : t.Columns.Add(p2.ColumnLabel, p2.DataType) : lcp.Add(p2)
        Dim p3 As New ColumnProperty("CIT_NAME", Type.GetType("System.String")) : t.Columns.Add(p3.ColumnLabel, p3.DataType) : lcp.Add(p3)
        Dim p4 As New ColumnProperty("CST_ID", Type.GetType("System.Int64")) : t.Columns.Add(p4.ColumnLabel, p4.DataType) : lcp.Add(p4)
        Dim p5 As New ColumnProperty("OBT_ID", Type.GetType("System.Int64")) : t.Columns.Add(p5.ColumnLabel, p5.DataType) : lcp.Add(p5)
        Dim p6 As New ColumnProperty("STR_ID", Type.GetType("System.Int64")) : t.Columns.Add(p6.ColumnLabel, p6.DataType) : lcp.Add(p6)
        Dim p7 As New ColumnProperty("CIT_ID", Type.GetType("System.Int64")) : t.Columns.Add(p7.ColumnLabel, p7.DataType) : lcp.Add(p7)
        Dim p8 As New ColumnProperty("STR2_ID", Type.GetType("System.Int64")) : t.Columns.Add(p8.ColumnLabel, p8.DataType) : lcp.Add(p8)
        Dim p9 As New ColumnProperty("CIT2_ID", Type.GetType("System.Int64")) : t.Columns.Add(p9.ColumnLabel, p9.DataType) : lcp.Add(p9)
        Dim p10 As New ColumnProperty("MAI_ID", Type.GetType("System.Int64")) : t.Columns.Add(p10.ColumnLabel, p10.DataType) : lcp.Add(p10)
        Dim p11 As New ColumnProperty("UOM_ID", Type.GetType("System.Int64")) : t.Columns.Add(p11.ColumnLabel, p11.DataType) : lcp.Add(p11)

        ' Styling runs after the columns are appended, so LINEA, PERMITIDO and CIT_NAME already
        ' exist in the grid when ApplyCustomStyleDG1 looks them up by name.
        SetResources()
        ApplyCustomStyleDG1()

    End Sub

    ''' <summary>
    ''' Every lookup in this class opens the ResX set at My.Resources.langFile anew and disposes it
    ''' at the end of the Using block.
    ''' </summary>
    Private Sub SetResources()
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            Name = rsx.GetString("TmtOutboundOrdersInterfaceNameFrm")
            ChkSkip.Text = rsx.GetString("TmtInterfaceChkSkipLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Returns False only when the last validation left at least one row in ht_DgError and ChkSkip
    ''' is unchecked. With no errors, or with skipping enabled, the caller may proceed.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        If InterfaceOutboundOrdersModule.ht_DgError.Count > 0 Then ' Si tiene errores
            If ChkSkip.Checked Then ' y esta habilitada la opción de omitir
                Return True
            Else ' Si tiene errores y NO esta habilitada la opción de omitir
                Return False
            End If
        Else
            Return True
        End If
    End Function

    ' Obtenemos los parametros desde la pantalla de carga de archivos
    Public Function GetParametros() As Hashtable
        ' Hashtable.Add throws on an existing key, so old entries are removed first; this lets
        ' GetParametros be called more than once.
        If parametros.ContainsKey("table") Then parametros.Remove("table")
        If parametros.ContainsKey("ColumnsProperties") Then parametros.Remove("ColumnsProperties")

        ' Actualizamos las columnas sobre las cuales se han verificado los permisos
        For Each p As ColumnProperty In lcp
            ' Only the PERMITIDO property is updated; the other entries in lcp are passed on
            ' unchanged.
            Select Case p.ColumnLabel
                Case "PERMITIDO"
                    p.Update(p)
            End Select
        Next

        parametros.Add("table", t)
        parametros.Add("ColumnsProperties", lcp)

        Return parametros
    End Function

    Private Sub SelectOrderByFileForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Runs on every activation as well as on load, so a restored window is maximized again
    ''' whenever it regains focus.
    ''' </summary>
    Private Sub SelectOrderByFileForm2_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
    End Sub


    ''' <summary>
    ''' The connection string depends on the extension: "xlsx" uses the ACE provider with HDR=Yes,
    ''' and anything else uses the Jet Excel 8.0 provider. In both cases the first sheet row
    ''' supplies the column names the grid code looks up.
    ''' </summary>
    Private Sub loadRangeFromXls(ByVal sFileName As String, ByVal sSheetName As String, ByVal sFileExt As String)
        Try
            ' Si el archivo existe
            If IO.File.Exists(sFileName) Then

                ' Creamos la cadena de conexion dependiendo de la extension del archivo
                Dim ConnectionString As String = ""
                If sFileExt.ToLower = "xlsx" Then
                    ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; " & _
                                        "Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                Else
                    ConnectionString = "provider=Microsoft.Jet.OLEDB.4.0; " & _
                                        "data source=" & sFileName & "; " & _
                                       "Extended Properties=Excel 8.0;"
                End If

                ' Creamos la conexion con la hoja de excel
                Dim SqlString As String = "SELECT * FROM [" & sSheetName & "]"
                Dim conn As New OleDbConnection(ConnectionString)

                ' creamos el adaptador y lo llevamos al dataset
                Dim adapter As New OleDbDataAdapter(SqlString, conn)
                Dim dataset As New DataSet
                ' Fill opens the closed connection itself and puts the sheet into the dataset's
                ' first table.
                adapter.Fill(dataset)

                ' Cerramos la conexión
                conn.Close()

                ' Cargamos la tabla que hay dentro del dataset
                t = dataset.Tables(0)
                Cursor.Current = Cursors.WaitCursor
                ' Clearing DataSource before rebinding makes the grid regenerate its columns from
                ' the new table.
                Me.DataGridView1.DataSource = Nothing
                Me.DataGridView1.DataSource = t
            Else
                ' A missing file only shows a message and leaves t unset.
                Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
                    MsgBox(rsx.GetString("TmtInterfaceFileNotFoundAlert") & sFileName, MsgBoxStyle.Exclamation)
                End Using
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Columns(name) returns Nothing for an unknown name, so every header passed here must exist in
    ''' the sheet or among the appended columns. Otherwise the first property set throws.
    ''' </summary>
    Private Sub ApplyCustomStyleDColumn(ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer, Optional ByVal IsReadOnly As Boolean = True, Optional ByVal Align As DataGridViewContentAlignment = DataGridViewContentAlignment.MiddleLeft)
        Me.DataGridView1.Columns(ColumnName).Visible = True
        Me.DataGridView1.Columns(ColumnName).HeaderText = Header
        Me.DataGridView1.Columns(ColumnName).Width = Width
        Me.DataGridView1.Columns(ColumnName).DisplayIndex = Index
        Me.DataGridView1.Columns(ColumnName).ReadOnly = IsReadOnly
        Me.DataGridView1.Columns(ColumnName).DefaultCellStyle.Alignment = Align
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' All columns are hidden first; only the ones listed below become visible, in the order of
        ' their DisplayIndex.
        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = False
        Next

        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            ApplyCustomStyleDColumn("LINEA", " ", 30, 0)
            ApplyCustomStyleDColumn("N_ORDER", rsx.GetString("TobOutboundOrdersDocumentLbl"), 80, 1)
            ApplyCustomStyleDColumn("CUSTOMER_NIT", rsx.GetString("TobOutboundOrdersCustomerLbl"), 120, 2)
            ApplyCustomStyleDColumn("ORDER_DATE", rsx.GetString("TobOutboundOrdersOrderDateLbl"), 120, 3)
            ApplyCustomStyleDColumn("SERVICE_DATE", rsx.GetString("TobOutboundOrdersServiceDateLbl"), 140, 4)
            ApplyCustomStyleDColumn("OUTBOUNDTYPE_CODE", rsx.GetString("TobOutboundOrdersOutboundTypeLbl"), 100, 5)
            ApplyCustomStyleDColumn("PRIORITY", rsx.GetString("TobOutboundOrdersPriorityLbl"), 80, 6)
            ApplyCustomStyleDColumn("NOTE", rsx.GetString("TobOutboundOrdersNoteLbl"), 120, 7)
            ApplyCustomStyleDColumn("PURCHASE_ORDER", rsx.GetString("TobOutboundOrdersPurchaseOrderLbl"), 120, 8)
            ApplyCustomStyleDColumn("ORDER2", rsx.GetString("TobOutboundOrdersDocument2Lbl"), 80, 9)
            ApplyCustomStyleDColumn("SERVICE_DATE_MIN", rsx.GetString("TobOutboundOrdersServiceDateMinLbl"), 100, 10)
            ApplyCustomStyleDColumn("SERVICE_DATE_MAX", rsx.GetString("TobOutboundOrdersServiceDateMaxLbl"), 100, 11)
            ApplyCustomStyleDColumn("CITY_CODE", rsx.GetString("TobOutboundOrdersStoreCityLbl"), 90, 12)
            ' Display indexes put CITY_CODE at 12, STORE_CODE at 13 and CIT_NAME at 14, so the
            ' city name appears after the store even though it is styled first.
            ApplyCustomStyleDColumn("CIT_NAME", rsx.GetString("TobOutboundOrdersStoreCityNameLbl"), 120, 14)
            ApplyCustomStyleDColumn("STORE_CODE", rsx.GetString("TobOutboundOrdersStoreLbl"), 140, 13)
            ApplyCustomStyleDColumn("STORE_ADDRESS", rsx.GetString("TobOutboundOrdersStoreAddressLbl"), 80, 15)
            ApplyCustomStyleDColumn("STORE_PHONE", rsx.GetString("TobOutboundOrdersStorePhoneLbl"), 80, 16)
            ApplyCustomStyleDColumn("STORE2_CODE", rsx.GetString("TobOutboundOrdersStoreLblCode"), 80, 17)
            ApplyCustomStyleDColumn("STORE2_CITY_CODE", rsx.GetString("TobOutboundOrdersStore2CityLbl"), 80, 18)
            ApplyCustomStyleDColumn("STORE2_ADDRESS", rsx.GetString("TobOutboundOrdersStore2AddressLbl"), 120, 19)
            ApplyCustomStyleDColumn("STORE2_PHONE", rsx.GetString("TobOutboundOrdersStore2PhoneLbl"), 80, 20)
            ApplyCustomStyleDColumn("SKU", rsx.GetString("TmtItemsSkuLbl"), 80, 21)
            ApplyCustomStyleDColumn("QTY", rsx.GetString("TobOutboundOrderLinesQtyLbl"), 80, 22)
            ApplyCustomStyleDColumn("UOM_CODE", rsx.GetString("TobOutboundOrderLinesUomLbl"), 80, 23)
            ApplyCustomStyleDColumn("VALUE", rsx.GetString("TobOutboundOrderValueLbl"), 80, 24)
            ApplyCustomStyleDColumn("REFERENCE", rsx.GetString("TobOutboundOrderReferenceLbl"), 80, 25)
            ApplyCustomStyleDColumn("PERMITIDO", rsx.GetString("TmtInterfaceAllowedLbl"), 80, 26)
        End Using

    End Sub

    ''' <summary>
    ''' Overloads hides Form.Show instead of overriding it. Validation therefore runs only when Show
    ''' is called through a SelectOrderByFileForm2 reference, and only after the form is visible.
    ''' </summary>
    Public Overloads Sub Show()
        MyBase.Show()
        ProcessValidate()
    End Sub

    ' Funcion que valida la información del grid
    Private Sub ProcessValidate()
        Try
            Cursor.Current = Cursors.WaitCursor
            PnlProgress.Visible = True
            Me.Refresh()

            ' A fresh Hashtable discards results from any earlier run, so ValidateConstrains
            ' reflects only the latest validation.
            InterfaceOutboundOrdersModule.ht_DgError = New Hashtable()
            Dim ItemIsValid As Boolean = False
            Dim TotalItemsError As Integer = 0
            Dim chk As Boolean = True
            Dim l_del As New List(Of Integer)

            ' The loop stops one short of Rows.Count, so the last grid row is not validated. The
            ' summary likewise reports Rows.Count - 1 records. For example, 11 grid rows give
            ' indexes 0 to 9, 10 records, and a bar maximum of 12 that reaches 10.
            ProgressBar1.Maximum = DataGridView1.Rows.Count + 1
            ProgressBar1.Value = 0
            Dim lineas As String = String.Empty

            For i = 0 To Me.DataGridView1.Rows.Count - 2
                LblProgressBar.Text = "Validating OutboundOrders ( " & i & " ) ..."
                LblProgressBar.Refresh()

                ItemIsValid = ValidateFields(i)
                If (ItemIsValid = True) Then
                    TotalItemsError = TotalItemsError + 1
                    ' Almacenamos las lineas que tienen errores ********************
                    If (lineas <> String.Empty) Then
                        lineas = lineas + ","
                    End If
                    lineas = lineas + lineas
                    ' **************************************************************
                End If
                ProgressBar1.Value += 1
            Next

            ' Colocamos el resumen de la validación de items
            Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
                ' ht_DgError is keyed by row index, so its Count is the number of distinct rows
                ' with errors, not the number of errors. With 3 empty orders among 10 records the
                ' text gets 3 and 10, turns red and shows ChkSkip.
                If InterfaceOutboundOrdersModule.ht_DgError.Count = 0 Then
                    LbResult.Text = String.Format(rsx.GetString("TmtInterfaceReadRecordMsg"), 0, DataGridView1.Rows.Count - 1)
                    LbResult.ForeColor = Color.Green
                    ChkSkip.Visible = False
                Else
                    LbResult.Text = String.Format(rsx.GetString("TmtInterfaceReadRecordMsg"), ht_DgError.Count, DataGridView1.Rows.Count - 1)
                    LbResult.ForeColor = Color.Red
                    ChkSkip.Visible = True
                End If
            End Using

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message. The Finally
            ' block still restores the cursor and hides the progress panel.
            Throw New Exception(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            PnlProgress.Visible = False
        End Try
    End Sub


    ' Funcion que valida los campos de la fila
    ' Si existe algun error en algun campo, registra en la "idx" y "Columna" 
    Private Function ValidateFields(ByVal i As Long) As Boolean


        Dim ItemIsValid As Boolean = True

        ' recuperamos las variables a Evaluar
        Dim n_pedido As String = "" : If Me.DataGridView1.Columns.Contains("N_PEDIDO") AndAlso Me.DataGridView1.Rows(i).Cells("N_PEDIDO").Value IsNot DBNull.Value Then n_pedido = Me.DataGridView1.Rows(i).Cells("N_PEDIDO").Value
        Dim n_order As String = "" : If Me.DataGridView1.Rows(i).Cells("N_ORDER").Value IsNot DBNull.Value Then n_order = Me.DataGridView1.Rows(i).Cells("N_ORDER").Value

        ' Verificamos que las propiedades del pedido sean correctas
        If n_order.Trim = "" Then
            AddDgError(i, True, "N_ORDER", False, 1)
            ItemIsValid = False
        End If

        Return ItemIsValid

    End Function

    ''' <summary>
    ''' Does nothing when Result is False. Otherwise it records the row once in ht_DgError, writes
    ''' the not-allowed text into PERMITIDO and colors the cell salmon for an alert or gray
    ''' otherwise.
    ''' </summary>
    Private Sub AddDgError(ByVal RowIndex As Integer, ByVal Result As Boolean, ByVal ColumnName As String, Optional ByVal Alert As Boolean = False, Optional ByVal CodeError As Integer = 0, Optional ByVal Msg As String = "")
        Using rsx As New Resources.ResXResourceSet(My.Resources.langFile)
            If Result Then
                If Not InterfaceOutboundOrdersModule.ht_DgError.ContainsKey(RowIndex) Then
                    InterfaceOutboundOrdersModule.ht_DgError.Add(RowIndex, DataGridView1.Rows(RowIndex))
                End If
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Value = rsx.GetString("TmtInterfaceNotAllowedAlert")
                If Alert Then
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightSalmon
                Else
                    DataGridView1.Rows(RowIndex).Cells(ColumnName).Style.BackColor = Color.LightGray
                End If

                Dim msgError As String = ""
                ' Only N_ORDER with CodeError 1 has a message. Any other combination sets the
                ' tooltip to an empty string, replacing an earlier one.
                Select Case ColumnName
                    Case "N_ORDER"
                        Select Case CodeError
                            Case 1
                                msgError = rsx.GetString("TobOutboundOrdersInterfaceOrderEmptyAlert")
                        End Select

                End Select

                DataGridView1.Rows(RowIndex).Cells("LINEA").Style.BackColor = Color.LightGray
                DataGridView1.Rows(RowIndex).Cells(ColumnName).ToolTipText = msgError
                DataGridView1.Rows(RowIndex).Cells("PERMITIDO").Style.BackColor = Color.Orange
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Sets DialogResult to OK before building the list. It then collects the bound item of every
    ''' grid row whose "Chk" cell equals True into l.
    ''' </summary>
    Private Sub OrderSelect()
        Try
            Me.DialogResult = DialogResult.OK
            l = New List(Of VOB_OUTBOUND_ORDERS_VO1)
            For Each row As DataGridViewRow In Me.DataGridView1.Rows
                If row.Cells("Chk").Value = True Then
                    Dim ord As VOB_OUTBOUND_ORDERS_VO1 = row.DataBoundItem
                    l.Add(ord)
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub


End Class
