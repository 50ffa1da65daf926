''' <summary>
''' Assemblies (DLLs) that menu items may load.
''' </summary>
Public Class VMT_ASSEMBLIES_VO1
    Public Property TAS_NAME As String
    Public Property TAS_ALIAS As String
End Class
