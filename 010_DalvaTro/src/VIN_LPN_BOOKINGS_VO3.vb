''' <summary>
''' ContextReports: a row of view VIN_LPN_BOOKINGS_VO3.
''' </summary>
Public Class VIN_LPN_BOOKINGS_VO3
    Public Property LPB_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property LPI_LOT As String
    ''' <summary>
    ''' Holds the kind of document named in LPB_REFERENCE; TmtTypeReferenceDao offers "O" for
    ''' outbound order and "T" for task.
    ''' </summary>
    Public Property LPB_TYPE_REFERENCE As String
    Public Property LPB_REFERENCE As String
    Public Property LPB_QTY As Decimal
    Public Property UOM_DESCRIPTION As String
    ''' <summary>
    ''' Nullable, so a booking row may carry no outbound order id or tracking number.
    ''' </summary>
    Public Property OBO_ID As Long?
    Public Property OBO_TRACKING_NUMBER As String
    Public Property LPB_CREATED_BY As String
    Public Property LPB_CREATED_ON As Date
End Class
