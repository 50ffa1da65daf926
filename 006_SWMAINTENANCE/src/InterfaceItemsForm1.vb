' Lets the user pick an Excel workbook, lists its sheets in a combo box, and returns the chosen
' file, extension and sheet through a shared parameter table. Initialize must run first, because
' it stores the security context and the caller's Hashtable, which GetParameters later fills in
' place. Clicking the review button opens a file dialog and takes the extension from the file
' name. ImportExcel then checks that extension and opens the workbook through OLE DB to read its
' sheet names. ValidateConstrains lets the caller check the form's state before reading
' GetParameters.
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml.Linq
Imports FensaLia

Public Class InterfaceItemsForm1

    Dim ctx As SecurityContext
    Dim Service As IService = New Service

    Dim Parameters As New Collections.Hashtable()
    Private TypeFile As String = ""

    Public Overloads Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Collections.Hashtable)
        ctx = _ctx
        ' Keeps the caller's Hashtable reference, so the entries GetParameters writes later appear
        ' in the caller's own table.
        Parameters = _Parameters
        SetResources()
    End Sub
    Private Sub SetResources()
        Me.Text = GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnReview.Text = GetResxMessage("AppReviewBtn")
        GrpSelectFile.Text = GetResxMessage("TmtItemsInterfaceGrpSelectFileLbl")
        LblInfoFiles.Text = GetResxMessage("TmtItemsInterfaceInfoFilesLbl")
        LblOriginData.Text = GetResxMessage("TmtItemsInterfaceOriginDataLbl")
    End Sub

    Private Sub ValidateFile()
        Dim file_dialog As New OpenFileDialog ' Llamamos a la ventana para localizar archivos
        Dim book_array As String()
        file_dialog.InitialDirectory = "c:\" ' Indicamos el directorio raiz
        file_dialog.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*" ' Definimos los tipos de archivos a cargar
        file_dialog.FilterIndex = 2
        file_dialog.RestoreDirectory = True ' Que lo inicie como en la dll anterior no como yo lo establezca

        If file_dialog.ShowDialog = DialogResult.OK Then
            Try
                ' Guardamos en un array para luego realizar un split y coger el último dato, ya que contiene el tipo de datos
                TxtBook.Text = file_dialog.FileName
                TxtBook.Text = file_dialog.FileName
                ' The extension is whatever follows the last dot: "items.v2.xlsx" splits into
                ' three parts and TypeFile becomes "xlsx". A name with no dot yields the whole
                ' name, which IsEnableFile then rejects.
                book_array = file_dialog.SafeFileName.ToString.Split(".")
                TypeFile = book_array(book_array.Length - 1)

                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                MessageBox.Show(GetResxMessage("TmtInterfaceReadAlert") & ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Try
        End If
    End Sub

  
    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    Private Function IsEnableFile(sFileExt As String) As Boolean
        Dim Msg As String = ""
        Dim Res As Boolean = True
        Dim sExtEnabled() As String = {"xls", "xlsx"}
        ' The extension is lowercased before the check, so "XLSX" passes too; only xls and xlsx
        ' are accepted.
        If Not sExtEnabled.Contains(sFileExt.ToLower) Then
            Msg = Msg & GetResxMessage("TmtInterfaceInvalidFileAlert") & ControlChars.Lf
            Res = False
        End If
        If Not Res Then
            MessageBox.Show(Msg, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return Res
    End Function
    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            ' The combo is emptied before any check, so sheets from a previously chosen workbook
            ' never remain. If the file does not exist, nothing else happens and the list stays
            ' empty.
            Me.CmbSheet.Items.Clear()

            If File.Exists(sFileName) Then

                Dim connectionString As String = ""

                If IsEnableFile(sFileExt) Then

                    'Cadena de conexion con el archivo que se recibe por parametro
                    If sFileExt.ToLower = "xlsx" Then
                        ' xlsx files go through the ACE provider with the first row treated as
                        ' headers; every other accepted extension (xls) uses the Jet 4.0 provider
                        ' with Excel 8.0.
                        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                    Else
                        connectionString = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                    End If

                    ' Creamos la conexión con la hoja de excel
                    Using conexion As New OleDbConnection(connectionString)

                        ' Abrimos la conexión
                        conexion.Open()

                        '  A través de un datatable obtenemos toda la lista de tablas que existen en base de datos
                        Dim dt As DataTable = conexion.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

                        ' Con un simple for obtenemos todas las tablas
                        For Each row As DataRow In dt.Rows

                            ' Agregamos al combo todas las tablas que obtenemos
                            CmbSheet.Items.Add(row("TABLE_NAME"))

                            ' Al añadir filtramos la tabla que queramos, en este caso la llamada "TemplateItems$"
                            If row("TABLE_NAME") = "TemplateItems$" Then
                                ' Excel sheets appear in the OLE DB schema with a trailing "$", so
                                ' this preselects the template sheet when the workbook has one;
                                ' otherwise nothing is selected.
                                CmbSheet.SelectedItem = row("TABLE_NAME")
                            End If
                        Next
                    End Using
                Else
                    ' Clearing the path on a rejected extension makes a later ValidateConstrains
                    ' call fail on the empty book.
                    TxtBook.Text = ""
                    CmbSheet.Items.Clear()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub


    Function GetParameters() As Collections.Hashtable
        ' Each key is removed before it is added, because Hashtable.Add throws on a duplicate key;
        ' repeated calls therefore just replace these three entries.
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

    Public Function ValidateConstrains() As Boolean
        Dim Msg As String = ""
        Dim Res As Boolean = True

        ' Each failing check overwrites Msg, so only the last failing check's message is shown; an
        ' empty path, for example, also fails the existence check and reports that message
        ' instead.
        If TxtBook.Text = "" Then
            Msg = GetResxMessage("TmtItemsInterfaceBookAlertBtn")
            Res = False
        End If

        If Not File.Exists(TxtBook.Text) Then
            Msg = GetResxMessage("TmtItemsInterfaceFileNoExitsAlertBtn")
            Res = False
        End If

        ' This rejects an empty sheet selection and a sheet whose text is exactly "TemplateItems".
        If CmbSheet.Text = "TemplateItems" Or String.IsNullOrEmpty(CmbSheet.Text) Then
            Msg = GetResxMessage("TmtItemsInterfaceSheetAlertBtn")
            Res = False
        End If

        If Not Res Then
            MessageBox.Show(Msg, GetResxMessage("TmtItemsInterfaceNotValidBtn"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        Return Res
    End Function

    Private Sub InterfaceItemsForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form always opens maximized.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
