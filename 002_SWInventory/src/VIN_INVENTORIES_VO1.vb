''' <summary>
''' A physical inventory with its counts (view).
''' </summary>
Public Class VIN_INVENTORIES_VO1
    ''' <summary>
    ''' An INVT_ID of 0 makes TinInventoriesDao.Save insert a new row rather than update.
    ''' </summary>
    Public Property INVT_ID As Long
    Public Property INVT_NAME As String
    Public Property INVT_OWNER_ID As Long
    Public Property INVT_DEPOT_ID As Long
    Public Property INVT_STATE As String
    ''' <summary>
    ''' CreateTask accepts count numbers 1 through INVT_COUNTS; with 3, a fourth count is refused.
    ''' </summary>
    Public Property INVT_COUNTS As Long
    Public Property INVT_DATE_START As Date?
    Public Property INVT_DATE_END As Date?
    Public Property INVT_NOTES As String
    Public Property INVT_DELETED As String
End Class
