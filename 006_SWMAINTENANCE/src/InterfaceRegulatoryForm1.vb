' Lets the user pick an Excel workbook, lists its sheets through OleDb in a combo box, and returns
' the chosen file, extension and sheet in a shared parameter table. Initialize must run first: it
' stores the security context and the caller's Hashtable and sets the captions from resources. The
' Review button opens a file dialog, takes the extension from the file name, and ImportExcel fills
' the sheet combo. A caller then checks ValidateConstrains before reading GetParameters, which
' writes into the same Hashtable object the caller passed in.
Imports System.IO
Imports System.Data.OleDb
Imports FensaLia

Public Class InterfaceRegulatoryForm1

    Private ctx As SecurityContext
    Dim Service As IService = New Service
    ''' <summary>
    ''' Starts as an empty table so GetParameters still works if Initialize is never called;
    ''' Initialize replaces it with the caller's table.
    ''' </summary>
    Dim Parameters As Hashtable = New Hashtable
    ''' <summary>
    ''' Extension of the last chosen file, empty until a file is picked.
    ''' </summary>
    Dim TypeFile As String = ""

    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtInvoiceInterfaceNameFrm")
        BtnReview.Text = Util.GetResxMessage("AppReviewBtn")
        GrpSelectFile.Text = Util.GetResxMessage("TmtMarginExpInterfaceGrpSelectFileLbl")
        LblInfoFiles.Text = Util.GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        LblOriginData.Text = Util.GetResxMessage("TmtItemsInterfaceOriginDataLbl")
    End Sub

    Private Sub ValidateFile()
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' Index 2 selects "All files", so any extension can be picked; IsEnableFile rejects the
        ' unsupported ones later.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True
        If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
            Try
                'Get the path of specified file
                TxtBook.Text = openFileDialog1.FileName
                TxtBook.Text = openFileDialog1.FileName
                ' The extension is the text after the last dot, e.g. "book.v2.xlsx" gives "xlsx";
                ' a name with no dot gives the whole name, which IsEnableFile then rejects.
                Dim fileExtension As String() = openFileDialog1.SafeFileName.ToString().Split(".")
                TypeFile = fileExtension(fileExtension.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(Util.GetResxMessage("TmtInterfaceReadAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    ''' <summary>
    ''' Case-insensitive check against xls and xlsx only. On failure it shows the alert itself and
    ''' returns False, so callers only branch.
    ''' </summary>
    Private Function IsEnableFile(sFileExt As String) As Boolean
        Dim lsMessage As String = ""
        Dim lbCheck As Boolean = True
        Dim lstPermitidos As String() = New String() {"xls", "xlsx"}
        If Not lstPermitidos.Contains(sFileExt.ToLower()) Then
            lsMessage = lsMessage & Util.GetResxMessage("TmtInterfaceInvalidFileAlert") & vbLf
            lbCheck = False
        End If
        If lbCheck = False Then
            MessageBox.Show(lsMessage, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return lbCheck
    End Function

    Private Sub ImportExcel(ByVal sFileName As String, ByVal sFileExt As String)
        Dim lsConnectionString As String
        Try
            ' The old sheet list is cleared first. If the file does not exist, the method stops
            ' here with no message.
            CmbSheet.Items.Clear()
            If System.IO.File.Exists(sFileName) Then
                lsConnectionString = ""
                If IsEnableFile(sFileExt) Then
                    ' "xlsx" uses the ACE 12.0 provider with a header row. Any other accepted
                    ' extension, which can only be xls, uses Jet 4.0 with Excel 8.0.
                    If sFileExt.ToLower() = "xlsx" Then
                        lsConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        lsConnectionString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If
                    Using lConnExcel As New OleDb.OleDbConnection(lsConnectionString)
                        lConnExcel.Open()
                        ' The restriction array keeps only schema rows of type TABLE, and their
                        ' TABLE_NAME values fill the combo. An entry named exactly
                        ' "TemplateItems$" is preselected.
                        Dim workTable As DataTable = lConnExcel.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New [Object]() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each row As DataRow In workTable.Rows
                            CmbSheet.Items.Add(row("TABLE_NAME"))
                            If row("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = row("TABLE_NAME")
                            End If
                        Next
                    End Using
                Else
                    ' A rejected file clears the path and sheets, so ValidateConstrains fails
                    ' until a valid file is chosen.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Function GetParameters() As Hashtable
        ' Hashtable.Add throws on an existing key, so the three keys are removed first; this lets
        ' the method be called repeatedly.
        If Parameters.ContainsKey("tipoArchivo") Then Parameters.Remove("tipoArchivo")
        If Parameters.ContainsKey("archivo") Then Parameters.Remove("archivo")
        If Parameters.ContainsKey("hoja") Then Parameters.Remove("hoja")
        Parameters.Add("tipoArchivo", TypeFile)
        Parameters.Add("archivo", TxtBook.Text)
        Parameters.Add("hoja", CmbSheet.Text)
        Return Parameters
    End Function

    Public Function ValidateConstrains() As Boolean
        ' Each failed check overwrites lsMessage, so only the last failure is shown. For example,
        ' an empty path fails the first two checks, and with an empty sheet too, the sheet message
        ' wins.
        Dim lsMessage As String = ""
        Dim lbCheck As Boolean = True
        If TxtBook.Text = "" Then
            lsMessage = Util.GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            lbCheck = False
        End If
        If Not File.Exists(TxtBook.Text) Then
            lsMessage = Util.GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            lbCheck = False
        End If
        ' A blank sheet is rejected, and so is the bare text "TemplateItems" without the trailing
        ' "$".
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            lsMessage = Util.GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            lbCheck = False
        End If

        If lbCheck = False Then
            MessageBox.Show(lsMessage, Util.GetResxMessage("TmtItemsInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return lbCheck
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form always opens maximized.
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

End Class
