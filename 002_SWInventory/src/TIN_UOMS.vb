''' <summary>
''' A unit of measure.
''' </summary>
Public Class TIN_UOMS
    Public Property UOM_ID As Long
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    Public Property UOM_OWNER_ID As Long
    Public Property UOM_STATE As String
    Public Property UOM_DELETED As String
End Class
