Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's "invoice files" action of the outbound order grid: the invoices of the chosen orders come from the
''' invoicing system that owner 1, depot 1's TMT_INTERFACE_DS row names (086_interface_ds.sql: orders 1101, 1102).</summary>
Public Class InvoiceFilesTests
    Implements IDisposable

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "facturas-" & Guid.NewGuid.ToString("N"))
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Public Sub New()
        ' Paths relative to the working directory then resolve against the folder holding the test
        ' binaries, whatever directory the runner started in.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Each form and service call below runs under this session: user admin on owner 1 and
        ' depot 1 (plant 1).
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Directory.CreateDirectory(Folder)
        ' The timer starts only after the folder exists, because any tick may hand that folder to
        ' the folder dialog.
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
        ' The delete is recursive, so the generated PDFs go with the folder.
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>The folder dialog is given the test's folder and accepted; message boxes are answered and kept.</summary>
    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        ' ToList snapshots OpenForms first, because setting DialogResult closes a form and would
        ' change the collection during the loop.
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                ' The message box type and its private msgbox_text field are found by reflection,
                ' so the text is kept before Yes closes the box.
                Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = DialogResult.Yes
            ElseIf f.GetType.Name = "DialogForm" Then
                ' The DialogForm's private owner field holds the FolderBrowserDialog, and
                ' SelectedPath is set before OK so the action reads the test folder as the user's
                ' choice.
                CType(f.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FolderBrowserDialog).SelectedPath = Folder
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        ' Pump waits ms of wall-clock time and runs the message loop every 10 ms, so grid loads
        ' and the Answer ticks happen while the test waits.
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    <Fact>
    Public Sub InvoiceFilesOfTheSelectedOrdersAreWrittenToTheChosenFolder()
        Using f As New QueryTobOutboundOrdersForm_Mod(ctx)
            f.Show() : Pump(1500)
            Dim Grid = CType(f.GetType.GetField("_CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            CType(f.GetType.GetField("_BtnSearch", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button).PerformClick() : Pump(800)
            For Each r In Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow)
                ' Each row's selection is reset, so only 1101 and 1102 end up selected; this also
                ' clears any row selected by default.
                r.Selected = {"1101", "1102"}.Contains(r.Cells("OBO_ID").Value.ToString)
            Next
            Grid.CCLMenu.Items("ImpresionFacturas").PerformClick() : Pump(800)
        End Using
        ' Exactly one message box is allowed, the success message.
        Assert.Equal({"Archivos generados con exito"}, Messages)
        Assert.Equal({"FV-1101.pdf", "FV-1102.pdf"}, Directory.GetFiles(Folder).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x).ToArray)
        ' The first bytes of the file, read as ASCII, must be a PDF header.
        Assert.StartsWith("%PDF-1.4", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Path.Combine(Folder, "FV-1101.pdf"))))
    End Sub

    <Fact>
    Public Sub CustomerInvoicesOfAnOrderAreThoseOfEveryOrderOfItsProcess()
        Dim Files = New ServiceOutbound().GetProcessOrders_SP_Invoice(1, 1, "1101")
        Assert.Equal({"FV-1101.pdf", "FV-1102.pdf"}, Files.Select(Function(x) x.filename).ToArray)
    End Sub

    <Fact>
    Public Sub OrdersWithoutInvoiceFilesGiveTheInvoicingSystemsMessage()
        ' Assert.Throws passes only if the exception is exactly of type Exception, not a subclass.
        Dim ex = Assert.Throws(Of Exception)(Function() New ServiceOutbound().GetOrders_SP_Invoice(1, 1, "701;702"))
        Assert.Equal("No hay facturas para los pedidos 701;702", ex.Message)
    End Sub
End Class
