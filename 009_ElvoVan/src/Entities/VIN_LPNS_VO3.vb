''' <summary>View VIN_LPNS_VO3 of ContextOutbound; columns as in 002_SWInventory/src/VIN_LPNS_VO3.vb.</summary>
Partial Public Class VIN_LPNS_VO3
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property LPN_TYPE As String
    Public Property LPT_DESCRIPTION As String
    Public Property LPN_STATE As String
    Public Property LPS_DESCRIPTION As String
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_DELETED As String
    Public Property LPN_CREATED_BY As String
    ''' <summary>
    ''' LPN_CREATED_ON and LPN_MODIFIED_ON are nullable, so sorting or filtering on them has to
    ''' handle Nothing.
    ''' </summary>
    Public Property LPN_CREATED_ON As Nullable(Of Date)
    Public Property LPN_INTERFACE As String
    ''' <summary>
    ''' This view has the location only as text. VIN_LPNS_VO6 adds LPN_LOCATION_TYPE and
    ''' LPN_LOCATION_ID.
    ''' </summary>
    Public Property LPN_LOCATION As String
    Public Property LPN_MODIFIED_BY As String
    Public Property LPN_MODIFIED_ON As Nullable(Of Date)
    Public Property LST_DESCRIPTION As String
End Class
