''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TIN_UOMS_VL
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
End Class
