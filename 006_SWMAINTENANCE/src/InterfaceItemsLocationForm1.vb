' Lets the user pick an Excel workbook, lists its sheets and passes the chosen file, extension and
' sheet to the caller through a shared parameter table. Initialize stores the security context and
' the caller's hashtable and sets the captions. The review button opens a file dialog, takes the
' extension from the file name and hands both to ImportExcel. ImportExcel checks the extension,
' opens the workbook over OleDb and fills the sheet combo from the schema. The caller then uses
' ValidateConstrains to check the selection and GetParameters to write it into the shared table.
Imports System.IO
Imports System.Linq
Imports System.Data.OleDb
Imports System.Xml
Imports FensaLia
Public Class InterfaceItemsLocationForm1
    Private ctx As SecurityContext
    Private Service As IService = New Service()
    Private Parameters As Hashtable = New Hashtable()
    ''' <summary>
    ''' Holds the text after the last dot of the chosen file name; it stays empty until a file is
    ''' picked, and GetParameters passes it on as "tipoArchivo".
    ''' </summary>
    Private TypeFile As String = ""

    ''' <summary>
    ''' Parameters keeps the caller's hashtable reference, so the keys GetParameters adds later
    ''' appear in the caller's table.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("VinLpnRelocateInterfaceNameFrm")
        BtnReview.Text = Util.GetResxMessage("AppReviewBtn")
        GrpSelectFile.Text = Util.GetResxMessage("VinReplenishLabelsInterfaceGrpSelectFileLbl")
        LblInfoFiles.Text = Util.GetResxMessage("VinLpnRelocateInterfaceInfoFilesLbl")
        LblOriginData.Text = Util.GetResxMessage("VinLpnRelocateInterfaceOriginDataLbl")
    End Sub
    'Consulta los libros contenidos en el archivo de excel, carga en el combo de hojas
    Private Sub ValidateFile()
        Dim objExplorer As OpenFileDialog = New OpenFileDialog
        Dim arrayExpArchivo() As String 'Se usa para obtener el tipo de archivo(extension)

        objExplorer.InitialDirectory = "c:\"
        objExplorer.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' The filter index is 1-based, so the dialog opens with "All files" selected and non-Excel
        ' files can be chosen; IsEnableFile rejects them later.
        objExplorer.FilterIndex = 2
        objExplorer.RestoreDirectory = True


        If objExplorer.ShowDialog() = DialogResult.OK Then
            Try
                Me.TxtBook.Text = objExplorer.FileName
                TxtBook.Text = objExplorer.FileName
                ' For "stock.v2.xlsx" the split gives {"stock","v2","xlsx"} and TypeFile becomes
                ' "xlsx". A name with no dot becomes TypeFile as a whole and fails the extension
                ' check.
                arrayExpArchivo = objExplorer.SafeFileName.ToString.Split(".")
                TypeFile = arrayExpArchivo(arrayExpArchivo.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(Util.GetResxMessage("TmtInterfaceReadAlert") & ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub
    Private Function IsEnableFile(ByVal sFileExt As String) As Boolean
        Dim sErrors As String = ""
        Dim Enabledattached As String() = {"xls", "xlsx"}
        Dim bCorrect As Boolean = True

        ' The extension is lowercased before the check, so "XLSX" passes as well.
        If Not Enabledattached.Contains(sFileExt.ToLower) Then
            sErrors &= Util.GetResxMessage("TmtInterfaceInvalidFileAlert") & Chr(10)
            bCorrect = False
        End If
        If bCorrect = False Then MessageBox.Show(sErrors, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Return bCorrect
    End Function
    Private Sub ImportExcel(ByVal sFileName As String, ByVal sFileExt As String)
        Try
            Me.CmbSheet.Items.Clear()
            ' When the file does not exist, nothing more happens and the sheet combo stays empty
            ' with no message.
            If File.Exists(sFileName) Then
                Dim sConexion As String = ""
                If IsEnableFile(sFileExt) Then
                    ' .xlsx files use the ACE provider with the first row as headers. Every other
                    ' accepted extension, which here means .xls, uses the Jet 4.0 Excel 8.0
                    ' provider.
                    If sFileExt.ToLower = "xlsx" Then
                        sConexion = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        sConexion = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If
                    Dim xCon As New OleDbConnection(sConexion)
                    Using (xCon)
                        xCon.Open()
                        ' The restriction array keeps only schema rows of type TABLE; their
                        ' TABLE_NAME values fill the combo as they are, such as "TemplateItems$".
                        Dim DataTable As DataTable = xCon.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                        For Each dRow As DataRow In DataTable.Rows
                            Me.CmbSheet.Items.Add(dRow("TABLE_NAME"))
                            ' A sheet named "TemplateItems$" is preselected when the workbook has
                            ' one; otherwise nothing is selected.
                            If dRow("TABLE_NAME") = "TemplateItems$" Then
                                Me.CmbSheet.SelectedItem = dRow("TABLE_NAME")
                            End If
                        Next

                    End Using
                Else
                    ' A rejected extension clears the path, so a later ValidateConstrains call
                    ' fails on the empty path.
                    Me.TxtBook.Text = ""
                    Me.CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Public Function GetParameters() As Hashtable
        ' Each old key is removed first because Hashtable.Add throws on a duplicate key, so
        ' GetParameters can be called more than once.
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
        Parameters.Add("archivo", Me.TxtBook.Text)
        Parameters.Add("hoja", Me.CmbSheet.Text)

        Return Parameters
    End Function
    Public Function ValidateConstrains() As Boolean
        Dim Message As String = ""
        Dim OK As Boolean = True
        '-----------------------------------------------------------------
        '    ValidateFields
        '   Se validan que esten lleno los campos de la cabecera
        '-----------------------------------------------------------------
        If Me.TxtBook.Text = "" Then
            Message = Util.GetResxMessage("VinLpnRelocateInterfaceBookAlertBtn")
            OK = False
        End If
        ' The checks run one after another and each failure overwrites Message, so only the last
        ' failing check is shown. An empty path also fails the existence check, so that message is
        ' the one the user sees.
        If Not System.IO.File.Exists(Me.TxtBook.Text) Then
            Message = Util.GetResxMessage("VinLpnRelocateInterfaceFileNoExitsAlertBtn")
            OK = False
        End If
        ' The plain name "TemplateItems" is refused, while the "TemplateItems$" name listed from
        ' the schema passes.
        If Me.CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(Me.CmbSheet.Text) Then
            Message = Util.GetResxMessage("VinLpnRelocateInterfaceSheetAlertBtn")
            OK = False
        End If

        If Not OK Then MessageBox.Show(Message, Util.GetResxMessage("VinLpnRelocateInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Return OK
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
