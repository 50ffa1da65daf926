''' <summary>
''' Row of TMT_OUTBOUND_TYPES of the maintenance model.
''' </summary>
Public Class TMT_OUTBOUND_TYPES
    ''' <summary>
    ''' OBT_CODE and OBT_CODE2 are two separate String codes. This class neither links nor validates
    ''' them.
    ''' </summary>
    Public Property OBT_CODE As String
    Public Property OBT_CODE2 As String
    Public Property OBT_DESCRIPTION As String
    Public Property OBT_STATE As String
    ''' <summary>
    ''' The id, depot and owner are non-nullable Longs, so each reads 0 when unset.
    ''' </summary>
    Public Property OBT_ID As Long
    Public Property OBT_DEPOT_ID As Long
    Public Property OBT_OWNER_ID As Long
    Public Property OBT_CREATED_BY As String
    Public Property OBT_CREATED_ON As Date
    Public Property OBT_MODIFIED_BY As String
    Public Property OBT_MODIFIED_ON As Date
    Public Property OBT_VERSION As Long
    Public Property OBT_DELETED As String
End Class
