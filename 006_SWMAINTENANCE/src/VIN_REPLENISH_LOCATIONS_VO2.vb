''' <summary>
''' Carries an item's minimum and maximum stock for one location, plus who last modified it and
''' when.
''' </summary>
Public Class VIN_REPLENISH_LOCATIONS_VO2
    Public Property RPL_ID As Long
    Public Property RPL_ITEM_ID As Long
    Public Property RCP_CODE As String
    Public Property RPL_STOCK_MIN As Decimal
    Public Property RPL_STOCK_MAX As Decimal
    Public Property RPL_MODIFIED_BY As String
    Public Property RPL_MODIFIED_ON As DateTime
End Class
