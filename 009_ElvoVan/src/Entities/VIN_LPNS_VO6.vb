''' <summary>View VIN_LPNS_VO6 of ContextOutbound; columns as in 002_SWInventory/src/VIN_LPNS_VO6.vb.</summary>
Partial Public Class VIN_LPNS_VO6
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property LPN_TYPE As String
    Public Property LPT_DESCRIPTION As String
    Public Property LPN_STATE As String
    Public Property LPS_DESCRIPTION As String
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    ''' <summary>
    ''' LPN_LOCATION_TYPE and the nullable LPN_LOCATION_ID come with the LPN_LOCATION text, so a
    ''' location can be matched by id whenever that id has a value.
    ''' </summary>
    Public Property LPN_LOCATION_TYPE As String
    Public Property LPN_LOCATION_ID As Long?
    Public Property LPN_LOCATION As String
    Public Property LPN_INTERFACE As String
    ''' <summary>
    ''' LPN_CHILDS is a non-nullable Long and reads 0 on a new instance.
    ''' </summary>
    Public Property LPN_CHILDS As Long
    Public Property LPN_DELETED As String
End Class
