''' <summary>
''' Row of TIN_LPNS of the maintenance model.
''' </summary>
Public Class TIN_LPNS
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property LPN_TYPE As String
    Public Property LPN_STATE As String
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_LOCATION_TYPE As String
    ''' <summary>
    ''' Only the location id and the parent id are Nullable in this row, while the owner and depot
    ''' ids read 0 when unset.
    ''' </summary>
    Public Property LPN_LOCATION_ID As Nullable(Of Long)
    Public Property LPN_INTERFACE As String
    Public Property LPN_PARENT_ID As Nullable(Of Long)
    Public Property LPN_CREATED_BY As String
    Public Property LPN_CREATED_ON As Date
    Public Property LPN_MODIFIED_BY As String
    Public Property LPN_MODIFIED_ON As Date
    ''' <summary>
    ''' The class sets no default for the version or the deleted marker, so they read 0 and Nothing.
    ''' </summary>
    Public Property LPN_VERSION As Long
    Public Property LPN_DELETED As String
End Class
