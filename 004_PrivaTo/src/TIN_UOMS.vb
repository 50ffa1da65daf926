''' <summary>
''' Row of TIN_UOMS of the maintenance model.
''' </summary>
Public Class TIN_UOMS
    Public Property UOM_ID As Long
    Public Property UOM_CODE As String
    Public Property UOM_DESCRIPTION As String
    ''' <summary>
    ''' UOM_OWNER_ID is the only Nullable member here, and UOM_TYPE_ID, declared last, is a plain
    ''' Long that reads 0 when unset.
    ''' </summary>
    Public Property UOM_OWNER_ID As Nullable(Of Long)
    Public Property UOM_STATE As String
    Public Property UOM_DELETED As String
    Public Property UOM_CREATED_BY As String
    Public Property UOM_CREATED_ON As Date
    Public Property UOM_MODIFIED_BY As String
    Public Property UOM_MODIFIED_ON As Date
    Public Property UOM_VERSION As Long
    Public Property UOM_TYPE_ID As Long
End Class
