' Lets the user pick an Excel workbook, lists its sheets through an OLE DB schema query and hands
' the chosen path, extension and sheet back to the caller. The host calls Initialize first, which
' stores the caller's context and parameter table and sets the captions. BtnReview runs
' ValidateFile, which records the extension in TypeFile and fills CmbSheet through ImportExcel.
' ValidateConstrains then checks TxtBook and CmbSheet, and GetParameters writes TypeFile, TxtBook
' and CmbSheet into the shared Parameters table.
Imports System.Data.OleDb
Imports SW_Framework.Service.Common
Imports SW_MAINTENANCE.Util
Imports SW_LORVAFEN_CLS
Imports System.IO

Public Class InterfaceItemsUomsForm1
    Private ctx As FensaLia.SecurityContext
    Private Service As IService = New Service()
    ''' <summary>
    ''' Replaced in Initialize by the caller's own table, so the keys GetParameters writes land in
    ''' the caller's instance.
    ''' </summary>
    Private Parameters As New Hashtable
    ''' <summary>
    ''' Text after the last dot of the chosen file name, set in ValidateFile and read back by
    ''' GetParameters.
    ''' </summary>
    Private TypeFile As String = ""


    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("LorvafenItemsInterfaceNameFrm")
        BtnReview.Text = GetResxMessage("AppReviewBtn")
        GrpSelectFile.Text = GetResxMessage("LorvafenItemsInterfaceGrpSelectFileLbl")
        LblInfoFiles.Text = GetResxMessage("LorvafenItemsInterfaceInfoFilesLbl")
        LblOriginData.Text = GetResxMessage("LorvafenItemsInterfaceOriginDataLbl")
    End Sub

    Private Sub ValidateFile()
        Dim File As New OpenFileDialog
        File.InitialDirectory = "c:\"
        File.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' Index 2 is the "All files" entry, so any extension can be picked; IsEnableFile rejects
        ' the wrong ones afterwards.
        File.FilterIndex = 2
        File.RestoreDirectory = True
        If File.ShowDialog() = DialogResult.OK Then
            Try
                TxtBook.Text = File.FileName
                TxtBook.Text = File.FileName
                ' Only the last segment is kept, so "book.v2.xlsx" gives "xlsx"; a name with no
                ' dot yields the whole name, which then fails IsEnableFile.
                Dim File_values() As String = File.SafeFileName.ToString.Split(".")
                TypeFile = File_values(File_values.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                Dim msg1 As String = GetResxMessage("LorvafenInterfaceReadAlert") & ex.Message
                Dim caption1 As String = GetResxMessage("LorvafenInterfaceNotValidAlert")
                Dim buttons1 As MessageBoxButtons = MessageBoxButtons.OK
                Dim icon1 = MessageBoxIcon.Information
                Dim defaultButton1 = MessageBoxDefaultButton.Button1
                MessageBox.Show(msg1, caption1, buttons1, icon1, defaultButton1)
            End Try
        End If

    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    ''' <summary>
    ''' Compares the lower-cased extension with xls and xlsx, so "XLSX" passes; anything else shows
    ''' an alert and returns False.
    ''' </summary>
    Private Function IsEnableFile(sFileExt As String) As Boolean
        Dim msg As String = ""
        Dim blnFileValida As Boolean = True
        Dim FileExtValidos() As String = {"xls", "xlsx"}
        If Not FileExtValidos.Contains(sFileExt.ToLower) Then
            msg &= GetResxMessage("LorvafenInterfaceInvalidFileAlert") & vbLf
            blnFileValida = False
        End If
        If blnFileValida = False Then
            Dim caption As String = GetResxMessage("LorvafenInterfaceNotValidAlert")
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
            Dim icon = MessageBoxIcon.Information
            Dim defaultButton = MessageBoxDefaultButton.Button1
            MessageBox.Show(msg, caption, buttons, icon, defaultButton)
        End If
        Return blnFileValida
    End Function

    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            ' Cleared first so sheets from an earlier workbook never stay listed, even when the
            ' new path does not exist.
            CmbSheet.Items.Clear()
            If IO.File.Exists(sFileName) Then
                Dim sFileConn As String = ""
                If IsEnableFile(sFileExt) Then
                    ' xlsx opens through the ACE 12 provider with the first row as headers; every
                    ' other accepted extension, that is xls, goes through Jet 4.0.
                    If sFileExt.ToLower = "xlsx" Then
                        sFileConn = "Provider=Microsoft.ACE.OLEDB.12.0; " &
                        "Data Source=" & sFileName & "; " &
                        "Extended Properties=""Excel 12.0 Xml; " &
                        "HDR=Yes"""
                    Else
                        sFileConn = "provider=Microsoft.Jet.OLEDB.4.0; " &
                            "data source=" & sFileName & "; " &
                            "Extended Properties=Excel 8.0;"
                    End If
                    Using con As New OleDbConnection(sFileConn)
                        con.Open()
                        ' The fourth restriction filters on TABLE_TYPE "TABLE", leaving worksheets
                        ' and named ranges; worksheet names come back with a trailing "$".
                        Dim dTables As DataTable = con.GetOleDbSchemaTable(
                        OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each oRow As DataRow In dTables.Rows
                            CmbSheet.Items.Add(oRow("TABLE_NAME"))
                            ' Preselects the template sheet when the workbook has one; otherwise
                            ' nothing is selected and CmbSheet.Text stays empty.
                            If oRow("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = oRow("TABLE_NAME")
                            End If
                        Next
                    End Using
                Else
                    ' Clearing the path makes a later ValidateConstrains call fail the empty-book
                    ' and missing-file checks.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            Dim msg1 As String = ex.Message
            Dim caption1 As String = GetResxMessage("LorvafenInterfaceNotValidAlert")
            Dim buttons1 As MessageBoxButtons = MessageBoxButtons.OK
            Dim icon1 = MessageBoxIcon.Information
            Dim defaultButton1 = MessageBoxDefaultButton.Button1
            MessageBox.Show(msg1, caption1, buttons1, icon1, defaultButton1)
        End Try

    End Sub

    ''' <summary>
    ''' Keys are removed before Add because Hashtable.Add throws on a duplicate key, so this can be
    ''' called more than once.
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
    ''' Each failing check overwrites msg, so only the last failure is shown; an empty path also
    ''' fails File.Exists and shows the missing-file text.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        Dim msg As String = ""
        Dim blnGrupo As Boolean = True
        If TxtBook.Text = "" Then
            msg = GetResxMessage("LorvafenItemsInterfaceBookAlertBtn")
            blnGrupo = False
        End If
        If Not IO.File.Exists(TxtBook.Text) Then
            msg = GetResxMessage("LorvafenItemsInterfaceFileNoExitsAlertBtn")
            blnGrupo = False
        End If
        ' A sheet text of exactly "TemplateItems" or an empty text fails.
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            msg = GetResxMessage("LorvafenItemsInterfaceSheetAlertBtn")
            blnGrupo = False
        End If
        If blnGrupo = False Then
            Dim caption1 As String = GetResxMessage("LorvafenItemsInterfaceNotValidBtn")
            Dim buttons1 As MessageBoxButtons = MessageBoxButtons.OK
            Dim icon1 = MessageBoxIcon.Information
            Dim defaultButton1 = MessageBoxDefaultButton.Button1
            MessageBox.Show(msg, caption1, buttons1, icon1, defaultButton1)
        End If

        Return blnGrupo
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens maximized on every load.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
