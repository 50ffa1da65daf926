Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's outbound order and picking screens as the user drives them under Xvfb, on the seed
''' (060_reports.sql, 080_outbound.sql: orders 701, 702 and 1001 of owner 1, depot 1).</summary>
Public Class OutboundScreensTests

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    ''' <summary>Message boxes are answered Yes and their texts kept, so an error shows in the assertion.</summary>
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
    Public Sub OrdersQueryListsTheDepotsOrdersAndFiltersByState()
        Using f As New QueryTobOutboundOrdersForm_Mod(ctx)
            f.Show() : Pump(1500)
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Assert.Empty(Messages)
            Assert.Equal({701L, 702L, 1001L}, Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("OBO_ID").Value)).OrderBy(Function(i) i))
            Ctl(Of ComboBox)(f, "CmbStates").SelectedValue = "PE"
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Assert.Equal({701L, 702L}, Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("OBO_ID").Value)).OrderBy(Function(i) i))
            Assert.NotNull(Grid.CCLMenu.Items("Prioridad"))
        End Using
    End Sub

End Class
