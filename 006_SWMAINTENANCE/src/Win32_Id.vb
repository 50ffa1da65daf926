''' <summary>
''' Passes machine id and licence requests to the MachineInfo instance that each object creates.
''' </summary>
Public Class Win32_Id
    Dim MyMachine As New Machine.MachineInfo
    Public Function MachineId(ByVal RealCode As Boolean) As String
        Return MyMachine.GetMachineId(RealCode)
    End Function
    Public Function Licence() As String
        Return MyMachine.Licence
    End Function
End Class
