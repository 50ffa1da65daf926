''' <summary>
''' Row of TIN_UOM_FC of the maintenance model.
''' </summary>
Public Class TIN_UOM_FC
    Public Property UFC_ID As Long
    Public Property UFC_UOM_FROM_ID As Long
    Public Property UFC_UOM_TO_ID As Long
    ''' <summary>
    ''' UFC_FACTOR is a non-nullable Decimal, so a row built without it holds 0 rather than an empty
    ''' value.
    ''' </summary>
    Public Property UFC_FACTOR As Decimal
    Public Property UFC_DELETED As String
    Public Property UFC_CREATED_BY As String
    Public Property UFC_CREATED_ON As Date
    Public Property UFC_MODIFIED_BY As String
    Public Property UFC_MODIFIED_ON As Date
    Public Property UFC_VERSION As Long
End Class
