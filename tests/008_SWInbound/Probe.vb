Imports SWInbound
Imports FensaLia
Public Class InboundProbe
    Private Shared Sub Pump(ms As Integer)
        Dim t = Now.AddMilliseconds(ms)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(20) : End While
    End Sub
    Private Shared Sub Shot(name As String)
        Process.Start("import", "-display :77 -window root /tmp/gen8/" & name & ".png").WaitForExit()
    End Sub
    Private Shared WithEvents Tm As New Timer With {.Interval = 700}
    Private Shared Sub Tm_Tick(s As Object, e As EventArgs) Handles Tm.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name.Contains("MessageBox") Then
                Shot("msg" & Now.Ticks)
                File.AppendAllText("/tmp/gen8/msgs.txt", String.Join(" | ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & vbLf)
                f.Close()
            End If
        Next
    End Sub
    <Fact>
    Public Sub Probe()
        Tm.Start()
        Directory.SetCurrentDirectory("/work/main/bin")
        Dim ctx As New SecurityContext
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Dim f As New QueryTibInboundOrdersForm_Mod(ctx)
        f.Show() : Pump(3000)
        Dim b = CType(f.Controls.Find("BtnSearch", True)(0), Button)
        b.PerformClick() : Pump(3000)
        Shot("query")
        Dim g = CType(f.Controls.Find("CCLDatagridControl1", True)(0), TorreVo.CCLDatagridControl)
        Dim row = g.CCLDatos.Datos.Rows(0)
        Dim e As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, True, row)
        e.Show() : Pump(4000)
        Shot("edit")
        e.Close()
        Dim c As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.CREAR, True, Nothing)
        c.Show() : Pump(3000)
        Shot("create")
        c.Close()
        Dim p As New FindTmtProvidersForm(ctx)
        p.Show() : Pump(2000) : Shot("prov") : p.Close()
        Dim r As New InboundOrdersLinesReader(ctx, 1)
        r.Show() : Pump(1000) : Assert.True(r.Read("SKU-2001", 5)) : Pump(500) : Shot("reader") : r.Close()
        Dim pr As New PrintInboundOrderForm(ctx, New VIB_INBOUND_ORDERS_VO1 With {.IBO_ID = 1, .IBO_ORDER = "REC-0001"})
        pr.Show() : Pump(2000) : Shot("print") : pr.Close()
        f.Close()
    End Sub
End Class
