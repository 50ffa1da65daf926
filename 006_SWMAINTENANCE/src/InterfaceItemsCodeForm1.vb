' Lets the user pick a spreadsheet workbook, lists its sheets, and passes the chosen path,
' extension and sheet back through a shared parameter table. The caller first calls Initialize,
' which supplies the context and the table and loads the captions. The review button opens a file
' dialog, takes the extension from the file name, and reads the workbook's sheet list over OLE DB
' into the sheet combo box. The caller then checks ValidateConstrains and reads GetParameters,
' which writes the three values into that table.
Imports FensaLia
Imports SW_MAINTENANCE.Service

Public Class InterfaceItemsCodeForm1
    Dim ctx As SecurityContext
    Dim Service As IService = New Service
    Dim Parameters As New Hashtable
    ''' <summary>
    ''' Set by ValidateFile from the last dot-separated part of the chosen name and read by
    ''' GetParameters; it stays empty until a file is chosen.
    ''' </summary>
    Dim TypeFile As String = ""


    ''' <summary>
    ''' The table is stored by reference, so the keys that GetParameters adds later land in the
    ''' caller's own Hashtable.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Hashtable)
        Me.ctx = _ctx
        Me.Parameters = _Parameters
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        Me.BtnReview.Text = Util.GetResxMessage("AppReviewBtn")
        Me.GrpSelectFile.Text = Util.GetResxMessage("TmtItemsInterfaceGrpSelectFileLbl")
        Me.LblInfoFiles.Text = Util.GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        Me.LblOriginData.Text = Util.GetResxMessage("TmtItemsInterfaceOriginDataLbl")
    End Sub


    Private Sub ValidateFile()
        Dim OFD As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        OFD.InitialDirectory = "c:\"
        OFD.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' Index 2 preselects "All files", so a file with any extension can be chosen; IsEnableFile
        ' is what rejects the wrong ones.
        OFD.FilterIndex = 2
        OFD.RestoreDirectory = True
        If OFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                TxtBook.Text() = OFD.FileName
                TxtBook.Text() = OFD.FileName
                Dim tampArray() As String
                Dim tmp As String = OFD.SafeFileName.ToString
                ' The extension is the last piece after splitting on dots, so "stock.2.xlsx" gives
                ' "xlsx". A name with no dot yields the whole name, which then fails IsEnableFile.
                tampArray = tmp.Split(".")
                TypeFile = tampArray(tampArray.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(Util.GetResxMessage("TmtInterfaceReadAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), System.Windows.Forms.MessageBoxButtons.OK,
         System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    ''' <summary>
    ''' The check ignores case, so "XLS" passes. Anything other than xls or xlsx shows one alert and
    ''' returns False.
    ''' </summary>
    Private Function IsEnableFile(sFileExt As String) As Boolean
        Dim Message As String = ""
        Dim IsValid As Boolean = True
        Dim FileEnable As String() = New String() {"xls", "xlsx"}
        If Not FileEnable.Contains(sFileExt.ToLower) Then
            Message += Util.GetResxMessage("TmtInterfaceInvalidFileAlert") & vbLf
            IsValid = False
        End If
        If Not IsValid Then
            MessageBox.Show(Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End If
        Return IsValid
    End Function

    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            ' Clearing first means sheets from an earlier workbook never remain, even when this
            ' one fails to open.
            CmbSheet.Items.Clear()
            If System.IO.File.Exists(sFileName) = True Then
                Dim strConn As String = ""
                If IsEnableFile(sFileExt) Then
                    ' Only "xlsx" uses the newer provider, with the first row treated as headers.
                    ' "xls" uses the Excel 8.0 driver.
                    If sFileExt.ToLower = "xlsx" Then
                        strConn = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml; HDR=Yes"""
                    Else
                        strConn = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If
                    Using cn As New OleDb.OleDbConnection(strConn)
                        cn.Open()
                        ' The "TABLE" restriction limits the rows to worksheets and named ranges.
                        ' Worksheet names come back ending in "$", e.g. "TemplateItems$".
                        Dim dt As DataTable = cn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each row As DataRow In dt.Rows
                            CmbSheet.Items.Add(row("TABLE_NAME"))
                            ' A sheet named TemplateItems is preselected. Otherwise nothing is
                            ' selected and the user must pick a sheet.
                            If row("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = row("TABLE_NAME")
                            End If
                        Next

                    End Using
                Else
                    ' A rejected extension clears the path, so ValidateConstrains fails until a
                    ' valid workbook is chosen.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message(), Util.GetResxMessage("TmtInterfaceNotValidAlert"), System.Windows.Forms.MessageBoxButtons.OK,
                              System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Hashtable.Add throws on a duplicate key, so each key is removed first. This lets the method
    ''' run repeatedly, each time overwriting the three entries with the current values.
    ''' </summary>
    Public Function GetParameters() As Hashtable
        If Me.Parameters.ContainsKey("tipoArchivo") Then
            Me.Parameters.Remove("tipoArchivo")
        End If
        If Me.Parameters.ContainsKey("archivo") Then
            Me.Parameters.Remove("archivo")
        End If
        If Me.Parameters.ContainsKey("hoja") Then
            Me.Parameters.Remove("hoja")
        End If
        Me.Parameters.Add("tipoArchivo", TypeFile)
        Me.Parameters.Add("archivo", TxtBook.Text)
        Me.Parameters.Add("hoja", CmbSheet.Text)
        Return Me.Parameters
    End Function

    ''' <summary>
    ''' Each failing check overwrites Message, so only the last failure's text is shown. A bad sheet
    ''' wins over a bad file.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        Dim Message As String = ""
        Dim IsValid As Boolean = True

        If (TxtBook.Text = "") Then
            Message = Util.GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            IsValid = False
        End If
        If Not System.IO.File.Exists(TxtBook.Text) Then
            Message = Util.GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            IsValid = False
        End If

        ' The comparison uses the name without the trailing "$", so the schema name
        ' "TemplateItems$" picked by ImportExcel passes, while an empty selection is rejected.
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            Message = Util.GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            IsValid = False
        End If

        If Not IsValid Then
            MessageBox.Show(Message, Util.GetResxMessage("TmtItemsInterfaceNotValidBtn"), System.Windows.Forms.MessageBoxButtons.OK,
                            System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
        End If
        Return IsValid
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
