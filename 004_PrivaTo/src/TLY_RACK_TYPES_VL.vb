''' <summary>
''' Pairs an RCT_ID with its RCT_DESCRIPTION and holds data only.
''' </summary>
Public Class TLY_RACK_TYPES_VL
    Public Property RCT_ID() As Long
    Public Property RCT_DESCRIPTION() As String
End Class
