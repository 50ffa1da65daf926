''' <summary>
''' A conversion factor between two units of measure.
''' </summary>
Public Class TIN_UOM_FC
    Public Property UFC_ID As Long
    Public Property UFC_UOM_FROM_ID As Long
    Public Property UFC_UOM_TO_ID As Long
    Public Property UFC_FACTOR As Decimal
    Public Property UFC_DELETED As String
End Class
