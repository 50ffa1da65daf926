''' <summary>
''' Area of a platform.
''' </summary>
Public Class TLY_PLATFORMS_AREAS
    Public Property PTA_ID As Long
    Public Property PTA_CODE As String
    Public Property PTA_DESCRIPTION As String
    ''' <summary>
    ''' Nullable, so an area may have no depot, unlike TLY_PLATFORMS, whose depot id is a plain
    ''' Long.
    ''' </summary>
    Public Property PTA_DEPOT_ID As Nullable(Of Long)
    Public Property PTA_STATE As String
    Public Property PTA_DELETED As String
End Class
