''' <summary>
''' Thin wrapper that forwards machine id and licence requests to its own Machine.MachineInfo
''' instance.
''' </summary>
Public Class Win32_Id
    Dim MyMachine As New Machine.MachineInfo
    Public Function MachineId(RealCode As Boolean) As String
        Return MyMachine.GetMachineId(RealCode)
    End Function
    Public Function Licence() As String
        Return MyMachine.Licence
    End Function
End Class
