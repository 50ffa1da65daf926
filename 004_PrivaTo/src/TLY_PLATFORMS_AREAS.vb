''' <summary>
''' Row of TLY_PLATFORMS_AREAS of the maintenance model.
''' </summary>
Public Class TLY_PLATFORMS_AREAS
    Public Property PTA_ID As Long
    Public Property PTA_CODE As String
    Public Property PTA_DESCRIPTION As String
    Public Property PTA_DEPOT_ID As Long
    Public Property PTA_STATE As String
    Public Property PTA_CREATED_BY As String
    ''' <summary>
    ''' DateTime here is the same type as the Date used in the other rows, so these audit timestamps
    ''' behave the same way and read Date.MinValue when unset.
    ''' </summary>
    Public Property PTA_CREATED_ON As DateTime
    Public Property PTA_MODIFIED_BY As String
    Public Property PTA_MODIFIED_ON As DateTime
    Public Property PTA_VERSION As Long
    Public Property PTA_DELETED As String
End Class
