Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's cartonization of process 11 (085_cartonization.sql: orders 1101 and 1102 picked) through
''' CartonizacionCxsForm and the service calls of its box, remainder, dispatch label and EDI actions.</summary>
Public Class CartonizationTests
    Implements IDisposable

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    ''' <summary>
    ''' The service reads back what the forms and the cartonization calls wrote for process 11.
    ''' </summary>
    Private ReadOnly svc As IServiceOutbound = New ServiceOutbound

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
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

    ''' <summary>
    ''' Values come back as strings in row order. A DBNull becomes "", which is how unprinted cases
    ''' show up.
    ''' </summary>
    Private Shared Function Column(dt As DataTable, Name As String) As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r(Name).ToString).ToArray
    End Function

    ''' <summary>Selects every order row of the pivot list, where the form shows its rows.</summary>
    Private Shared Sub SelectInTheGroupedList(Grid As TorreVo.CCLDatagridControl)
        ' Only list items whose Tag is a DataRow are order rows, and only those get selected.
        Dim List = CType(Grid.GetType.GetField("_ListView1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Grid), ListView)
        For Each Item In List.Items.Cast(Of ListViewItem).Where(Function(i) TypeOf i.Tag Is DataRow) : Item.Selected = True : Next
    End Sub

    <Fact>
    Public Sub ProcessIsCartonizedOnOpeningAndItsDispatchLabelsGoToThePrinter()
        ' lpstat -p exits non-zero when the ETIQUETAS queue is missing. Only then is the queue
        ' created with the setup script, waiting up to 60 seconds for it.
        Using P = Process.Start(New ProcessStartInfo("lpstat", "-p ETIQUETAS") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            P.WaitForExit()
            If P.ExitCode <> 0 Then Process.Start("bash", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "tests", "002_SWInventory", "cups-queue.sh")).WaitForExit(60000)
        End Using
        Dim Printed = "/var/tmp/ETIQUETAS.prn"
        ' Removing the old output means the wait below can only succeed on what this test prints.
        If File.Exists(Printed) Then File.Delete(Printed)
        Using f As New CartonizacionCxsForm(ctx, 11)
            f.Show() : Pump(2000)
            ' Opening the form cartonizes process 11 without raising any message.
            Assert.Empty(Messages)
            Dim Grid = CType(f.GetType.GetField("_CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            Dim Rows = Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).ToList
            Assert.Equal({"1101", "1102"}, Rows.Select(Function(r) r.Cells("OBO_ID").Value.ToString).ToArray)
            ' Order 1101 packs into 4 cases and order 1102 into 1.
            Assert.Equal({"4", "1"}, Rows.Select(Function(r) r.Cells("PKO_CASE_COUNT").Value.ToString).ToArray)
            SelectInTheGroupedList(Grid)
            Grid.CCLMenu.Items("btnImprimirEtiquetasDespacho").PerformClick() : Pump(800)
        End Using
        Assert.Contains("¿Desea imprimir las etiquetas?", Messages)
        Dim t = Now.AddSeconds(20)
        ' The print job reaches the file on its own schedule, so the file is polled for up to 20
        ' seconds until it holds order PED-1102.
        While Not (File.Exists(Printed) AndAlso File.ReadAllText(Printed).Contains("PED-1102")) AndAlso Now < t : Threading.Thread.Sleep(200) : End While
        Assert.Contains("DESPACHO PEDIDO PED-1102  PROCESO 11", File.ReadAllText(Printed))
        Dim Count As Decimal
        ' Printing records admin as the printing user on the rows of both orders.
        Assert.Equal({"admin", "admin"}, Column(svc.sp_cartonizacion_cxs_vo1(1, 1, 0, 20, "", Count, 11), "PCC_PRINTING_BY"))
    End Sub

    <Fact>
    Public Sub FullCasesHoldThePackagingAndTheRestGoesIntoMixedCasesOnce()
        Dim Count As Decimal
        svc.sp_cartonizacion_cxs_vo1(1, 1, 0, 20, "", Count, 11)
        ' The call is made twice on purpose. The count stays at 2 orders, so cartonizing again
        ' adds no rows.
        svc.sp_cartonizacion_cxs_vo1(1, 1, 0, 20, "", Count, 11)
        Assert.Equal(2D, Count)
        Dim Cases = svc.sp_cartonizacion_cxs_cajas(1, 1, 0, 20, "", Count, 11, "1101")
        ' Order 1101 has four full cases numbered 1 to 4, holding 12, 12, 24 and 24 units.
        Assert.Equal({"12", "12", "24", "24"}, Column(Cases, "LCS_EACH_CASE"))
        Assert.Equal({"1", "2", "3", "4"}, Column(Cases, "LCS_CURRENT_CASE"))
        Dim Rest = svc.sp_cartonizacion_cxs_saldos(1, 1, 0, 20, "", Count, 11, "1101,1102")
        ' The remainders that go into mixed cases are 8 and 10 units.
        Assert.Equal({"8", "10"}, Column(Rest, "LCM_EACH_QTY"))
        ' Under depot 2 the case prints nothing.
        Assert.Empty(svc.sp_cartonizacion_cxs_imprimir_cajas(1, 2, Cases.Rows(0)("LCS_ID").ToString, "admin"))
        ' Printing the third case gives one label, "CAJA 3 DE 4". Only that case then has admin in
        ' LCS_PRINTING_BY.
        Dim Labels = svc.sp_cartonizacion_cxs_imprimir_cajas(1, 1, Cases.Rows(2)("LCS_ID").ToString, "admin")
        Assert.Contains("PEDIDO PED-1101  CAJA 3 DE 4", Assert.Single(Labels))
        Assert.Equal({"", "", "admin", ""}, Column(svc.sp_cartonizacion_cxs_cajas(1, 1, 0, 20, "", Count, 11, "1101"), "LCS_PRINTING_BY"))
        Assert.Equal({"FV-1101", "FV-1102"}, Column(svc.GetListCxsVo3(11), "OBO_INVOICE"))
    End Sub

    <Fact>
    Public Sub GenerarPlanoUnderThePackingLabelsButtonNumbersTheCasesOfTheProcess()
        Dim Count As Decimal
        Using c As New ContextOutbound
            ' Another test of the class may have cartonized process 11 already.
            c.Database.ExecuteSqlCommand("DELETE FROM TOB_PROCESS_CRTN_CXS WHERE PCC_PROCESS_ID = 11")
            ' Removing the case and mixed labels too makes the form start with no cases for
            ' process 11.
            c.Database.ExecuteSqlCommand("DELETE FROM TOB_LABELS_CRTN_CS WHERE LCS_PRO_ID = 11")
            c.Database.ExecuteSqlCommand("DELETE FROM TOB_LABELS_CRTN_CM WHERE LCM_PRO_ID = 11")
        End Using
        Using f As New CartonizacionCxsCajasForm(ctx, 11, "1101")
            f.Show() : Pump(1500)
            ' Opening the cases form creates no cases; only the GenerarPlano item does.
            Assert.Empty(svc.sp_cartonizacion_cxs_cajas(1, 1, 0, 20, "", Count, 11, "1101").Rows)
            Dim Grid = CType(f.GetType.GetField("_CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
            CType(Grid.CCLToolBarr.Items("EtiquetasEmpaqueToolStripMenuItem"), ToolStripDropDownButton).DropDownItems("GenerarPlanoToolStripMenuItem").PerformClick() : Pump(500)
        End Using
        Assert.Empty(Messages)
        ' Generating the file numbers the four cases of order 1101 from 1 to 4 without any
        ' message.
        Assert.Equal({"1", "2", "3", "4"}, Column(svc.sp_cartonizacion_cxs_cajas(1, 1, 0, 20, "", Count, 11, "1101"), "LCS_CURRENT_CASE"))
    End Sub

    <Fact>
    Public Sub EdiInvoiceFilesAreOnePerInvoiceWithItsPickedLines()
        ' Invoices are passed as a list of quoted numbers. The result joins one file per invoice
        ' with "<EOF>", and each file is its name, then "<NAME>", then its content.
        Dim Files = svc.GetOrders_Edi_Factura(1, 1, "CTL", "'FV-1101','FV-1102'").Split({"<EOF>"}, StringSplitOptions.None)
        ' Each file is named from the prefix, the invoice and ".edi".
        Assert.Equal({"CTL_FV-1101.edi", "CTL_FV-1102.edi"}, Files.Select(Function(x) x.Split({"<NAME>"}, StringSplitOptions.None)(0)).ToArray)
        Assert.Contains("LIN+2++7701234500028:EN'" & vbCrLf & "QTY+47:50'", Files(0))
        ' An invoice with no picked lines gives an empty string.
        Assert.Equal("", svc.GetOrders_Edi_Factura(1, 1, "CTL", "'FV-9999'"))
    End Sub

    <Fact>
    Public Sub MaquilaVolumetryReadsThePackedLinesOfTheOrder()
        ' Order 701's packing slip has three lines, with SKU-1001 appearing twice.
        Dim Lines = New TinPackingSlipLinesDao(New ContextOutbound).GetListByOrderId(701)
        Assert.Equal({"SKU-1001", "SKU-1002", "SKU-1001"}, Lines.Select(Function(l) l.PSL_ITEM_SKU).ToArray)
        Assert.Equal({10D, 20D, 20D}, Lines.Select(Function(l) l.PSL_QTY_PR).ToArray)
    End Sub

    <Fact>
    Public Sub RowsSelectedInTheGroupedListReachTheBoxLabels()
        ' A dialog closed by one tick may still be open at the next one under load: each is read once.
        Dim Orders As New Dictionary(Of Form, String)
        ' Catcher reads the orders each cases form received from its private field _p_orders, then
        ' closes the form so the click that opened it can return.
        Using Catcher As New Timer With {.Interval = 200}
            AddHandler Catcher.Tick, Sub()
                                         For Each d In Application.OpenForms.OfType(Of CartonizacionCxsCajasForm).ToList
                                             Orders(d) = d.GetType.GetField("_p_orders", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d) : d.Close()
                                         Next
                                     End Sub
            Catcher.Start()
            Using f As New CartonizacionCxsForm(ctx, 11)
                f.Show() : Pump(2000)
                Dim Grid = CType(f.GetType.GetField("_CCLDatagridControl1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), TorreVo.CCLDatagridControl)
                SelectInTheGroupedList(Grid)
                ' The cases form opens from the labels drop-down of the main form, with the rows
                ' selected in the grouped list.
                CType(Grid.CCLToolBarr.Items("btnEtiquetas"), ToolStripDropDownButton).DropDownItems("btnEtiquetasCajas").PerformClick() : Pump(500)
            End Using
        End Using
        Assert.Empty(Messages)
        ' One form was opened, and it received both selected orders as "1101,1102".
        Assert.Equal({"1101,1102"}, Orders.Values)
    End Sub
End Class
