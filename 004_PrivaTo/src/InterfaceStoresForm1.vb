' Lets the user pick an Excel workbook, lists its worksheets through an OLE DB schema query, and
' hands the chosen path, extension and sheet back to the caller in a shared Hashtable. Initialize
' must run first, because it stores the context and parameter table and sets the captions. The
' browse button goes through ValidateFile to ImportExcel, which fills CmbSheet. The caller then
' checks ValidateConstrains before reading GetParameters.
Imports FensaLia
Imports TorreVo
Imports System.IO
Imports System.Data.OleDb
Public Class InterfaceStoresForm1

#Region " Variables Locales "
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Initialize replaces this with the caller's table, so GetParameters writes into that same
    ''' instance.
    ''' </summary>
    Private Parameters As Hashtable = New Hashtable
    ''' <summary>
    ''' Holds the last dot-separated part of the chosen file name and stays empty until a file is
    ''' picked.
    ''' </summary>
    Private TypeFile As String = ""
#End Region

#Region " Eventos Controles "
    Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        SetResources()
    End Sub

    Private Sub SetResources()
        Using l As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = l.GetString("TmtStoresInterfaceNameFrm")
            BtnReview.Text = l.GetString("AppReviewBtn")
            GrpSelectFile.Text = l.GetString("TmtInterfaceGrpSelectFileLbl")
            GrpSelectSheet.Text = l.GetString("TmtInterfaceGrpSelectSheetLbl")
        End Using
    End Sub

    Private Sub ValidateFile()
        Dim openFileDialog1 As New OpenFileDialog()
        Dim Aux As String()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
        ' Index 2 makes the dialog open on the all-files filter rather than the .xls one.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                TxtBook.Text = openFileDialog1.FileName
                TxtBook.Text = openFileDialog1.FileName
                ' For "stores.v2.xlsx" the parts are stores, v2 and xlsx, so TypeFile becomes
                ' "xlsx". A name with no dot yields the whole name.
                Aux = openFileDialog1.SafeFileName.ToString().Split("."c)
                TypeFile = Aux(Aux.Length - 1)
                ImportExcel(TxtBook.Text, TypeFile)
            Catch ex As Exception
                Using l As New Resources.ResXResourceSet(My.Resources.langFile)
                    MessageBox.Show(l.GetString("TmtInterfaceReadAlert") + ex.Message)
                End Using
            End Try
        End If
    End Sub

    Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
        ValidateFile()
    End Sub

    Private Sub ImportExcel(sFileName As String, sFileExt As String)
        Try
            ' The list is cleared first so a newly chosen workbook never shows the previous one's
            ' sheets. A missing file leaves the list empty.
            Me.CmbSheet.Items.Clear()
            Dim strConn As String
            If File.Exists(sFileName) = True Then
                strConn = ""
                ' Only the exact lowercase "xlsx" selects the ACE provider. Any other extension,
                ' including "XLSX", goes to Jet 4.0.
                If sFileExt = "xlsx" Then
                    strConn = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
                Else
                    strConn = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
                End If

                Using cnOLE As New OleDb.OleDbConnection(strConn)
                    cnOLE.Open()
                    ' The restriction array keeps only rows of type TABLE. Worksheet names come
                    ' back with a trailing $, which is why the match below looks for
                    ' TemplateStores$.
                    Dim dt = cnOLE.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                    For Each dr As DataRow In dt.Rows
                        Me.CmbSheet.Items.Add(dr("TABLE_NAME"))
                        If dr("TABLE_NAME") = "TemplateStores$" Then
                            Me.CmbSheet.SelectedItem = dr("TABLE_NAME")
                        End If
                    Next
                End Using
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Public Function GetParameters() As System.Collections.Hashtable
        ' Hashtable.Add throws on an existing key, so each key is removed before it is re-added on
        ' repeated calls.
        If Parameters.ContainsKey("tipoArchivo") Then Parameters.Remove("tipoArchivo")
        If Parameters.ContainsKey("archivo") Then Parameters.Remove("archivo")
        If Parameters.ContainsKey("hoja") Then Parameters.Remove("hoja")

        Parameters.Add("tipoArchivo", TypeFile)
        Parameters.Add("archivo", TxtBook.Text)
        Parameters.Add("hoja", CmbSheet.Text)
        Return Parameters
    End Function

    Public Function ValidateConstrains() As Boolean
        Dim mensaje As String = ""
        Dim valido As Boolean = True
        Using l As New Resources.ResXResourceSet(My.Resources.langFile)
            If TxtBook.Text = "" Then
                mensaje = l.GetString("TmtInterfaceBookAlertBtn")
                valido = False
            End If
            ' An empty path also fails this check, so its message replaces the empty-path one.
            If Not File.Exists(TxtBook.Text) Then
                mensaje = l.GetString("TmtInterfaceFileNoExitsAlertBtn")
                valido = False
            End If
            ' Each failing check overwrites mensaje, so only the message of the last failing check
            ' is shown.
            If CmbSheet.Text = "" Then
                mensaje = l.GetString("TmtInterfaceSheetAlertBtn")
                valido = False
            End If
            If Not valido Then
                MessageBox.Show(mensaje, l.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return valido
    End Function

    Private Sub InterfaceCustomersForm1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub
#End Region

End Class
