''' <summary>
''' Row of TMT_ITEMLIST_VALUES of the maintenance model.
''' </summary>
Public Class TMT_ITEMLIST_VALUES
    Public Property ILV_ID As Long
    Public Property ILV_LIST_ID As Long
    Public Property ILV_OWNER_ID As Long
    Public Property ILV_DEPOT_ID As Long
    Public Property ILV_CODE As String
    Public Property ILV_DESCRIPTION As String
    Public Property ILV_CREATED_BY As String
    ''' <summary>
    ''' An audit date that was never assigned reads as Date.MinValue, not as missing. The same holds
    ''' for ILV_MODIFIED_ON.
    ''' </summary>
    Public Property ILV_CREATED_ON As Date
    Public Property ILV_MODIFIED_BY As String
    Public Property ILV_MODIFIED_ON As Date
    ''' <summary>
    ''' The version is a plain Long, so an unset value reads 0.
    ''' </summary>
    Public Property ILV_VERSION As Long
    Public Property ILV_DELETED As String
End Class
