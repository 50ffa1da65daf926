' Wraps one Machine.MachineInfo per instance and forwards machine-id and licence queries to it.
Imports MachineId
Public Class Win32_Id

    Dim MyMachine As New Machine.MachineInfo

    Public Function MachineId(RealCode As Boolean) As String
        Return MyMachine.GetMachineId(RealCode)
    End Function

    Public Function Licence() As String
        Return MyMachine.Licence
    End Function


End Class
