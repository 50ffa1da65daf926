Imports System.Net.Sockets
Imports System.Web.Services.Protocols
Imports Waybills.com.coordinadora.sandbox

''' <summary>Starts the courier's stand-in (bin/WaybillService.exe) on the port the Waybills setting names by default, and stops it at the end.</summary>
Public Class WaybillServiceFixture
    Implements IDisposable

    Private ReadOnly server As Process

    Public Sub New()
        Dim exe = Path.Combine(Path.GetDirectoryName(GetType(WaybillServiceFixture).Assembly.Location), "WaybillService.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ 8089")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        server = Process.Start(info)
        server.StandardOutput.ReadLine() ' "listening on ..." once the listener is up
        ' Under Mono the first SOAP client of an AppDomain puts System.Web's configuration system in place,
        ' which ignores the test domain's Tests.dll.config (the program's own domain keeps its .config):
        ' make that happen once here and put the domain's own back.
        Dim system = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim own = system.GetValue(Nothing)
        Call New JRpcServerSoapManagerService().Dispose()
        system.SetValue(Nothing, own)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
        server.Dispose()
    End Sub
End Class

''' <summary>WaybillCoordinadora against the stand-in, with the arguments 009's QueryTobWaybillsForm.SendWaybill passes.</summary>
Public Class WaybillsTests
    Implements IClassFixture(Of WaybillServiceFixture)

    Private Shared Function Send() As Agw_typeGenerarGuiaOut
        Dim detail = {New Agw_typeGuiaDetalle With {.ubl = 1, .alto = 30, .ancho = 20, .largo = 10, .peso = 4.5F, .unidades = 3}}
        Return New Waybills.WaybillCoordinadora().putWaybill("Bodega Central", "Calle 10 # 5-20", Nothing, "05001000", "900123456",
                                                              1, "Cliente Uno", "Carrera 7 # 1-2", "11001000", "3001234567", 150000.0F,
                                                              "Repuestos", "REF", Nothing, 0, 0, 0, 0, 0, detail)
    End Function

    <Fact>
    Public Sub PutWaybillThenReprintGivesItsPdf()
        Dim sent = Send()
        Assert.False(String.IsNullOrEmpty(sent.codigo_remision))

        Dim reprint = New Waybills.WaybillCoordinadora().reprintWaybill(sent.codigo_remision)
        Dim pdf = System.Text.Encoding.ASCII.GetString(Convert.FromBase64String(reprint.pdf))
        Assert.Equal(sent.codigo_remision, reprint.codigo_remision)
        Assert.StartsWith("%PDF", pdf)
        Assert.Contains(sent.codigo_remision, pdf)
        Assert.Contains("3 u. 30x20x10 cm 4.5 kg", pdf)
    End Sub

    <Fact>
    Public Sub UnknownAndAnnulledCodesAnswerAFault()
        Dim coordinadora As New Waybills.WaybillCoordinadora()
        Assert.Throws(Of SoapException)(Function() coordinadora.reprintWaybill("00000000000"))

        Dim code = Send().codigo_remision
        Assert.True(coordinadora.deleteWaybill(code))
        Assert.Throws(Of SoapException)(Function() coordinadora.reprintWaybill(code))
        Assert.Throws(Of SoapException)(Function() coordinadora.deleteWaybill(code))
    End Sub
End Class
