' Lets the user pick an Excel workbook, lists its worksheets, and returns the chosen path,
' extension and sheet through a parameter table. Initialize stores the context and the caller's
' Hashtable, then sets localized captions. The Review button opens a file dialog, stores the
' extension in TypeFile, and calls ImportExcel, which reads the sheet names over OLE DB into
' CmbSheet. ValidateConstrains checks the picked path and sheet, and GetParameters writes three
' keys into the Hashtable received by Initialize and returns it.
Imports SW_MAINTENANCE.Common
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports FensaLia
Imports SW_MAINTENANCE.Util
Imports System.IO


Public Class InterfaceInvoiceForm1
    Private ctx As SecurityContext
    Private Service As IService = New Service
    Private Parameters As Hashtable = New Hashtable
    ''' <summary>
    ''' Holds the text after the last dot of the chosen file name, for example "Book.v2.xlsx" gives
    ''' "xlsx". It stays "" until a file is picked.
    ''' </summary>
    Private TypeFile As String = ""

    ''' <summary>
    ''' Parameters then refers to the caller's own Hashtable object, so the keys GetParameters adds
    ''' also appear in the caller's table.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As System.Collections.Hashtable)
        Me.ctx = _ctx
        Me.Parameters = _Parameters
        Me.SetResources()
    End Sub

    Private Sub SetResources()

        Me.Text = GetResxMessage("TmtInvoiceInterfaceNameFrm")

        Me.BtnReview.Text = GetResxMessage("AppReviewBtn")

        Me.GrpSelectFile.Text = GetResxMessage("TmtInvoiceInterfaceGrpSelectFileLbl")
        Me.LblInfoFiles.Text = GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        Me.LblOriginData.Text = GetResxMessage("TmtItemsInterfaceOriginDataLbl")

    End Sub


    Private Sub ValidateFile()

        Dim fileExplorer As New OpenFileDialog()

        fileExplorer.InitialDirectory = "c:\"
        fileExplorer.Filter =
            "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' FilterIndex counts from 1, so 2 preselects "All files (*.*)". Other file types can be
        ' picked here and are rejected later by IsEnableFile.
        fileExplorer.FilterIndex = 2
        fileExplorer.RestoreDirectory = True

        If fileExplorer.ShowDialog() = DialogResult.OK Then
            Try

                TxtBook.Text = fileExplorer.FileName
                TxtBook.Text = fileExplorer.FileName

                ' A name with no dot splits into a single element, so TypeFile becomes the whole
                ' file name and IsEnableFile rejects it.
                Dim sFileType As String() = fileExplorer.SafeFileName.ToString().Split(New Char() {"."c})

                TypeFile = sFileType(sFileType.Length - 1)

                Call ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(GetResxMessage("TmtInterfaceReadAlert") & ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        Call ValidateFile()
    End Sub

    Private Function IsEnableFile(sFileExt As String) As Boolean
        Dim msg As String = ""
        Dim status As Boolean = True

        Dim validExtension() As String = {"xls", "xlsx"}
        ' Case is ignored through ToLower, so "XLSX" passes. Only xls and xlsx are accepted.
        If Not validExtension.Contains(sFileExt.ToLower()) Then
            msg &= GetResxMessage("TmtInterfaceInvalidFileAlert") & vbLf
            status = False
        End If

        If (Not status) Then
            MessageBox.Show(msg, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        Return status

    End Function

    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            ' Clearing first means a missing or rejected file leaves no sheets from an earlier
            ' workbook. A path that does not exist shows no message.
            CmbSheet.Items.Clear()
            If IO.File.Exists(sFileName) Then
                Dim strConn As String = ""

                If IsEnableFile(sFileExt) Then

                    ' .xlsx files use the ACE 12.0 provider with HDR=Yes, which treats the first
                    ' row as headers. The only other accepted extension, xls, uses Jet 4.0.
                    If sFileExt.ToLower() = "xlsx" Then
                        strConn = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        strConn = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If

                    Using conexion As New OleDbConnection(strConn)
                        conexion.Open()

                        ' The restriction array keeps only schema rows whose TABLE_TYPE is
                        ' "TABLE". Excel reports worksheet names with a trailing "$", such as
                        ' "TemplateItems$".
                        Dim dt As DataTable = conexion.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                        For Each dr As DataRow In dt.Rows
                            CmbSheet.Items.Add(dr("TABLE_NAME"))

                            ' Preselects TemplateItems$ when the workbook has that sheet.
                            ' Otherwise no sheet is selected.
                            If dr("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = dr("TABLE_NAME")
                            End If
                        Next

                    End Using


                Else
                    ' Clearing the path makes a later ValidateConstrains call fail.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If

        Catch ex As Exception
            ' Errors such as a missing provider or an unreadable file are shown to the user and
            ' not rethrown.
            MessageBox.Show(ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Public Function GetParameters() As Hashtable

        ' Hashtable.Add throws on an existing key, so each key is removed first. This lets
        ' GetParameters run more than once.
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
    ''' Each failed check overwrites msg, so only the last failure is shown. For example, an empty
    ''' path fails the first two checks and shows only the file-not-found message.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        Dim msg As String = ""
        Dim status As Boolean = True

        If TxtBook.Text = "" Then
            msg = GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            status = False
        End If

        If Not IO.File.Exists(TxtBook.Text) Then
            msg = GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            status = False
        End If

        ' Listed sheet names end in "$", so the preselected "TemplateItems$" passes this check.
        ' Only an empty sheet or the exact text "TemplateItems" is rejected.
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            msg = GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            status = False
        End If

        If (Not status) Then
            MessageBox.Show(msg, GetResxMessage("TmtItemsInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        Return status
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
