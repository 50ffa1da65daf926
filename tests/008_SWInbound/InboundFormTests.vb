Imports System.Reflection
Imports FensaLia
Imports SWInbound

''' <summary>008's create/edit form as the user drives it, under Xvfb; message boxes are answered Yes
''' and their texts kept in Messages.</summary>
Public Class InboundFormTests
    Implements IDisposable

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose()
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

    Private Shared Function Ctl(Of T As Control)(f As Form, Name As String) As T
        Return CType(f.Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub CreateFormSavesTheOrderTheUserTyped()
        Dim Order = "F" & Now.Ticks
        Using f As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.CREAR, False)
            f.Show() : Pump(2500)
            Ctl(Of TextBox)(f, "TxtOrder").Text = Order
            Ctl(Of MaskedTextBox)(f, "TxtServiceDate").Text = Today.AddDays(3).ToString("dd/MM/yyyy")
            Ctl(Of ComboBox)(f, "CmbInboundType").SelectedValue = 2L
            Ctl(Of Label)(f, "LblProvaiderValue").Text = "LACTEOS DEL CAMPO"
            Ctl(Of Label)(f, "LblNitValue").Tag = 2L
            Ctl(Of Button)(f, "BtnSave").PerformClick() : Pump(500)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal({"¿Desea crear la orden de recibo?", "La orden de recibo fue creada"}, Messages)
        Dim o = New ServiceInbound().TibInboundOrdersGetList(1, 1, Order, 0, "", Nothing, 0, Nothing, Nothing, 0, 0, Nothing).Single
        Assert.Equal({2L, 2L}, {o.IBO_PROVIDER_ID, o.IBO_INBOUNDTYPE_ID})
        Assert.Equal({"PE", "admin"}, {o.IBO_STATE, o.IBO_CREATED_BY})
        Assert.Equal(Today.AddDays(3), o.IBO_SERVICE_DATE.Value)
    End Sub

    Private Shared Function Valid(f As Form, Lines As DataTable, ParamArray v As Object()) As Boolean
        Return f.GetType.GetMethod("ValidarItem", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Lines.Rows.Add(v)})
    End Function

    <Fact>
    Public Sub LinesNeedTheLotExpiryAndSerialThatTypeAndItemBothAskFor()
        Dim t As New DataTable
        t.Columns.Add("IBO_OWNER_ID", GetType(Long)) : t.Columns.Add("IBO_DEPOT_ID", GetType(Long)) : t.Columns.Add("IBO_ID", GetType(Long))
        Using f As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1, 1, 2))
            f.Show() : Pump(2500)
            Dim Materials = CType(f.GetType.GetField("htMaterial", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Hashtable)
            Materials.Add(1L, "Y;Y;N;N") : Materials.Add(2L, "N;N;N;Y")
            Dim Lines As New DataTable
            For Each c In {"MAI_SKU", "IOL_ITEM_ID", "IOL_LOT", "IOL_EXPIRY_DATE", "IOL_CREATED_DATE", "IOL_SERIAL"} : Lines.Columns.Add(c) : Next
            ' Type 1 (COMPRA NACIONAL) asks for lot and expiry; item 1 is tracked by both, item 2 by serial only.
            Assert.Equal(1L, Ctl(Of ComboBox)(f, "CmbInboundType").SelectedValue)
            Assert.False(Valid(f, Lines, "SKU-1001", 1, DBNull.Value, "01/01/2027", Nothing, Nothing))
            Assert.False(Valid(f, Lines, "SKU-1001", 1, "L1", "", Nothing, Nothing))
            Assert.True(Valid(f, Lines, "SKU-1001", 1, "L1", "01/01/2027", Nothing, Nothing))
            Assert.True(Valid(f, Lines, "SKU-1002", 2, Nothing, Nothing, Nothing, Nothing))
            ' Type 2 (DEVOLUCION) asks for serials only; an item the Add button never saw is not checked.
            Ctl(Of ComboBox)(f, "CmbInboundType").SelectedValue = 2L
            Assert.False(Valid(f, Lines, "SKU-1002", 2, Nothing, Nothing, Nothing, ""))
            Assert.True(Valid(f, Lines, "SKU-1002", 2, Nothing, Nothing, Nothing, "S-1"))
            Assert.True(Valid(f, Lines, "SKU-1001", 1, Nothing, Nothing, Nothing, Nothing))
            Assert.True(Valid(f, Lines, "SKU-2001", 3, Nothing, Nothing, Nothing, Nothing))
        End Using
        Assert.Equal({"Es necesario ingresar el lote para el material SKU-1001 ", "Es necesario ingresar la fecha de vencimiento para el material SKU-1001 ",
                      "Es necesario ingresar el serial para el material SKU-1002 "}, Messages)
    End Sub

    <Fact>
    Public Sub CtlLabelsOfTheSelectedOrderGoRawToTheUsersPrinter()
        Using P = Process.Start(New ProcessStartInfo("lpstat", "-p ETIQUETAS") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            P.WaitForExit()
            If P.ExitCode <> 0 Then Process.Start("bash", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "tests", "002_SWInventory", "cups-queue.sh")).WaitForExit(60000)
        End Using
        Dim Printed = "/var/tmp/ETIQUETAS.prn"
        If File.Exists(Printed) Then File.Delete(Printed)
        ' The template also asks for fields whose names begin with another field's name (IBO_ORDER, IBO_QTY).
        Dim Template = File.ReadAllText("Resources/label_ctl.prn")
        File.WriteAllText("Resources/label_ctl.prn", Template & ":IBO_ORDER_DATE :IBO_QTY_CS :IBO_QTY_RECEIVED_CS" & vbCrLf)
        Try
            Using f As New QueryTibInboundOrdersForm_Mod(ctx)
                f.Show() : Pump(2500)
                Ctl(Of TextBox)(f, "TxtDocument").Text = "REC-0003"
                Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
                Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
                Grid.CCLDataGridView.Rows(0).Selected = True
                Grid.CCLMenu.Items("PrintLabelsCtl").PerformClick() : Pump(500)
            End Using
        Finally
            File.WriteAllText("Resources/label_ctl.prn", Template)
        End Try
        ' Order 3 has 2 cases: labels 0, 1 and 2, one job each; the queue's file keeps the last.
        Assert.Equal({"Confirma la impresion de 3,000000 Etiquetas?"}, Messages)
        Dim t = Now.AddSeconds(20)
        While Not (File.Exists(Printed) AndAlso File.ReadAllText(Printed).Contains("CAJA 2 /")) AndAlso Now < t : Threading.Thread.Sleep(200) : End While
        Dim Label = File.ReadAllText(Printed)
        Assert.StartsWith(ChrW(2) & "L" & vbCr, Label)
        Assert.Contains("ORDEN REC-0003  ID 3" & vbCr, Label)
        Assert.Contains("PROVEEDOR FERRETERIA EL PERNO" & vbCr, Label)
        Assert.Contains(" admin  CAJA 2 / 2,000000" & vbCr, Label)
        Assert.EndsWith("20/01/2026 2,000000 2" & vbCrLf, Label)
        Assert.DoesNotContain(":IBO_", Label) : Assert.DoesNotContain(":LABEL", Label)
        For Each Temp In Directory.GetFiles(".", "tmpdplfile*.dat") : File.Delete(Temp) : Next
    End Sub

    <Fact>
    Public Sub FindFormGivesBackEveryOrderTheUserSelected()
        Using f As New FindTibInboundOrdersForm_Mod(ctx)
            AddHandler f.Shown, Sub()
                                    Pump(2500)
                                    Ctl(Of TextBox)(f, "TxtDocument").Text = "REC-000"
                                    Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
                                    For Each r As DataGridViewRow In Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView.Rows
                                        r.Selected = {"REC-0001", "REC-0003"}.Contains(r.Cells("IBO_ORDER").Value)
                                    Next
                                    Ctl(Of Button)(f, "BtnSelect").PerformClick()
                                End Sub
            Dim Picked = f.ShowDialog().OrderBy(Function(o) o.IBO_ID).ToList
            Assert.Equal({1L, 3L}, Picked.Select(Function(o) o.IBO_ID))
            Assert.Equal({"PENDIENTE", "COMPLETADA"}, Picked.Select(Function(o) o.IOS_DESCRIPTION))
            Assert.Equal("FERRETERIA EL PERNO", Picked(1).PRV_NAME)
        End Using
    End Sub

    ''' <summary>Editar on the seed's REC-0001 (two lines), a dialog as from the query screen: both lines are drawn as it shows.
    ''' The first line's Cantidad emptied, then a click on the second line: "Error en el campo Cantidad" once, though the
    ''' window is activated again after it as the window manager does (that ended the edit anew, and the box came back
    ''' for ever); the grid keeps the focus, so the user can type the quantity again.</summary>
    <Fact>
    Public Sub EditFormDrawsTheOrderLinesAndWarnsOnceOfAnEmptiedQuantity()
        Dim t As New DataTable
        t.Columns.Add("IBO_OWNER_ID", GetType(Long)) : t.Columns.Add("IBO_DEPOT_ID", GetType(Long)) : t.Columns.Add("IBO_ID", GetType(Long))
        Dim Drawn As Integer, Focused As Boolean
        Using f As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.EDITAR, False, t.Rows.Add(1, 1, 1))
            AddHandler f.Shown, Sub()
                                    Pump(2500)
                                    Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView
                                    Drawn = Grid.DisplayedRowCount(False)
                                    Grid.Focus() : Grid.CurrentCell = Grid.Rows(0).Cells("IOL_QTY") : Grid.BeginEdit(True)
                                    Grid.EditingControl.Text = ""
                                    Grid.CurrentCell = Grid.Rows(1).Cells("IOL_QTY")
                                    Dim n = 0
                                    For k = 1 To 30
                                        Pump(100)
                                        If Messages.Count > n Then n = Messages.Count : GetType(Form).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Message.Create(f.Handle, 6, New IntPtr(1), IntPtr.Zero)})
                                    Next
                                    Focused = Grid.Focused
                                    f.Close()
                                End Sub
            f.ShowDialog()
        End Using
        Assert.Equal(2, Drawn)
        Assert.Equal({" is not a valid value for Decimal." & vbLf & "Parameter name: value"}, Messages)
        Assert.True(Focused)
    End Sub

    ''' <summary>Agregar, a service date with month 21, then a click into the lines grid: the warning shows once
    ''' and the date has the focus again (the grid kept it, and typing went nowhere); a click on Orden 2 warns again
    ''' and leaves Orden 2 without the mouse (it kept it, and the next click and typing went to Orden 2); corrected,
    ''' Tab goes on.</summary>
    <Fact>
    Public Sub RefusedServiceDateWarnsOnceAndKeepsTheFocus()
        Dim Focused As New List(Of Boolean)
        Using f As New CreateEditTibInboundOrdersForm_Mod(ctx, Util.ActionForm.CREAR, False)
            AddHandler f.Shown, Sub()
                                    Pump(2500)
                                    Dim d = Ctl(Of MaskedTextBox)(f, "TxtServiceDate")
                                    d.Focus() : d.Text = " 2/21/2202"
                                    Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView.Focus() : Pump(1000)
                                    Focused.Add(d.Focused)
                                    ' A click on Orden 2 as Mono gives it: button down, its button up taken by the warning.
                                    Dim Order2 = Ctl(Of TextBox)(f, "TxtOrder2")
                                    GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Order2, {Message.Create(Order2.Handle, &H201, New IntPtr(1), IntPtr.Zero)}) : Pump(1000)
                                    Focused.Add(Order2.Capture)
                                    d.Text = Today.AddDays(3).ToString("dd/MM/yyyy")
                                    f.SelectNextControl(d, True, True, True, True) : Pump(1000)
                                    Focused.Add(d.Focused)
                                    f.Close()
                                End Sub
            f.ShowDialog()
        End Using
        Assert.Equal({"Es necesario ingresar una fecha de servicio valida", "Es necesario ingresar una fecha de servicio valida"}, Messages)
        Assert.Equal({True, False, False}, Focused)
    End Sub
End Class
