' Lets the user pick a workbook, lists its worksheets through OLE DB and returns the chosen file,
' extension and sheet to the caller. Initialize stores the caller's context and parameter table
' and sets the captions. The Review button runs ValidateFile, which fills TypeFile and calls
' ImportExcel to load the sheet list. The caller then uses ValidateConstrains and GetParameters,
' which writes into the same Hashtable object that Initialize received.
Imports System.IO
Imports System.Text
Imports FensaLia

Public Class InterfaceCustomersForm1
	Private ctx As SecurityContext
	Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
	''' <summary>
	''' Initialize replaces this with the caller's table, so keys added by GetParameters are visible
	''' to the caller.
	''' </summary>
	Private Parameters As New Hashtable
	''' <summary>
	''' Holds the text after the last dot of the chosen file name, for example "a.b.xlsx" gives
	''' "xlsx"; a name with no dot gives the whole name.
	''' </summary>
	Private TypeFile As String = ""

#Region "Methods"
	''' <summary>
	''' Initializes form
	''' </summary>
	Public Sub Initialize(ByRef _ctx As SecurityContext, ByRef _Parameters As Hashtable)
		Me.ctx = _ctx
		Me.Parameters = _Parameters
		SetResources()
	End Sub

	Private Sub SetResources()
		Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
			Me.Text = langFile.GetString("TmtCustomersInterfaceNameFrm")
			BtnReview.Text = langFile.GetString("AppReviewBtn")
			GrpSelectFile.Text = langFile.GetString("TmtInterfaceGrpSelectFileLbl")
			GrpSelectSheet.Text = langFile.GetString("TmtInterfaceGrpSelectSheetLbl")
		End Using
	End Sub
	Private Sub ValidateFile()
		Dim open_Dialog As New OpenFileDialog()
		open_Dialog.InitialDirectory = "c:\"
		open_Dialog.Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
		open_Dialog.FilterIndex = 2
		open_Dialog.RestoreDirectory = True
		If open_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
			Try
				TxtBook.Text = open_Dialog.FileName
				TxtBook.Text = open_Dialog.FileName
				'Obtenemos la extensión del libro
				Dim ext() As String = open_Dialog.SafeFileName.ToString.Split(".")
				'Buscamos si el libro tiene extensión .xls o .xlsx para mandarlos a la funcion que los leeran
				TypeFile = ext(ext.Length - 1)
				ImportExcel(TxtBook.Text, TypeFile)
			Catch ex As Exception
				Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
					MessageBox.Show(langFile.GetString("TmtInterfaceReadAlert") + ex.Message)
				End Using
			End Try
		End If
	End Sub

	Private Sub BtnReview_Click(sender As Object, e As EventArgs) Handles BtnReview.Click
		ValidateFile()
	End Sub

	Private Sub ImportExcel(ByVal sFileName As String, ByVal sFileExt As String)
		Try
			CmbSheet.Items.Clear()
			' A path that does not exist leaves the sheet list empty and shows no message.
			If File.Exists(sFileName) Then
				Dim contringExcel As String = ""
				' Only the exact lowercase "xlsx" selects the ACE provider; "xls", "XLSX" or any
				' other extension uses the Jet 8.0 string.
				If sFileExt = "xlsx" Then
					contringExcel = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes""" 'Connection String For Office Excel 2007 Workbooks (*.xlsx)
				Else
					contringExcel = "provider=Microsoft.Jet.OLEDB.4.0; data source=" + sFileName + "; Extended Properties=Excel 8.0;"
				End If

				Using ConexionExcel = New System.Data.OleDb.OleDbConnection(contringExcel)
					ConexionExcel.Open()
					' The "TABLE" restriction keeps only table-type schema rows, which is how OLE
					' DB reports each worksheet.
					Dim Hojas As DataTable = ConexionExcel.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
					For Each Fila As DataRow In Hojas.Rows
						CmbSheet.Items.Add(Fila("TABLE_NAME"))
						' Preselects the template sheet when present; otherwise nothing is
						' selected and the sheet text can stay empty until the user picks one.
						If Fila("TABLE_NAME") = "TemplateCustomers$" Then
							CmbSheet.SelectedItem = Fila("TABLE_NAME")
						End If
					Next
				End Using
			End If
		Catch ex As Exception
			TorreVo.CCLUtilidades.ShowError(ex)
		End Try
	End Sub
#End Region

#Region "Functions"

	Public Function GetParameters() As Hashtable
		'Eliminamos y agregamos el tipoArchivop obtenido
		If Parameters.ContainsKey("tipoArchivo") Then Parameters.Remove("tipoArchivo")
		If Parameters.ContainsKey("archivo") Then Parameters.Remove("archivo")
		If Parameters.ContainsKey("hoja") Then Parameters.Remove("hoja")
		Parameters.Add("tipoArchivo", Me.TypeFile)
		Parameters.Add("archivo", Me.TxtBook.Text)
		Parameters.Add("hoja", Me.CmbSheet.Text)
		Return Parameters
	End Function
	''' <summary>
	''' Each failing check overwrites msg, so only the last failure is shown; an empty path also
	''' fails File.Exists, so it shows the file-not-found text instead of the empty-book text.
	''' </summary>
	Public Function ValidateConstrains() As Boolean
		Dim msg As String = ""
		Dim retorno As Boolean = True
		Using langFile As New Resources.ResXResourceSet(My.Resources.langFile)
			If Me.TxtBook.Text = "" Then
				msg = langFile.GetString("TmtInterfaceBookAlertBtn")
				retorno = False
			End If
			If Not File.Exists(Me.TxtBook.Text) Then
				msg = langFile.GetString("TmtInterfaceFileNoExitsAlertBtn")
				retorno = False
			End If

			If Me.CmbSheet.Text = "" Then
				msg = langFile.GetString("TmtInterfaceSheetAlertBtn")
				retorno = False
			End If
			If Not retorno Then
				MessageBox.Show(msg, langFile.GetString("TmtInterfaceNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
			End If
		End Using
		Return retorno
	End Function

#End Region

	Private Sub InterfaceCustomersForm1_Load(sender As Object, e As EventArgs) Handles Me.Load
		Me.WindowState = FormWindowState.Maximized
	End Sub
End Class
