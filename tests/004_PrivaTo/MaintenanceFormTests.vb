Imports System.Reflection
Imports FensaLia
Imports PrivaTo

''' <summary>004's maintenance forms as the user drives them, under Xvfb (seed: depot 1 with section 1,
''' owner 1); message boxes are answered Yes and their texts kept in Messages.</summary>
Public Class MaintenanceFormTests
    Implements IDisposable

    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Answer As New Timer With {.Interval = 200}
    Private ReadOnly ctx As New SecurityContext

    Public Sub New()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ctx.Login("admin", "admin", Nothing, Nothing, New TMT_DEPOTS With {.DPT_ID = 1, .DPT_NAME = "ALMACEN CENTRAL"}, New TMT_OWNERS With {.OWN_ID = 1}, "t")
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

    ''' <summary>Every form the menu can open (a New(SecurityContext) constructor) shows and loads its
    ''' lists without an error box.</summary>
    <Fact>
    Public Sub EveryMenuFormOpensWithoutErrors()
        Dim failed As New List(Of String)
        For Each t In GetType(ServiceMaintenance).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor({GetType(SecurityContext).MakeByRefType()}) IsNot Nothing)
            Messages.Clear()
            Try
                Using f = CType(Activator.CreateInstance(t, ctx), Form)
                    f.Show() : Pump(1500)
                End Using
            Catch ex As Exception
                failed.Add(t.Name & ": " & Util.GetInnerExceptionMessage2(ex))
            End Try
            If Messages.Count > 0 Then failed.Add(t.Name & ": " & String.Join(" / ", Messages))
        Next
        Assert.True(failed.Count = 0, String.Join(vbLf, failed))
    End Sub

    <Fact>
    Public Sub InputAreasQueryListsTheAreasOfTheSection()
        Dim Name = "AREA " & Now.Ticks
        Dim Service As IServiceMaintenance = New ServiceMaintenance
        Service.TlyInputAreasCreate(New PrivaTo.TLY_INPUT_AREAS With {.INA_NAME = Name, .INA_SECTION_ID = 1, .INA_STATE = "A"}, "admin")
        Using f As New QueryTlyInputAreasForm_Mod(ctx)
            f.Show() : Pump(2500)
            Ctl(Of TextBox)(f, "TxtName").Text = Name
            Ctl(Of Button)(f, "BtnSearch").PerformClick() : Pump(1000)
            If Environment.GetEnvironmentVariable("SHOT") IsNot Nothing Then Process.Start("import", "-window root " & Environment.GetEnvironmentVariable("SHOT")).WaitForExit()
            Assert.Equal(1L, Ctl(Of TorreVo.CCLDatagridControl)(f, "CCLDatagridControl1").CantidadTotalFilasEstimadas)
        End Using
        Assert.Empty(Messages)
    End Sub

End Class
