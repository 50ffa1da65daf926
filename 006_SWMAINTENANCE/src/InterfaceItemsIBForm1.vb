' Lets the user pick a workbook, lists its worksheets in a combo box, and hands the chosen path,
' extension and sheet back to the caller through a shared parameter table. Initialize must run
' first so the captions are set and the caller's Hashtable becomes the one that GetParameters
' later fills. The review button opens the file dialog, stores the extension in TypeFile and calls
' ImportExcel. ImportExcel checks the extension, opens the workbook over OLE DB and fills the
' sheet list. ValidateConstrains is the caller's check before reading those parameters.
Imports System.IO
Imports System.Data.OleDb
Imports System.Linq
Imports FensaLia
Public Class InterfaceItemsIBForm1
    Private ctx As FensaLia.SecurityContext
    Private Service As IService = New Service()
    ''' <summary>
    ''' Replaced by the caller's table in Initialize, so entries added by GetParameters land in the
    ''' caller's own Hashtable.
    ''' </summary>
    Dim Parameters As New Hashtable()
    ''' <summary>
    ''' Extension of the last chosen file without the dot, e.g. "xls" for "Items.xls"; empty until a
    ''' file is picked.
    ''' </summary>
    Private TypeFile As String = ""

    Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnReview.Text = Util.GetResxMessage("AppReviewBtn")
        GrpSelectFile.Text = Util.GetResxMessage("TmtItemsInterfaceGrpSelectFileLbl")
        LblInfoFiles.Text = Util.GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        LblOriginData.Text = Util.GetResxMessage("TmtItemsInterfaceOriginDataLbl")
    End Sub



    Private Sub ValidateFile()
        Dim oOpenFileDialog As New OpenFileDialog
        oOpenFileDialog.InitialDirectory = "c:\"
        oOpenFileDialog.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' Index 2 preselects "All files", so any file can be chosen; non-Excel ones are then
        ' rejected by IsEnableFile inside ImportExcel.
        oOpenFileDialog.FilterIndex = 2
        oOpenFileDialog.RestoreDirectory = True

        If oOpenFileDialog.ShowDialog() = DialogResult.OK Then
            Dim data As String()
            Try
                TxtBook.Text = oOpenFileDialog.FileName
                TxtBook.Text = oOpenFileDialog.FileName
                ' The extension is the part after the last dot: "Book.v2.xlsx" splits into three
                ' parts and TypeFile becomes "xlsx". A name with no dot yields the whole name,
                ' which IsEnableFile rejects.
                data = oOpenFileDialog.SafeFileName.ToString().Split("."c)
                TypeFile = data(data.Length() - 1).ToString()
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(Util.GetResxMessage("TmtInterfaceReadAlert") + ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub


    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub



    ''' <summary>
    ''' Case-insensitive check against xls and xlsx that shows its own alert, so callers only act on
    ''' the Boolean.
    ''' </summary>
    Private Function IsEnableFile(ByVal sFileExt As String) As Boolean

        Dim lstAllowedExtensions As String() = {"xls", "xlsx"}

        Dim sMsgAlert As String = ""
        Dim bEnable As Boolean = True

        If Not lstAllowedExtensions.Contains(sFileExt.ToLower()) Then
            sMsgAlert += Util.GetResxMessage("TmtInterfaceInvalidFileAlert") + vbLf
            bEnable = False
        End If


        If Not bEnable Then
            MessageBox.Show(sMsgAlert, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return bEnable

    End Function

    Private Sub ImportExcel(ByVal sFileName As String, sFileExt As String)
        Try
            CmbSheet.Items.Clear()
            ' A path that does not exist leaves the sheet list empty without any message.
            If File.Exists(sFileName) Then

                Dim ConnectionString As String = ""
                If IsEnableFile(sFileExt) Then
                    ' .xlsx uses the ACE provider with the first row as headers; the only other
                    ' accepted extension, xls, uses the Jet 4.0 provider.
                    If sFileExt.ToLower() = "xlsx" Then
                        ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        ConnectionString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" + sFileName + "; Extended Properties=Excel 8.0;"
                    End If

                    Dim objConn As OleDbConnection = New OleDbConnection(ConnectionString)

                    Using objConn

                        objConn.Open()

                        ' The restriction array keeps only schema rows of type TABLE, which for a
                        ' workbook are its sheets and named ranges.
                        Dim dtSheetNames As DataTable = objConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                        For Each row As DataRow In dtSheetNames.Rows
                            CmbSheet.Items.Add(row("TABLE_NAME"))
                            ' Preselects the default template sheet when present; sheet names from
                            ' the schema carry a trailing "$".
                            If row("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = row("TABLE_NAME")
                            End If
                        Next

                    End Using
                Else
                    ' Clearing the path makes ValidateConstrains fail, so a rejected file cannot
                    ' be passed on.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Each key is removed before being re-added because Hashtable.Add throws on a duplicate key,
    ''' so repeated calls overwrite the previous values.
    ''' </summary>
    Public Function GetParameters() As Hashtable
        If Parameters.ContainsKey("tipoArchivo") Then
            Parameters.Remove("tipoArchivo")
        End If
        If Parameters.ContainsKey("archivo") Then
            Parameters.Remove("archivo")
        End If
        If Parameters.ContainsKey("hoja") Then
            Parameters.Remove("hoja")
        End If
        Parameters.Add("tipoArchivo", TypeFile)
        Parameters.Add("archivo", TxtBook.Text)
        Parameters.Add("hoja", CmbSheet.Text)
        Return Parameters
    End Function

    ''' <summary>
    ''' Checks run in order and each failure overwrites sMsgAlert, so only the last failing check's
    ''' message is shown; an empty path fails both the first two checks and reports the missing-file
    ''' message.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        Dim sMsgAlert As String = ""
        Dim bEnable As Boolean = True

        If TxtBook.Text = "" Then
            sMsgAlert = Util.GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            bEnable = False
        End If

        'Si no existe el archivo
        If Not File.Exists(TxtBook.Text) Then
            sMsgAlert = Util.GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            bEnable = False
        End If

        'Si no selecciono la hoja
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            sMsgAlert = Util.GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            bEnable = False
        End If

        If Not bEnable Then
            MessageBox.Show(sMsgAlert, Util.GetResxMessage("TmtItemsInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return bEnable
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
