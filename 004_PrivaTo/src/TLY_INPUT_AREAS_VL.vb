''' <summary>
''' list item TLY_INPUT_AREAS_VL of the maintenance model.
''' </summary>
Public Class TLY_INPUT_AREAS_VL
    Public Property INA_ID As Long
    Public Property INA_NAME As String
End Class
