''' <summary>
''' view VIN_UOMS_VO1 of the maintenance model.
''' </summary>
Public Class VIN_UOMS_VO1
    Public Property UOM_ID As Long
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    Public Property UOM_OWNER_ID As Nullable(Of Long)
    Public Property UOM_STATE As String
    Public Property UOM_TYPE_ID As Long
    Public Property UOT_NAME As String
End Class
