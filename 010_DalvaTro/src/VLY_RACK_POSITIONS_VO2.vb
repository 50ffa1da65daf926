''' <summary>
''' ContextReports: a row of view VLY_RACK_POSITIONS_VO2.
''' </summary>
Public Class VLY_RACK_POSITIONS_VO2
    Public Property RCP_ID As Long
    Public Property RCP_CODE As String
    Public Property SEC_DEPOT_ID As Long
    Public Property SEC_ID As Long
    Public Property SEC_DESCRIPTION As String
    Public Property LAN_ID As Long
    Public Property LAN_DESCRIPTION As String
    ''' <summary>
    ''' Column, height and depth place the position in its lane; VinInventoryLocationsDao filters
    ''' column parity with PairOdd.
    ''' </summary>
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    ''' <summary>
    ''' Nullable, so a position may have no assigned owner or item; VinInventoryLocationsDao filters
    ''' on these fields by the same names.
    ''' </summary>
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_ITEM_ID As Long?
    ''' <summary>
    ''' State code, with RLS_NAME as its name.
    ''' </summary>
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
End Class
