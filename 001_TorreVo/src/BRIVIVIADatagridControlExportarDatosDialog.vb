' Exports tabular data chosen by the caller, either a DataTable or a grouped ListView, to a file
' picked in a save dialog. The export runs on a BackgroundWorker. A pipe-delimited text file is
' written directly, while Excel output goes through COM interop: each chunk of up to 65000 rows is
' written to a temporary tab-delimited UTF-8 text file, imported into its own worksheet with a
' QueryTable, and then deleted. Progress reaches the form through the Set* helpers, which marshal
' each update onto the UI thread with Control.Invoke. The order of calls is fixed: the constructor
' stores the data and sizes the progress bar, Load picks the file and starts the timer and the
' worker, DoWork chooses the exporter, and RunWorkerCompleted closes the dialog.
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Nothing is exported until the form's Load event runs, because the save dialog that supplies the
''' target path and format is created there.
''' </summary>
Public Class BRIVIVIADatagridControlExportarDatosDialog
    ''' <summary>
    ''' This table is the source for the CSV and DataTable exports. Its row count also sets the
    ''' progress maximum when the data is not grouped, and it decides the size of the first chunk in
    ''' the ListView exporters.
    ''' </summary>
    Private _dtDatos As DataTable = Nothing
    ''' <summary>
    ''' When True, the workbook is left open and Excel is made visible at the end. When False, the
    ''' workbook is closed, Excel is quit and its COM reference is released.
    ''' </summary>
    Private _boolVisualizarArchivo As Boolean = False

    ''' <summary>
    ''' These delegates match the helper signatures so that Control.Invoke can call the same helper
    ''' again on the UI thread.
    ''' </summary>
    Delegate Sub SetLabelCallback(ByVal LabelControl As Label, ByVal text As String)
    Delegate Sub SetTextCallback(ByVal TextBoxControl As Label, ByVal text As String)
    Delegate Sub SetProgressBarCallback(ByVal ProgressBar As ProgressBar, ByVal Value As Integer)
    Delegate Sub SetTextFormCallback(ByVal Form As Form, ByVal text As String)

    ''' <summary>
    ''' Holds the path chosen in the save dialog, set in Load before the worker starts. It is the
    ''' CSV target, the workbook path, and the prefix for every temporary text file.
    ''' </summary>
    Dim strNombreArchivo As String = String.Empty

    ''' <summary>
    ''' _ListView is handed to the worker as e.Argument, while _ListViewOriginal is read directly
    ''' for groups, columns and item counts.
    ''' </summary>
    Private _ListView As System.Windows.Forms.ListView = Nothing
    Private _ListViewOriginal As System.Windows.Forms.ListView = Nothing
    ''' <summary>
    ''' When True, Excel formats are exported from the ListView groups rather than from the
    ''' DataTable. The flag also sets the progress maximum to the ListView item count.
    ''' </summary>
    Private _boolDatosAgrupados As Boolean = False

    Dim drs() As DataRow
    ''' <summary>
    ''' Created in Load and read by DoWork through FilterIndex, so the worker must not start before
    ''' Load has run.
    ''' </summary>
    Dim frm As SaveFileDialog
    ''' <summary>
    ''' ListViewOriginal is dereferenced when boolDatosAgrupados is True and dtDatos when it is
    ''' False; a Nothing argument on that path raises NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal dtDatos As DataTable, ByVal boolVisualizarArchivo As Boolean, ByVal ListViewOriginal As System.Windows.Forms.ListView, ByVal boolDatosAgrupados As Boolean)
        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _dtDatos = dtDatos

        _boolVisualizarArchivo = boolVisualizarArchivo

        ' The bar counts from 1 because every exporter's counter starts at 1. With 250 rows the
        ' bar runs from 1 to 250, and lblFinal shows 250 next to lblInicial's 1.
        Me.ProgressBar1.Minimum = 1
        If (boolDatosAgrupados = True) Then
            Me.ProgressBar1.Maximum = ListViewOriginal.Items.Count
        Else
            Me.ProgressBar1.Maximum = _dtDatos.Rows.Count
        End If

        _boolDatosAgrupados = boolDatosAgrupados

        ' The Integer bounds are turned into label text by implicit conversion. lblInicial is
        ' later overwritten with the running count during export.
        Me.lblInicial.Text = Me.ProgressBar1.Minimum
        Me.lblFinal.Text = Me.ProgressBar1.Maximum

        ' After these four lines both fields refer to the caller's ListView, so reading through
        ' either one sees the same groups and items.
        _ListView = New System.Windows.Forms.ListView
        _ListViewOriginal = New System.Windows.Forms.ListView
        _ListViewOriginal = ListViewOriginal
        _ListView = ListViewOriginal
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach DoWork and RunWorkerCompleted to this
    ''' worker.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker()
    ''' <summary>
    ''' Incremented by Timer1_Tick and shown in lblTiempo.
    ''' </summary>
    Private Tiempo As Integer = 0

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException if the worker is already running, so the
    ''' IsBusy check turns a second call into a no-op. _ListView arrives in DoWork as e.Argument.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy <> True Then
            'The BackgroundWorker object raises the DoWork event.
            BackgroundWorker1.RunWorkerAsync(_ListView)
        End If
    End Sub

    ''' <summary>
    ''' A call from the worker thread sees InvokeRequired True, and Invoke blocks until the UI
    ''' thread runs this same method. There InvokeRequired is False, so the Text assignment happens
    ''' on the control's own thread.
    ''' </summary>
    Private Sub SetLabel(ByVal LabelControl As Label, ByVal text As String)
        Try
            If LabelControl.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf SetLabel)
                LabelControl.Invoke(d, New Object() {LabelControl, text})
            Else
                LabelControl.Text = text
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same marshaling pattern, but the callback built here points at SetLabel, which
    ''' sets Text the same way once on the UI thread.
    ''' </summary>
    Private Sub SetTextBox(ByVal TextBoxControl As Label, ByVal text As String)
        Try
            If TextBoxControl.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf SetLabel)
                TextBoxControl.Invoke(d, New Object() {TextBoxControl, text})
            Else
                TextBoxControl.Text = text
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Marshals through Me.Invoke instead of Form.Invoke; the two are the same thread whenever the
    ''' form passed is this dialog, as in every call here.
    ''' </summary>
    Private Sub SetTextForm(ByVal Form As Form, ByVal text As String)
        Try
            If Form.InvokeRequired Then
                Dim d As New SetTextFormCallback(AddressOf SetTextForm)
                Me.Invoke(d, New Object() {Form, text})
            Else
                Form.Text = text
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Values above Maximum are dropped, so the bar stays at Maximum. ProgressBar throws
    ''' ArgumentOutOfRangeException below Minimum (1), which is why every caller's counter starts at
    ''' 1.
    ''' </summary>
    Private Sub SetValueProgressBar(ByVal ProgressBar As ProgressBar, ByVal Value As Integer)
        Try
            If ProgressBar.InvokeRequired Then
                Dim d As New SetProgressBarCallback(AddressOf SetValueProgressBar)
                ProgressBar.Invoke(d, New Object() {ProgressBar, Value})
            Else
                If Value <= ProgressBar.Maximum Then
                    ProgressBar.Value = Value
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread. FilterIndex is 1-based, so 3 is the third filter entry (Csv),
    ''' and CSV always reads _dtDatos even when the data is grouped. An exception thrown here ends
    ''' the work, and BackgroundWorker hands it to RunWorkerCompleted in e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If frm.FilterIndex = 3 Then
                ExportarCsv()
            Else
                If _boolDatosAgrupados = True Then
                    ExportarListview(e.Argument)
                Else
                    ExportarDataTable()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Writes each non-empty group as a header line followed by its in-range items, skipping items
    ''' tagged "total". It records the sheet row of every line written so that, after all chunks,
    ''' each group can be outlined and its boundary rows colored.
    ''' </summary>
    Private Sub ExportarListview(ByVal lvDatos As ListView)
        Dim libro As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim aplicacion As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim libros As Microsoft.Office.Interop.Excel.Workbooks
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim strDatos As String = String.Empty
        Dim boolTotales As Boolean

        Dim dtAgrupacion As DataTable
        Dim dtRangosGrupos As DataTable
        Dim dtRangosSubtotales As DataTable

        Dim intValorProgressBar As Integer
        Dim intFilaExcel As Integer

        Dim inicio As Long
        Dim fin As Long

        Dim lTotalRecords As Long
        Dim lCurrentRecord As Long
        Dim lCurrentFileIndex As Long

        Try
            Application.DoEvents()
            ' These helpers are called on the worker thread and reach the UI thread through
            ' Invoke. The form title gains the target file name.
            SetLabel(lblNombre, strNombreArchivo)
            SetTextForm(Me, Me.Text & " - " & strNombreArchivo)
            Application.DoEvents()

            Dim idInicio, idFin As Long
            ' idInicio tracks the sheet row the next written line will land on. It is reset to 2
            ' at the start of each chunk.
            idInicio = 0
            idFin = 0
            lCurrentFileIndex = 1
            boolTotales = False
            intFilaExcel = 1

            ' dtAgrupacion lists groups that wrote at least one item. dtRangosGrupos pairs a group
            ' number with the sheet row of each header or item line. dtRangosSubtotales receives
            ' each group's first and last row after the chunk loop.
            dtAgrupacion = New DataTable
            dtAgrupacion.Columns.Add("idrango", GetType(Long))

            dtRangosGrupos = New DataTable
            dtRangosGrupos.Columns.Add("idrango", GetType(Long))
            dtRangosGrupos.Columns.Add("idfila", GetType(Long))

            dtRangosSubtotales = New DataTable
            dtRangosSubtotales.Columns.Add("idfilainicial", GetType(Long))
            dtRangosSubtotales.Columns.Add("idfilafinal", GetType(Long))

            Dim guidExcel As New Guid("00024500-0000-0000-C000-000000000046") '"Excel.Application"

            ' CreateObject starts a late-bound Excel instance, and Workbooks.Add gives it a new
            ' blank workbook.
            aplicacion = CreateObject("Excel.Application")
            libros = aplicacion.Workbooks
            libro = aplicacion.Workbooks.Add(Type.Missing)

            hoja = libro.Worksheets.Item(1)
            ' The blank workbook is first saved to the chosen path and then reopened from it, with
            ' libro now pointing at the reopened copy. The later libro.Save therefore writes back
            ' to that same path.
            libro.SaveAs(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)
            libro = libros.Open(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)

            lTotalRecords = 65000     '-------> cantidad de registros por cada archivo txt
            ' Assigning the Double quotient to an Integer rounds it. With 150000 items, 150000 /
            ' 65000 = 2.31, which becomes 2, so the loop below runs for i = 0, 1, 2. Round(x) + 1
            ' is never less than the number of chunks needed, and the Exit For near the end of the
            ' loop stops any surplus pass.
            intValorProgressBar = lvDatos.Items.Count / lTotalRecords

            lCurrentRecord = 0
            inicio = 0
            fin = 0

            ' The first chunk covers every list item when the DataTable has at most 65000 rows.
            ' Otherwise it covers indexes 0 to 64999. lCurrentRecord is the row count of the
            ' current chunk.
            If _dtDatos.Rows.Count <= lTotalRecords Then
                fin = lvDatos.Items.Count - 1
                lCurrentRecord = lvDatos.Items.Count
            Else
                fin = lTotalRecords - 1
                lCurrentRecord = lTotalRecords
            End If

            ' Each pass writes one chunk to a temporary text file and imports it into its own
            ' sheet.
            For i = 0 To intValorProgressBar

                ' With a target of out.xlsx, chunk 1 becomes out.xlsx_<timestamp>_1.txt in the
                ' same folder. The chunk index keeps the names distinct even when two chunks share
                ' the same second.
                Dim strFicheroTextoTemporal As String = strNombreArchivo & "_" & DateTime.Now.ToString("yyyy-MM-dd-hh-mm-ss") & "_" & i & ".txt"

                ' OpenOrCreate does not truncate an existing file, so a fresh name per chunk is
                ' what keeps old text out of the import.
                Dim loFs As New FileStream(strFicheroTextoTemporal, FileMode.OpenOrCreate)
                Dim loSwr As New StreamWriter(loFs, System.Text.Encoding.UTF8)

                Dim lista As ListViewItem
                Dim indiceGrupo As Integer
                Dim indiceColumna As Integer
                Dim ind As Integer
                Dim strLineaTexto As String = String.Empty
                Dim idItem As Long = 0

                indiceGrupo = 1
                ind = 1
                Dim boolDataExiste As Boolean = False
                Dim boolLineaGrupoExistente As Boolean = False

                ' Row 1 holds the column headers, and the QueryTable imports at A2, so the first
                ' written line lands on sheet row 2.
                idInicio = 2
                For j = 0 To _ListViewOriginal.Groups.Count - 1
                    ' Groups with no items write nothing, not even a header, and take up no sheet
                    ' row.
                    If _ListViewOriginal.Groups(j).Items.Count > 0 Then
                        boolLineaGrupoExistente = True
                        ' The trailing tab makes the group title a single-cell line in column A.
                        loSwr.WriteLine(_ListViewOriginal.Groups(j).Header & vbTab)
                        ' The header row is recorded under the group number so that the later
                        ' min(idfila) lookup starts the group at its header.
                        dtRangosGrupos.Rows.Add(indiceGrupo, idInicio)
                        idInicio = idInicio + 1

                        ' Items are counted across the groups in idItem, so each pass writes only the
                        ' items from inicio to fin.
                        For k = 0 To _ListViewOriginal.Groups(j).Items.Count - 1

                            ' idItem is a 0-based count over all group items, totals included.
                            ' Only items whose count falls between inicio and fin are written in
                            ' this chunk; with fin = 64999, chunk 0 writes counts 0 to 64999.
                            boolDataExiste = idItem >= inicio And idItem <= fin
                            idItem = idItem + 1
                            lista = _ListViewOriginal.Groups(j).Items(k)

                            ' Total rows are never written to the text file. Seeing one switches
                            ' on the outline and color formatting after the loop.
                            If lista.ToolTipText = "total" Then
                                boolDataExiste = False
                                boolTotales = True
                            End If

                            If boolDataExiste = True Then
                                ' Marks the group as having written data the first time one of its
                                ' items is written in this pass.
                                If boolLineaGrupoExistente = True Then
                                    boolLineaGrupoExistente = False
                                    dtAgrupacion.Rows.Add(indiceGrupo)
                                End If
                                strLineaTexto = String.Empty
                                ' Builds a line of trimmed subitem texts separated by tabs, with
                                ' no trailing tab. Every item needs at least as many SubItems as
                                ' there are columns, or SubItems(index) throws
                                ' ArgumentOutOfRangeException.
                                For indiceColumna = 0 To _ListViewOriginal.Columns.Count - 1
                                    If indiceColumna < _ListViewOriginal.Columns.Count - 1 Then
                                        strLineaTexto = strLineaTexto & lista.SubItems(indiceColumna).Text.ToString.Trim & vbTab
                                    Else
                                        strLineaTexto = strLineaTexto & lista.SubItems(indiceColumna).Text.ToString.Trim
                                    End If
                                Next

                                loSwr.WriteLine(strLineaTexto.ToString)

                                ' ind restarts at 1 for every chunk, so the bar and counter show
                                ' progress within the current chunk.
                                SetValueProgressBar(ProgressBar1, ind)
                                SetLabel(lblInicial, ind)
                                SetTextForm(Me, strDatos & " " & ind & " / " & Me.ProgressBar1.Maximum)
                                ind = ind + 1

                                ' Each written item's row is recorded so that max(idfila) later
                                ' finds the group's last line.
                                dtRangosGrupos.Rows.Add(indiceGrupo, idInicio)
                                idInicio = idInicio + 1

                            End If
                        Next
                    End If
                    indiceGrupo = indiceGrupo + 1
                Next

                ' Closing the writer flushes its buffer, so Excel reads the complete text.
                loSwr.Close()
                loFs.Close()

                'recargamos los datos al libro                    
                Timer1.Stop()

                ' Chunk 0 renames the existing first sheet to Hoja_1. Each later chunk adds a
                ' sheet after the last one, so 150000 items give Hoja_1, Hoja_2 and Hoja_3.
                If i > 0 Then
                    libro.Worksheets.Add(, libro.Worksheets(libro.Worksheets.Count))
                    hoja = libro.Sheets(libro.Worksheets.Count)
                    hoja.Name = "Hoja_" & (i + 1).ToString
                Else
                    hoja = libro.Sheets(1)
                    hoja.Name = "Hoja_1"
                End If

                '-------------------------------------------
                Dim dict As Dictionary(Of String, String) = New Dictionary(Of String, String)
                ' dict maps a 1-based Excel column to a number format for every column
                ' CCLUtilidades.TipoDeDato does not classify as numeric, judged from the ListView
                ' column's Tag.
                Dim idColumnaExcel As Integer
                idColumnaExcel = 1
                For idColumnaDatatable = 0 To _ListViewOriginal.Columns.Count - 1
                    ' Column captions go straight into row 1 and are bolded, so they are not part
                    ' of the imported text.
                    hoja.Cells(1, idColumnaExcel) = _ListViewOriginal.Columns(idColumnaDatatable).Text
                    hoja.Cells(1, idColumnaExcel).Font.Bold = True
                    If CCLUtilidades.TipoDeDato(_ListViewOriginal.Columns(idColumnaDatatable).Tag) <> CCLUtilidades.TipoDato.Numerico Then
                        ' The Integer column number is stored as a String key and read back with
                        ' CInt further down.
                        dict.Add(idColumnaExcel, "@")
                    End If
                    idColumnaExcel = idColumnaExcel + 1
                Next
                ' After the loop idColumnaExcel is one past the last column, so with three columns
                ' this range is A1:D1.
                hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, idColumnaExcel)).EntireColumn.AutoFit()
                '-------------------------------------------

                Dim Propiedad(256) As Integer

                'Propiedad[0]= 1, XlColumnDataType.xlGeneralFormat
                'Propiedad[0]= 2, XlColumnDataType.xlTextFormat
                'Propiedad[0]= 3, XlColumnDataType.xlMDYFormat
                'Propiedad[0]= 4, XlColumnDataType.xlDMYFormat
                'Propiedad[0]= 5, XlColumnDataType.xlYMDFormat
                'Propiedad[0]= 6, XlColumnDataType.xlMYDFormat
                'Propiedad[0]= 7, XlColumnDataType.xlDYMFormat
                'Propiedad[0]= 8, XlColumnDataType.xlEMDFormat
                'Propiedad[0]= 9, XlColumnDataType.xlSkipColumn

                For p As Integer = 0 To 256

                    ' Propiedad(p) describes Excel column p + 1. Every column defaults to 1 and is
                    ' changed to 2 when dict holds "@" for it; with text columns 2 and 4, only
                    ' Propiedad(1) and Propiedad(3) become 2.
                    Propiedad(p) = 1
                    If Not (dict Is Nothing) Then
                        For Each item As KeyValuePair(Of String, String) In dict
                            If (p = CInt(item.Key) - 1) Then
                                Select Case item.Value
                                    Case "@"
                                        Propiedad(p) = 2 'Text
                                    Case "0"
                                        Propiedad(p) = 3
                                End Select
                            End If
                        Next
                    End If
                Next

                Dim excelTabla As Microsoft.Office.Interop.Excel.QueryTable
                ' The "TEXT;" connection string tells Excel to read a text file, and the result is
                ' placed starting at A2 beneath the header row.
                excelTabla = hoja.QueryTables.Add("TEXT;" & strFicheroTextoTemporal, hoja.Cells(2, 1))

                excelTabla.Name = strFicheroTextoTemporal
                excelTabla.FieldNames = False
                excelTabla.RowNumbers = False
                excelTabla.FillAdjacentFormulas = False
                excelTabla.PreserveFormatting = False
                excelTabla.RefreshOnFileOpen = False
                ' Inserts cells for the imported data instead of overwriting what is already
                ' there.
                excelTabla.RefreshStyle = Microsoft.Office.Interop.Excel.XlCellInsertionMode.xlInsertDeleteCells
                excelTabla.SavePassword = False
                excelTabla.SaveData = True
                excelTabla.AdjustColumnWidth = False
                excelTabla.RefreshPeriod = 0
                excelTabla.TextFilePromptOnRefresh = False
                ' 65001 is the Windows UTF-8 code page, matching the UTF-8 StreamWriter used to
                ' write the file.
                excelTabla.TextFilePlatform = 65001
                excelTabla.TextFileStartRow = 1
                excelTabla.TextFileParseType = Microsoft.Office.Interop.Excel.XlTextParsingType.xlDelimited
                excelTabla.TextFileTextQualifier = Microsoft.Office.Interop.Excel.XlTextQualifier.xlTextQualifierDoubleQuote
                ' Fields are split on tabs only, and consecutive tabs are not merged, so an empty
                ' value still takes its own cell.
                excelTabla.TextFileConsecutiveDelimiter = False
                excelTabla.TextFileTabDelimiter = True
                excelTabla.TextFileSemicolonDelimiter = False
                excelTabla.TextFileCommaDelimiter = False
                excelTabla.TextFileSpaceDelimiter = False
                ' Columns marked 2 are imported as text, which keeps values such as leading-zero
                ' codes exactly as written.
                excelTabla.TextFileColumnDataTypes = Propiedad
                ' Refresh(False) runs the import in the foreground, so the data is in the sheet
                ' before the temporary file is deleted below.
                excelTabla.Refresh(False)

                excelTabla = Nothing

                ' Row 2 is the first imported row, and clearing bold there keeps only the header
                ' row bold.
                hoja.Range(hoja.Cells(2, 1), hoja.Cells(2, idColumnaExcel)).Font.Bold = False

                File.Delete(strFicheroTextoTemporal)

                If Not (dict Is Nothing) Then
                    For Each item As KeyValuePair(Of String, String) In dict
                        ' Applies the column's format from row 2 down to row lCurrentRecord + 2 of
                        ' this sheet.
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).Select()
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).NumberFormat = item.Value
                    Next
                End If

                ' Advances to the next chunk. With 150000 items: after chunk 0 (0 to 64999), dif =
                ' 85000, so fin = 129999. After chunk 1, dif = 20000, so inicio = 130000 and fin =
                ' 149999.
                inicio = fin + 1

                Dim dif As Long = (_ListViewOriginal.Items.Count - 1) - fin

                If dif < lTotalRecords Then
                    fin = inicio + dif - 1
                Else
                    fin = fin + lTotalRecords
                End If

                ' Stops once the start index passes the last item. With 100000 items the loop
                ' allows i = 0 to 2, but this exits after the second chunk.
                If inicio > _ListViewOriginal.Items.Count - 1 Then
                    Exit For
                End If


                ' Row count of the next chunk, used to size its number-format ranges.
                lCurrentRecord = fin - inicio + 1

            Next

            ' Makes the first sheet the active one.
            libro.Sheets(1).Activate()
            hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, _ListViewOriginal.Columns.Count)).EntireColumn.AutoFit()

            'rangos de columna
            For Each row As DataRow In dtAgrupacion.Rows

                ' Each group spans from its header row to one row before its last recorded row. A
                ' header on row 2 with items on rows 3 to 5 gives inicio 2 and fin 4.
                inicio = dtRangosGrupos.Compute("min(idfila)", "idrango = " & row.Item("idrango") & "")
                fin = dtRangosGrupos.Compute("max(idfila)", "idrango = " & row.Item("idrango") & "") - 1

                dtRangosSubtotales.Rows.Add(inicio, fin)
            Next

            ' Formatting is applied only when at least one "total" item was seen, and it targets
            ' hoja, the sheet filled by the last chunk.
            If boolTotales = True Then
                For Each row As DataRow In dtRangosSubtotales.Rows
                    inicio = row.Item("idfilainicial")
                    fin = row.Item("idfilafinal")
                    ' Creates an Excel outline over the group's rows. In the example above: rows 2
                    ' to 4 are grouped, row 2 gets navy text, row 4 is bold maroon on silver, and
                    ' row 5 is white underlined text on navy.
                    hoja.Rows(inicio & ":" & fin).Rows.Group()

                    hoja.Range(hoja.Cells(inicio, 1), hoja.Cells(inicio, _ListViewOriginal.Columns.Count)).Font.Color = Color.Navy
                    hoja.Range(hoja.Cells(fin, 1), hoja.Cells(fin, _ListViewOriginal.Columns.Count)).Font.Bold = True
                    hoja.Range(hoja.Cells(fin, 1), hoja.Cells(fin, _ListViewOriginal.Columns.Count)).Font.Color = Color.Maroon
                    hoja.Range(hoja.Cells(fin, 1), hoja.Cells(fin, _ListViewOriginal.Columns.Count)).Interior.Color = Color.Silver

                    hoja.Range(hoja.Cells(fin + 1, 1), hoja.Cells(fin + 1, _ListViewOriginal.Columns.Count)).Font.Color = Color.White
                    hoja.Range(hoja.Cells(fin + 1, 1), hoja.Cells(fin + 1, _ListViewOriginal.Columns.Count)).Interior.Color = Color.Navy
                    hoja.Range(hoja.Cells(fin + 1, 1), hoja.Cells(fin + 1, _ListViewOriginal.Columns.Count)).Font.Underline = True
                Next
            End If

            hoja.Activate()
            ' Splitting below row 1 and freezing keeps the column headers visible while scrolling.
            hoja.Application.ActiveWindow.SplitRow = 1
            hoja.Application.ActiveWindow.FreezePanes = True

            libro.Save()
            ' Excel becomes visible only when the caller asked to see the file.
            aplicacion.Visible = _boolVisualizarArchivo

        Catch ex As Exception
            If Not (libro Is Nothing) Then
                ' Marking the workbook as saved keeps the Finally block from saving a partly
                ' written workbook. The bare Throw rethrows the original exception.
                libro.Saved = True
            End If
            Throw
        Finally
            ' In visible mode Excel stays running with the workbook open for the user. Otherwise
            ' the workbook is saved if needed and closed, Excel is quit, and its COM reference is
            ' released.
            If _boolVisualizarArchivo = True Then
                If Not (libro.Saved) Then
                    libro.Save()
                End If
            Else
                hoja = Nothing

                If Not (libro Is Nothing) Then
                    If Not (libro.Saved) Then
                        libro.Save()
                    End If

                    libro.Close()
                End If
                libro = Nothing
                If Not (aplicacion Is Nothing) Then
                    aplicacion.Quit()
                    ' ReleaseComObject returns the remaining reference count, so the loop repeats
                    ' until the runtime wrapper holds none.
                    While (System.Runtime.InteropServices.Marshal.IsComObject(aplicacion) AndAlso System.Runtime.InteropServices.Marshal.ReleaseComObject(aplicacion) > 0)
                    End While
                End If
                aplicacion = Nothing
            End If

            ' Forces collection so that released COM wrappers are finalized, and restores the
            ' default cursor.
            GC.Collect()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Writes the ListView items by index, in chunks of up to 65000, with no group headers or total
    ''' filtering. Each chunk is imported into its own sheet in the same way as ExportarListview.
    ''' </summary>
    Private Sub ExportarListview2(ByVal lvDatos As ListView)
        Dim libro As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim aplicacion As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim libros As Microsoft.Office.Interop.Excel.Workbooks
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim strDatos As String = String.Empty
        Dim intValorProgressBar As Integer
        Dim intFilaExcel As Integer

        Dim inicio As Long
        Dim fin As Long

        Dim lTotalRecords As Long
        Dim lCurrentRecord As Long

        Try
            Application.DoEvents()
            ' Shows the wait cursor for the duration of the export; the Finally block restores the
            ' default cursor.
            Cursor.Current = Cursors.WaitCursor
            SetLabel(lblNombre, strNombreArchivo)
            SetTextForm(Me, Me.Text & " - " & strNombreArchivo)
            Application.DoEvents()

            intFilaExcel = 1

            Dim guidExcel As New Guid("00024500-0000-0000-C000-000000000046") '"Excel.Application"

            aplicacion = CreateObject("Excel.Application")
            libros = aplicacion.Workbooks
            libro = aplicacion.Workbooks.Add(Type.Missing)

            hoja = libro.Worksheets.Item(1)
            libro.SaveAs(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)
            libro = libros.Open(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)

            lTotalRecords = 65000     '-------> cantidad de registros por cada archivo txt
            intValorProgressBar = lvDatos.Items.Count / lTotalRecords

            lCurrentRecord = 0
            inicio = 0
            fin = 0

            If _dtDatos.Rows.Count <= lTotalRecords Then
                fin = lvDatos.Items.Count - 1
                lCurrentRecord = lvDatos.Items.Count
            Else
                fin = lTotalRecords - 1
                lCurrentRecord = lTotalRecords
            End If

            For i = 0 To intValorProgressBar

                Dim strFicheroTextoTemporal As String = strNombreArchivo & "_" & DateTime.Now.ToString("yyyy-MM-dd-hh-mm-ss") & "_" & i & ".txt"

                Dim loFs As New FileStream(strFicheroTextoTemporal, FileMode.OpenOrCreate)
                Dim loSwr As New StreamWriter(loFs, System.Text.Encoding.UTF8)

                Dim lista As ListViewItem
                Dim indiceColumna As Integer
                Dim ind As Integer
                Dim strLineaTexto As String = String.Empty

                ind = 1

                ' Reads lvDatos.Items directly by index, so the chunk holds list items inicio to
                ' fin in list order.
                For j = CInt(inicio) To CInt(fin)
                    lista = lvDatos.Items(j)
                    strLineaTexto = String.Empty
                    For indiceColumna = 0 To _ListViewOriginal.Columns.Count - 1
                        If indiceColumna < _ListViewOriginal.Columns.Count - 1 Then
                            strLineaTexto = strLineaTexto & lista.SubItems(indiceColumna).Text.ToString.Trim & vbTab
                        Else
                            strLineaTexto = strLineaTexto & lista.SubItems(indiceColumna).Text.ToString.Trim
                        End If
                    Next
                    loSwr.WriteLine(strLineaTexto.ToString)

                    ' As in ExportarListview, ind restarts at 1 for every chunk.
                    SetValueProgressBar(ProgressBar1, ind)
                    SetLabel(lblInicial, ind)
                    SetTextForm(Me, strDatos & " " & ind & " / " & Me.ProgressBar1.Maximum)
                    ind = ind + 1
                Next

                loSwr.Close()
                loFs.Close()

                'recargamos los datos al libro                    
                Timer1.Stop()

                If i > 0 Then
                    libro.Worksheets.Add(, libro.Worksheets(libro.Worksheets.Count))
                    hoja = libro.Sheets(libro.Worksheets.Count)
                    hoja.Name = "Hoja_" & (i + 1).ToString
                Else
                    hoja = libro.Sheets(1)
                    hoja.Name = "Hoja_1"
                End If

                '-------------------------------------------
                Dim dict As Dictionary(Of String, String) = New Dictionary(Of String, String)
                Dim idColumnaExcel As Integer
                idColumnaExcel = 1
                For idColumnaDatatable = 0 To _ListViewOriginal.Columns.Count - 1
                    hoja.Cells(1, idColumnaExcel) = _ListViewOriginal.Columns(idColumnaDatatable).Text
                    hoja.Cells(1, idColumnaExcel).Font.Bold = True
                    If CCLUtilidades.TipoDeDato(_ListViewOriginal.Columns(idColumnaDatatable).Tag) <> CCLUtilidades.TipoDato.Numerico Then
                        dict.Add(idColumnaExcel, "@")
                    End If
                    idColumnaExcel = idColumnaExcel + 1
                Next
                hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, idColumnaExcel)).EntireColumn.AutoFit()
                '-------------------------------------------

                Dim Propiedad(256) As Integer

                'Propiedad[0]= 1, XlColumnDataType.xlGeneralFormat
                'Propiedad[0]= 2, XlColumnDataType.xlTextFormat
                'Propiedad[0]= 3, XlColumnDataType.xlMDYFormat
                'Propiedad[0]= 4, XlColumnDataType.xlDMYFormat
                'Propiedad[0]= 5, XlColumnDataType.xlYMDFormat
                'Propiedad[0]= 6, XlColumnDataType.xlMYDFormat
                'Propiedad[0]= 7, XlColumnDataType.xlDYMFormat
                'Propiedad[0]= 8, XlColumnDataType.xlEMDFormat
                'Propiedad[0]= 9, XlColumnDataType.xlSkipColumn

                For p As Integer = 0 To 256

                    Propiedad(p) = 1
                    If Not (dict Is Nothing) Then
                        For Each item As KeyValuePair(Of String, String) In dict
                            If (p = CInt(item.Key) - 1) Then
                                Select Case item.Value
                                    Case "@"
                                        Propiedad(p) = 2 'Text
                                    Case "0"
                                        Propiedad(p) = 3
                                End Select
                            End If
                        Next
                    End If
                Next

                Dim excelTabla As Microsoft.Office.Interop.Excel.QueryTable
                excelTabla = hoja.QueryTables.Add("TEXT;" & strFicheroTextoTemporal, hoja.Cells(2, 1))

                excelTabla.Name = strFicheroTextoTemporal
                excelTabla.FieldNames = False
                excelTabla.RowNumbers = False
                excelTabla.FillAdjacentFormulas = False
                excelTabla.PreserveFormatting = False
                excelTabla.RefreshOnFileOpen = False
                excelTabla.RefreshStyle = Microsoft.Office.Interop.Excel.XlCellInsertionMode.xlInsertDeleteCells
                excelTabla.SavePassword = False
                excelTabla.SaveData = True
                excelTabla.AdjustColumnWidth = False
                excelTabla.RefreshPeriod = 0
                excelTabla.TextFilePromptOnRefresh = False
                excelTabla.TextFilePlatform = 65001
                excelTabla.TextFileStartRow = 1
                excelTabla.TextFileParseType = Microsoft.Office.Interop.Excel.XlTextParsingType.xlDelimited
                excelTabla.TextFileTextQualifier = Microsoft.Office.Interop.Excel.XlTextQualifier.xlTextQualifierDoubleQuote
                excelTabla.TextFileConsecutiveDelimiter = False
                excelTabla.TextFileTabDelimiter = True
                excelTabla.TextFileSemicolonDelimiter = False
                excelTabla.TextFileCommaDelimiter = False
                excelTabla.TextFileSpaceDelimiter = False
                excelTabla.TextFileColumnDataTypes = Propiedad
                excelTabla.Refresh(False)

                excelTabla = Nothing

                hoja.Range(hoja.Cells(2, 1), hoja.Cells(2, idColumnaExcel)).Font.Bold = False

                File.Delete(strFicheroTextoTemporal)

                If Not (dict Is Nothing) Then
                    For Each item As KeyValuePair(Of String, String) In dict
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).Select()
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).NumberFormat = item.Value
                    Next
                End If

                inicio = fin + 1

                Dim dif As Long = (_ListViewOriginal.Items.Count - 1) - fin

                If dif < lTotalRecords Then
                    fin = inicio + dif - 1
                Else
                    fin = fin + lTotalRecords
                End If

                If inicio > _ListViewOriginal.Items.Count - 1 Then
                    Exit For
                End If


                lCurrentRecord = fin - inicio + 1

            Next

            ' Makes the first sheet active and then outlines rows 2 to 50 of that sheet. The range
            ' is fixed, whatever the number of rows written.
            libro.Sheets(1).Activate()

            'aplicamos la agrupación
            libro.Sheets(1).Rows.Range("A2:A50").Group()

            libro.Save()
            aplicacion.Visible = _boolVisualizarArchivo

        Catch ex As Exception
            If Not (libro Is Nothing) Then
                libro.Saved = True
            End If
            Throw
        Finally
            If _boolVisualizarArchivo = True Then
                If Not (libro.Saved) Then
                    libro.Save()
                End If
            Else
                hoja = Nothing

                If Not (libro Is Nothing) Then
                    If Not (libro.Saved) Then
                        libro.Save()
                    End If

                    libro.Close()
                End If
                libro = Nothing
                If Not (aplicacion Is Nothing) Then
                    aplicacion.Quit()
                    While (System.Runtime.InteropServices.Marshal.IsComObject(aplicacion) AndAlso System.Runtime.InteropServices.Marshal.ReleaseComObject(aplicacion) > 0)
                    End While
                End If
            End If

            GC.Collect()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Writes _dtDatos to the chosen path as UTF-8 text. A header line of column names comes first,
    ''' then one line per row, with values separated by "|".
    ''' </summary>
    Private Sub ExportarCsv()
        Try
            Dim strMensaje As String = String.Empty

            Dim lIndiceFila As Long
            Dim lFilas As Long
            Dim lTotalRecords As Long

            lIndiceFila = 0
            lFilas = 0
            lTotalRecords = 0

            ' With zero rows lFilas is -1, so the row loop never runs and only the header line is
            ' written.
            lFilas = _dtDatos.Rows.Count - 1
            lTotalRecords = _dtDatos.Rows.Count

            Dim loFs As FileStream
            Dim strTexto As String = strNombreArchivo

            ' FileMode.Create replaces any existing file at the chosen path.
            loFs = New FileStream(strTexto, FileMode.Create)
            Dim loSwr As New StreamWriter(loFs, System.Text.Encoding.UTF8)

            Dim lineatexto As String = String.Empty
            Dim dr As DataRow = Nothing

            Dim ValorProgressBar As Integer
            ValorProgressBar = 1

            ' Columns Id and Name give the header line Id|Name, with no trailing separator.
            For i = 0 To _dtDatos.Columns.Count - 1
                If i < _dtDatos.Columns.Count - 1 Then
                    lineatexto = lineatexto & _dtDatos.Columns(i).ColumnName & "|"
                Else
                    lineatexto = lineatexto & _dtDatos.Columns(i).ColumnName
                End If
            Next

            loSwr.WriteLine(lineatexto.ToString)

            For i = lIndiceFila To lFilas
                dr = _dtDatos.Rows(i)
                lineatexto = String.Empty
                ' Each value is converted with ToString and trimmed, so a row (1, " abc ") becomes
                ' 1|abc, and DBNull values become empty fields.
                For j = 0 To dr.ItemArray.Count - 1

                    If j < dr.ItemArray.Count - 1 Then
                        lineatexto = lineatexto & dr(j).ToString.Trim & "|"
                    Else
                        lineatexto = lineatexto & dr(j).ToString.Trim
                    End If

                Next

                loSwr.WriteLine(lineatexto.ToString)
                ' The counter starts at 1 and runs to the row count, matching the progress bar
                ' range set in the constructor.
                SetValueProgressBar(ProgressBar1, ValorProgressBar)
                SetLabel(lblInicial, ValorProgressBar)
                SetTextForm(Me, strMensaje & " " & ValorProgressBar & " / " & Me.ProgressBar1.Maximum)
                ValorProgressBar = ValorProgressBar + 1
            Next

            loSwr.Close()
            loFs.Close()

            ' Shown only after the writer and the stream are closed, so the file is complete when
            ' the message appears.
            CCLUtilidades.ShowAlert("Archivo generado con exito")

        Catch ex As Exception
            ' Rethrown exceptions end up in RunWorkerCompleted's e.Error.
            Throw ex
        Finally
            GC.Collect()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports _dtDatos to Excel in chunks of up to 65000 rows, one sheet per chunk. Each chunk
    ''' goes through a temporary tab-delimited text file and a QueryTable import, and date and text
    ''' columns get explicit formats.
    ''' </summary>
    Private Sub ExportarDataTable()
        Dim libro As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim aplicacion As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim libros As Microsoft.Office.Interop.Excel.Workbooks
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim strDatos As String = String.Empty
        Dim intValorProgressBar As Integer
        Dim iValorProgressBar As Integer
        Dim intFilaExcel As Integer

        Dim inicio As Long
        Dim fin As Long

        Dim lTotalRecords As Long
        Dim lCurrentRecord As Long

        Try
            Application.DoEvents()
            SetLabel(lblNombre, strNombreArchivo)
            SetTextForm(Me, Me.Text & " - " & strNombreArchivo)
            Application.DoEvents()

            intFilaExcel = 1

            Dim guidExcel As New Guid("00024500-0000-0000-C000-000000000046") '"Excel.Application"

            aplicacion = CreateObject("Excel.Application")
            libros = aplicacion.Workbooks
            libro = aplicacion.Workbooks.Add(Type.Missing)

            hoja = libro.Worksheets.Item(1)
            libro.SaveAs(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)
            libro = libros.Open(strNombreArchivo, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)

            lTotalRecords = 65000     '-------> cantidad de registros por cada archivo txt
            ' Rows are split into chunks in the same way as in ExportarListview. For example,
            ' 30000 rows give 0.46, which rounds to 0, so the loop makes a single pass covering
            ' rows 0 to 29999.
            intValorProgressBar = _dtDatos.Rows.Count / lTotalRecords

            lCurrentRecord = 0
            inicio = 0
            fin = 0

            If _dtDatos.Rows.Count <= lTotalRecords Then
                fin = _dtDatos.Rows.Count - 1
                lCurrentRecord = _dtDatos.Rows.Count
            Else
                fin = lTotalRecords - 1
                lCurrentRecord = lTotalRecords
            End If

            ' Unlike the ListView exporters, this counter is not reset per chunk, so the bar runs
            ' once from 1 up to the total row count.
            iValorProgressBar = 1

            For i = 0 To intValorProgressBar

                Dim strFicheroTextoTemporal As String = strNombreArchivo & "_" & DateTime.Now.ToString("yyyy-MM-dd-hh-mm-ss") & "_" & i & ".txt"

                Dim loFs As New FileStream(strFicheroTextoTemporal, FileMode.OpenOrCreate)
                Dim loSwr As New StreamWriter(loFs, System.Text.Encoding.UTF8)

                Dim lista As DataRow
                Dim indiceColumna As Integer
                Dim strLineaTexto As String = String.Empty

                ' The Long bounds index Rows directly, and each line is the row's trimmed values
                ' separated by tabs.
                For j = inicio To fin
                    lista = _dtDatos.Rows(j)
                    strLineaTexto = String.Empty
                    For indiceColumna = 0 To lista.ItemArray.Count - 1
                        If indiceColumna < lista.ItemArray.Count - 1 Then
                            strLineaTexto = strLineaTexto & lista.Item(indiceColumna).ToString.Trim & vbTab
                        Else
                            strLineaTexto = strLineaTexto & lista.Item(indiceColumna).ToString.Trim
                        End If
                    Next
                    loSwr.WriteLine(strLineaTexto.ToString)

                    SetValueProgressBar(ProgressBar1, iValorProgressBar)
                    SetLabel(lblInicial, iValorProgressBar)
                    SetTextForm(Me, strDatos & " " & iValorProgressBar & " / " & Me.ProgressBar1.Maximum)
                    iValorProgressBar = iValorProgressBar + 1
                Next

                loSwr.Close()
                loFs.Close()

                'recargamos los datos al libro                    
                Timer1.Stop()

                If i > 0 Then
                    libro.Worksheets.Add(, libro.Worksheets(libro.Worksheets.Count))
                    hoja = libro.Sheets(libro.Worksheets.Count)
                    hoja.Name = "Hoja_" & (i + 1).ToString
                Else
                    hoja = libro.Sheets(1)
                    hoja.Name = "Hoja_1"
                End If

                '-------------------------------------------
                Dim dict As Dictionary(Of String, String) = New Dictionary(Of String, String)
                Dim idColumnaExcel As Integer
                idColumnaExcel = 1
                For idColumnaDatatable = 0 To _dtDatos.Columns.Count - 1
                    ' Column captions become the sheet headers. Only the values, not the captions,
                    ' go through the text file.
                    hoja.Cells(1, idColumnaExcel) = _dtDatos.Columns(idColumnaDatatable).Caption
                    hoja.Cells(1, idColumnaExcel).Font.Bold = True
                    ' Date columns get the format d/m/yyyy;@ and other non-numeric columns get
                    ' "@". Numeric columns are left out of dict and keep the General format.
                    If CCLUtilidades.TipoDeDato(_dtDatos.Columns(idColumnaDatatable).DataType) = CCLUtilidades.TipoDato.Fecha Then
                        dict.Add(idColumnaExcel, "d/m/yyyy;@")
                    Else
                        If CCLUtilidades.TipoDeDato(_dtDatos.Columns(idColumnaDatatable).DataType) <> CCLUtilidades.TipoDato.Numerico Then
                            dict.Add(idColumnaExcel, "@")
                        End If
                    End If
                    idColumnaExcel = idColumnaExcel + 1
                Next
                hoja.Range(hoja.Cells(1, 1), hoja.Cells(1, idColumnaExcel)).EntireColumn.AutoFit()
                '-------------------------------------------

                Dim Propiedad(256) As Integer

                'Propiedad[0]= 1, XlColumnDataType.xlGeneralFormat
                'Propiedad[0]= 2, XlColumnDataType.xlTextFormat
                'Propiedad[0]= 3, XlColumnDataType.xlMDYFormat
                'Propiedad[0]= 4, XlColumnDataType.xlDMYFormat
                'Propiedad[0]= 5, XlColumnDataType.xlYMDFormat
                'Propiedad[0]= 6, XlColumnDataType.xlMYDFormat
                'Propiedad[0]= 7, XlColumnDataType.xlDYMFormat
                'Propiedad[0]= 8, XlColumnDataType.xlEMDFormat
                'Propiedad[0]= 9, XlColumnDataType.xlSkipColumn

                For p As Integer = 0 To 256

                    Propiedad(p) = 1
                    If Not (dict Is Nothing) Then
                        For Each item As KeyValuePair(Of String, String) In dict
                            ' A date column's format matches neither case below, so it is imported
                            ' as General (1), and its date format is applied only afterwards
                            ' through NumberFormat.
                            If (p = CInt(item.Key) - 1) Then
                                Select Case item.Value
                                    Case "@"
                                        Propiedad(p) = 2 'Text
                                    Case "0"
                                        Propiedad(p) = 3
                                End Select
                            End If
                        Next
                    End If
                Next

                Dim excelTabla As Microsoft.Office.Interop.Excel.QueryTable
                excelTabla = hoja.QueryTables.Add("TEXT;" & strFicheroTextoTemporal, hoja.Cells(2, 1))

                excelTabla.Name = strFicheroTextoTemporal
                excelTabla.FieldNames = False
                excelTabla.RowNumbers = False
                excelTabla.FillAdjacentFormulas = False
                excelTabla.PreserveFormatting = False
                excelTabla.RefreshOnFileOpen = False
                excelTabla.RefreshStyle = Microsoft.Office.Interop.Excel.XlCellInsertionMode.xlInsertDeleteCells
                excelTabla.SavePassword = False
                excelTabla.SaveData = True
                excelTabla.AdjustColumnWidth = False
                excelTabla.RefreshPeriod = 0
                excelTabla.TextFilePromptOnRefresh = False
                excelTabla.TextFilePlatform = 65001
                excelTabla.TextFileStartRow = 1
                excelTabla.TextFileParseType = Microsoft.Office.Interop.Excel.XlTextParsingType.xlDelimited
                excelTabla.TextFileTextQualifier = Microsoft.Office.Interop.Excel.XlTextQualifier.xlTextQualifierDoubleQuote
                excelTabla.TextFileConsecutiveDelimiter = False
                excelTabla.TextFileTabDelimiter = True
                excelTabla.TextFileSemicolonDelimiter = False
                excelTabla.TextFileCommaDelimiter = False
                excelTabla.TextFileSpaceDelimiter = False
                excelTabla.TextFileColumnDataTypes = Propiedad
                excelTabla.Refresh(False)

                excelTabla = Nothing

                hoja.Range(hoja.Cells(2, 1), hoja.Cells(2, idColumnaExcel)).Font.Bold = False

                File.Delete(strFicheroTextoTemporal)

                If Not (dict Is Nothing) Then
                    For Each item As KeyValuePair(Of String, String) In dict
                        ' Applies the date or text format to the column's imported cells on this
                        ' sheet.
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).Select()
                        hoja.Range(hoja.Cells(2, CInt(item.Key)), hoja.Cells(lCurrentRecord + 2, CInt(item.Key))).NumberFormat = item.Value
                    Next
                End If

                inicio = fin + 1

                Dim dif As Long = (_dtDatos.Rows.Count - 1) - fin

                If dif < lTotalRecords Then
                    fin = inicio + dif - 1
                Else
                    fin = fin + lTotalRecords
                End If

                If inicio > _dtDatos.Rows.Count - 1 Then
                    Exit For
                End If


                lCurrentRecord = fin - inicio + 1

            Next

            ' Freezes the header row on the first sheet, which is active because it was activated
            ' just before.
            libro.Sheets(1).Activate()
            libro.Sheets(1).Application.ActiveWindow.SplitRow = 1
            libro.Sheets(1).Application.ActiveWindow.FreezePanes = True


            libro.Save()
            aplicacion.Visible = _boolVisualizarArchivo

        Catch ex As Exception
            If Not (libro Is Nothing) Then
                libro.Saved = True
            End If
            Throw
        Finally

            If _boolVisualizarArchivo = True Then
                If Not (libro.Saved) Then
                    libro.Save()
                End If
            Else
                hoja = Nothing

                If Not (libro Is Nothing) Then
                    If Not (libro.Saved) Then
                        libro.Save()
                    End If

                    libro.Close()
                End If
                libro = Nothing
                If Not (aplicacion Is Nothing) Then
                    aplicacion.Quit()
                    While (System.Runtime.InteropServices.Marshal.IsComObject(aplicacion) AndAlso System.Runtime.InteropServices.Marshal.ReleaseComObject(aplicacion) > 0)
                    End While
                End If
                aplicacion = Nothing
            End If

            GC.Collect()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork finishes, whether it ended normally or with an exception,
    ''' and closes the dialog either way.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.Close()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Shows the save dialog first. Cancelling closes the dialog without exporting; choosing a file
    ''' stores its path and starts both the elapsed-time timer and the worker.
    ''' </summary>
    Private Sub DatagridControlExportarDatosDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            frm = New SaveFileDialog()
            ' The filter order sets FilterIndex: 1 is xlsx, 2 is xls and 3 is csv. DoWork checks
            ' only for 3; the other two choices take the Excel path.
            frm.Filter = "Excel xlsx (*.xlsx)|*.xlsx|Excel xls (*.xls)|*.xls|Csv csv (*.csv)|*.csv"
            If frm.ShowDialog() = DialogResult.OK Then

                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                Try
                    strNombreArchivo = frm.FileName
                    ' The timer starts before the worker so that lblTiempo counts from the
                    ' beginning of the export. The exporters stop it after writing their first
                    ' temporary file.
                    Timer1.Start()
                    StartWorker1()

                Catch ex As Exception
                    Throw
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ' Any exception raised while starting is reported through CCLUtilidades.ShowError
            ' instead of propagating out of Load.
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick increments Tiempo and shows it, so lblTiempo displays the number of ticks since
    ''' Timer1.Start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Tiempo += 1
        lblTiempo.Text = Tiempo.ToString
    End Sub
End Class
