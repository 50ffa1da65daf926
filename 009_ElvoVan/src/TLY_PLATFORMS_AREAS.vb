' Holds one platform area with audit stamps, version and deleted flag, linking up to a depot and
' down to its platforms, whose set starts empty; platforms link back to their area.
Partial Public Class TLY_PLATFORMS_AREAS

    Public Property PTA_ID As Long
    Public Property PTA_CODE As String
    Public Property PTA_DESCRIPTION As String
    Public Property PTA_DEPOT_ID As Long
    Public Property PTA_STATE As String
    Public Property PTA_CREATED_BY As String
    Public Property PTA_CREATED_ON As DateTime
    Public Property PTA_MODIFIED_BY As String
    Public Property PTA_MODIFIED_ON As DateTime
    Public Property PTA_VERSION As Long
    Public Property PTA_DELETED As String


    Public Overridable Property TLY_PLATFORMS As ICollection(Of TLY_PLATFORMS) = New HashSet(Of TLY_PLATFORMS)


    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS

End Class
