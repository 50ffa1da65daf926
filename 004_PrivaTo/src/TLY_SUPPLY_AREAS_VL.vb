''' <summary>
''' Pairs an RPA_ID with its RPA_NAME and holds data only.
''' </summary>
Public Class TLY_SUPPLY_AREAS_VL
    Public Property RPA_NAME() As String
    Public Property RPA_ID() As Long
End Class
