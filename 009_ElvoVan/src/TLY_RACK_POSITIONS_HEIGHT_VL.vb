''' <summary>
''' Pairs a code with a description, both typed as Long.
''' </summary>
Public Class TLY_RACK_POSITIONS_HEIGHT_VL
    Public Property CODE As Long
    Public Property DESCRIPTION As Long

End Class
