''' <summary>
''' list item TLY_PIA_VL of the maintenance model.
''' </summary>
Public Class TLY_PIA_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
