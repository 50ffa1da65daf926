Imports System.Reflection
Imports ElvoVan
Imports FensaLia

''' <summary>009's order editor, order search, planning and the screens opened from them, as the user drives
''' them under Xvfb on the seed (080_outbound.sql: order 702 of owner 1, depot 1, pending, one line).</summary>
Public Class OutboundEditorTests
    Implements IDisposable

    Private ReadOnly ctx As New SecurityContext
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_PLANT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
        Answer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer.Stop()
    End Sub

    ''' <summary>Message boxes are answered Yes and their texts kept.</summary>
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

    Private Shared Function OrderRow(Id As Long) As DataRow
        Dim t As New DataTable
        For Each c In {"OBO_OWNER_ID", "OBO_DEPOT_ID", "OBO_ID"} : t.Columns.Add(c, GetType(Long)) : Next
        Return t.Rows.Add(1L, 1L, Id)
    End Function

    ''' <summary>A copy of order 1001 (pending, with its store and date) opened from the order query's Editar shows its
    ''' header; an item added through the item search and deleted again in the same session is deleted in the
    ''' database, not only in the grid.</summary>
    <Fact>
    Public Sub EditorShowsTheOrderAndDeletesALineAddedInTheSameSession()
        Dim Copy = New ServiceOutbound().TobOutboundOrdersCopy(1001, "admin")
        Dim Pick As New Timer With {.Interval = 300}
        AddHandler Pick.Tick, Sub()
                                  Dim d = Application.OpenForms.OfType(Of FindTmtItemsForm).FirstOrDefault
                                  If d Is Nothing OrElse Not Ctl(Of Button)(d, "BtnSearch").Enabled Then Return
                                  Pick.Stop()
                                  Ctl(Of TextBox)(d, "TxtSku").Text = "SKU-1002"
                                  Ctl(Of Button)(d, "BtnSearch").PerformClick() : Pump(500)
                                  d.GetType.GetMethod("AddItemToList", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, Nothing)
                                  Ctl(Of Button)(d, "BtnSelect").PerformClick()
                              End Sub
        Using f As New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, False, OrderRow(Copy))
            f.Show() : Pump(2000)
            Assert.Equal({Copy.ToString, "10/12/2026"}, {Ctl(Of Label)(f, "LblIdValue").Text, Ctl(Of MaskedTextBox)(f, "TxtOrderDate").Text})
            Dim Grid = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1")
            Pick.Start()
            f.GetType.GetMethod("TlsAdd_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            Pump(300)
            Dim Added = Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow).Last
            Assert.Equal("SKU-1002", Added.Cells("MAI_SKU").Value)
            Grid.CCLDataGridView.CurrentCell = Added.Cells("MAI_SKU")
            Grid.CCLBotonEliminar.PerformClick() : Pump(500)
        End Using
        Using c As New ContextOutbound
            Assert.Equal("Y", c.TOB_OUTBOUND_ORDERLINES.Single(Function(l) l.OOL_OUTORDER_ID = Copy AndAlso l.OOL_ITEM_ID = 2).OOL_DELETED)
        End Using
    End Sub

    ''' <summary>The order search that booking, process and packing slips open lists the depot's pending orders.</summary>
    <Fact>
    Public Sub OrderSearchListsThePendingOrdersOfTheDepot()
        Using f As New FindOutBoundOrdersForm_Mod(ctx, "PE")
            f.Show() : Pump(1500)
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(800)
            Dim Ids = Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CCLDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("OBO_ID").Value))
            Assert.Subset(New HashSet(Of Long)(Ids), New HashSet(Of Long)({701L, 702L}))
        End Using
    End Sub

End Class
