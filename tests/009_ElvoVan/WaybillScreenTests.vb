Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's waybills screen as the user drives it under Xvfb, against the courier's stand-in;
''' message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class WaybillScreenTests
    Implements IClassFixture(Of WaybillServiceFixture)

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles Answer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType.Name = "MessageBoxForm").ToList
            Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(10) : End While
    End Sub

    Private Shared Function Ctl(Of T)(f As Form, Name As String) As T
        Return CType(f.GetType.GetField("_" & Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    <Fact>
    Public Sub WaybillIsSentToTheCourierAndItsPdfPrinted()
        Using f As New QueryTobWaybillsForm(ctx)
            f.Show() : Pump(1500)
            Ctl(Of TextBox)(f, "TxtWaybillsId").Text = "1"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(300)
            Dim Grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Assert.Equal(1, Grid.Rows.Count)
            ' Only the styled columns show after a search, and the courier's menus are on the tool bar.
            Assert.Equal(8, Grid.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Visible))
            Assert.True(Ctl(Of ToolStripDropDownButton)(f, "TlsExport").Visible And Ctl(Of ToolStripDropDownButton)(f, "TlsPrint").Visible)
            Grid.Rows(0).Selected = True
            Ctl(Of ToolStripMenuItem)(f, "ServicioWebToolStripMenuItem").PerformClick() : Pump(500)
            Dim Sent = New TobWayBillsDao(New ContextOutbound).GetById(1)
            Assert.True(Sent.WAY_SERIAL.HasValue)
            Assert.Equal({"¿Desea enviar las guías seleccionadas a la transportadora?", "Las guías fueron enviadas a la transportadora."}, Messages.Take(2))
            Ctl(Of ToolStripMenuItem)(f, "TlsPrintWaybill").PerformClick() : Pump(500)
            Dim Pdf = Path.Combine(Directory.GetCurrentDirectory, "Temp", Sent.WAY_SERIAL & ".pdf")
            Assert.True(File.Exists(Pdf), Pdf & String.Join("|", Messages))
            Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Pdf), 0, 4))
        End Using
    End Sub

End Class
