' Lets the user pick an Excel workbook, lists its sheets through an OleDb schema query and hands
' the chosen file, extension and sheet back to the caller in a shared Hashtable. The caller calls
' Initialize first, which stores the caller's table and sets the localized captions. The Review
' button opens a file dialog, takes the extension from the file name and passes both to
' ImportExcel, which checks the extension, opens the workbook and fills the sheet combo. The
' caller then calls ValidateConstrains and, if it passes, GetParameters to collect the selection.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports SW_MTCE_OBJECTS

Public Class InterfaceMarginExpirationForm1
    Private ctx As FensaLia.SecurityContext
#Region "ATTRIBUTES"
    Private Service As IService = New Service
    ''' <summary>
    ''' Initialize replaces this with the caller's own table, so GetParameters writes its keys into
    ''' that same object.
    ''' </summary>
    Private Parameters As New Hashtable
    ''' <summary>
    ''' Extension of the last picked file, without the dot; stays empty until a file is chosen and
    ''' is what GetParameters stores under "tipoArchivo".
    ''' </summary>
    Dim TypeFile As String = ""
#End Region
#Region "PROPERTIES"

#End Region
#Region "PUBLIC METHODS"


    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub

#End Region
#Region "PRIVATE METHODS"
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtInvoiceInterfaceNameFrm")
        Me.BtnReview.Text = Util.GetResxMessage("AppReviewBtn")
        Me.GrpSelectFile.Text = Util.GetResxMessage("TmtMarginExpInterfaceGrpSelectFileLbl")

        Me.LblInfoFiles.Text = Util.GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        Me.LblOriginData.Text = Util.GetResxMessage("TmtItemsInterfaceOriginDataLbl")
    End Sub

    Private Sub ValidateFile()
        Dim dlgFile As New OpenFileDialog()
        dlgFile.InitialDirectory = "c:\"
        dlgFile.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        dlgFile.FilterIndex = 2
        dlgFile.RestoreDirectory = True

        If dlgFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                TxtBook.Text = dlgFile.FileName
                TxtBook.Text = dlgFile.FileName
                Dim sFile As String = dlgFile.SafeFileName.ToString()
                ' The text after the last dot is the extension: "book.v2.xlsx" splits into three
                ' parts and gives "xlsx", while "book" with no dot gives "book", which
                ' IsEnableFile then rejects.
                Dim str() As String = sFile.Split("."c)
                TypeFile = str(str.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(Util.GetResxMessage("TmtInterfaceReadAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub
#End Region

#Region "EVENTS"

    Private Sub BtnReview_Click(sender As System.Object, e As System.EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    Private Function IsEnableFile(ByVal sFileExt As String) As Boolean
        Dim sMenj = ""
        Dim bOK = True
        Dim arrExt() As String = {"xls", "xlsx"}
        ' The check ignores case, so "XLS" and "xlsx" both pass; anything else shows the
        ' invalid-file alert and returns False.
        If Not arrExt.Contains(sFileExt.ToLower()) Then
            sMenj = sMenj + Util.GetResxMessage("TmtInterfaceInvalidFileAlert") & vbLf
            bOK = False
        End If
        If Not bOK Then
            MessageBox.Show(sMenj, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return bOK
    End Function

    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            CmbSheet.Items.Clear()
            ' A path that no longer exists leaves the combo empty and shows no message.
            If File.Exists(sFileName) Then
                Dim strConnection As String = ""
                If IsEnableFile(sFileExt) Then
                    ' .xlsx files open through the ACE 12.0 provider with the first row as
                    ' headers, and every other accepted extension opens through Jet 4.0 as Excel
                    ' 8.0.
                    If sFileExt.ToLower() = "xlsx" Then
                        strConnection = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        strConnection = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If
                    Using cn As New OleDbConnection(strConnection)
                        cn.Open()
                        ' The restriction array keeps only rows of type TABLE, which for a
                        ' workbook are its sheets and named ranges.
                        Dim dt As DataTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each dr As DataRow In dt.Rows
                            CmbSheet.Items.Add(dr("TABLE_NAME"))

                            ' The provider reports sheet names with a trailing "$", so this
                            ' preselects the sheet shown as TemplateItems when the workbook has
                            ' one.
                            If dr("TABLE_NAME") = "TemplateItems$" Then
                                CmbSheet.SelectedItem = dr("TABLE_NAME")
                            End If
                        Next
                    End Using
                Else
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Public Function GetParameters() As System.Collections.Hashtable
        ' Hashtable.Add throws on an existing key, so each key is removed first, which lets
        ' GetParameters be called more than once.
        If Parameters.ContainsKey("tipoArchivo") = True Then
            Parameters.Remove("tipoArchivo")
        End If

        If Parameters.ContainsKey("archivo") = True Then
            Parameters.Remove("archivo")
        End If

        If Parameters.ContainsKey("hoja") = True Then
            Parameters.Remove("hoja")
        End If

        Parameters.Add("tipoArchivo", TypeFile)
        Parameters.Add("archivo", TxtBook.Text)
        Parameters.Add("hoja", CmbSheet.Text)

        Return Parameters
    End Function

    Public Function ValidateConstrains() As Boolean
        ' Every check runs, but each failure overwrites msg, so only the last failing check's
        ' message is shown. An empty path, for example, also fails the File.Exists check, so the
        ' missing-file message is the one that appears.
        Dim msg As String = ""
        Dim bOK As Boolean = True
        If TxtBook.Text = "" Then
            msg = Util.GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            bOK = False
        End If

        If File.Exists(TxtBook.Text) = False Then
            msg = Util.GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            bOK = False
        End If

        ' An empty sheet selection fails here, and so does the literal text "TemplateItems".
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            msg = Util.GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            bOK = False
        End If

        If Not bOK Then
            MessageBox.Show(msg, Util.GetResxMessage("TmtItemsInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return bOK
    End Function

#End Region

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
