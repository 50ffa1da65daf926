''' <summary>
''' Second step of the import wizards (Interface*Form2): reads the sheet chosen in the first step,
''' takes a new load process id (Uid), writes the sheet's rows to Temp\&lt;name&gt;_&lt;Uid&gt;.csv as the
''' wizard's control file Resources\&lt;name&gt;.ctl reads them (Uid;owner;depot;line;the template's
''' columns, each value enclosed in quotes), shows the rows, and hands the Uid and the row count to the wizard
''' window (its Uid and CountRegister) for the load and import steps.
''' </summary>
Public Class InterfaceFileForm2
    Inherits System.Windows.Forms.Form

    Protected ctx As FensaLia.SecurityContext
    Protected Uid As String
    Protected Parameters As Hashtable
    Private ReadOnly FileName As String
    Private ReadOnly ColumnCount As Integer
    Private Rows As DataTable
    Private ErrorText As String
    Private ReadOnly service As IService = New Service()
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents LoadingCircle1 As LoadingCircle
    Friend WithEvents LblCount As Label
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>FileName is the base name of the data and control files; ColumnCount how many
    ''' columns of the sheet the control file reads.</summary>
    Protected Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable, FileName As String, ColumnCount As Integer)
        InitializeComponent()
        Me.ctx = ctx
        Me.Uid = Uid
        Me.Parameters = Parameters
        Me.FileName = FileName
        Me.ColumnCount = ColumnCount
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
    End Sub

    Private Sub InitializeComponent()
        Me.DataGridView1 = New DataGridView()
        Me.LoadingCircle1 = New LoadingCircle()
        Me.LblCount = New Label()
        Me.SuspendLayout()
        Me.LblCount.Dock = DockStyle.Top
        Me.LblCount.Height = 28
        Me.LblCount.TextAlign = ContentAlignment.MiddleLeft
        Me.DataGridView1.Dock = DockStyle.Fill
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.LoadingCircle1.Size = New Size(80, 80)
        Me.LoadingCircle1.Location = New Point(300, 150)
        Me.LoadingCircle1.Visible = False
        Me.Controls.Add(Me.LoadingCircle1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LblCount)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ClientSize = New Size(760, 420)
        Me.ResumeLayout(False)
    End Sub

    Private Sub InterfaceFileForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>The wizard window's Back and Next buttons stay off while the sheet is read.</summary>
    Private Sub EnableWizard(Back As Boolean, [Next] As Boolean)
        If MdiParent Is Nothing Then Return
        For Each Button As Control In MdiParent.Controls.Find("BtnBack", True) : Button.Enabled = Back : Next
        For Each Button As Control In MdiParent.Controls.Find("BtnNext", True) : Button.Enabled = [Next] : Next
    End Sub

    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then Exit Sub
        LoadingCircle1.Visible = True
        LoadingCircle1.Active = True
        EnableWizard(False, False)
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ErrorText = Nothing
            Rows = ReadSheet(Parameters("archivo"), Parameters("hoja"), Parameters("tipoArchivo"))
            Uid = service.TmtInterfaceItemsGetSecuence().ToString()
            IO.Directory.CreateDirectory(IO.Directory.GetCurrentDirectory() & "\Temp")
            IO.File.WriteAllText(IO.Directory.GetCurrentDirectory() & "\Temp\" & FileName & "_" & Uid & ".csv", DataFile(Uid, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Rows, ColumnCount))
        Catch ex As Exception
            ErrorText = Util.GetResxMessage("TmtInterfaceReadAlert") & ex.Message
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        LoadingCircle1.Active = False
        LoadingCircle1.Visible = False
        If ErrorText IsNot Nothing Then
            ' Without a data file there is nothing to load: the user can only go back.
            LblCount.Text = ErrorText
            LblCount.ForeColor = Color.Red
            EnableWizard(True, False)
            Return
        End If
        DataGridView1.DataSource = Rows
        LblCount.Text = Util.GetResxMessage("TmtInterfaceForm2CountLbl") & Rows.Rows.Count
        Dim Wizard As Object = MdiParent
        If Wizard IsNot Nothing Then
            Wizard.Uid = Uid
            Wizard.CountRegister = Rows.Rows.Count.ToString()
        End If
        EnableWizard(True, True)
    End Sub

    ''' <summary>The sheet's rows (the first row holds the column names); rows left wholly empty are
    ''' dropped.</summary>
    Private Shared Function ReadSheet(sFileName As String, sSheetName As String, sFileExt As String) As DataTable
        Dim cnStr As String
        If sFileExt.ToLower() = "xlsx" Then
            cnStr = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & sFileName & "; Extended Properties=""Excel 12.0 Xml;HDR=Yes"""
        Else
            cnStr = "provider=Microsoft.Jet.OLEDB.4.0; data source=" & sFileName & "; Extended Properties=Excel 8.0;"
        End If
        Dim Table As New DataTable()
        Using cn As New System.Data.OleDb.OleDbConnection(cnStr)
            Using da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM [" & sSheetName & "]", cn)
                da.Fill(Table)
            End Using
        End Using
        For Each Row As DataRow In Table.Select().Where(Function(r) r.ItemArray.All(Function(v) v Is DBNull.Value OrElse v.ToString().Trim() = ""))
            Table.Rows.Remove(Row)
        Next
        Return Table
    End Function

    ''' <summary>
    ''' The data file's text: a line a row, "Uid";"owner";"depot";"line";then the row's first ColumnCount values
    ''' (missing ones empty), dates as dd/MM/yyyy and numbers with a point, quotes doubled.
    ''' </summary>
    Public Shared Function DataFile(Uid As String, OwnerId As Long, DepotId As Long, Rows As DataTable, ColumnCount As Integer) As String
        Dim Text As New Text.StringBuilder()
        For Line As Integer = 0 To Rows.Rows.Count - 1
            Dim Fields As New List(Of String) From {Uid, OwnerId.ToString(), DepotId.ToString(), (Line + 1).ToString()}
            For Col As Integer = 0 To ColumnCount - 1
                Dim Value As Object = If(Col < Rows.Columns.Count, Rows.Rows(Line)(Col), DBNull.Value)
                If Value Is DBNull.Value Then
                    Fields.Add("")
                ElseIf TypeOf Value Is Date Then
                    Fields.Add(CDate(Value).ToString("dd/MM/yyyy"))
                Else
                    Fields.Add(Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture).Trim())
                End If
            Next
            Text.Append(String.Join(";", Fields.Select(Function(f) """" & f.Replace("""", """""") & """"))).Append(vbLf)
        Next
        Return Text.ToString()
    End Function
End Class
