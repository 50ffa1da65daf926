''' <summary>
''' Mutable holder built only from auto-properties, with no validation or logic; each value is
''' whatever the filling code assigns. PRO_ROOT_ID, PRO_PROGRESS, PRO_STAGE_ID and
''' OBO_PICKCOMPLETE_DATE are nullable and stay Nothing when unset, while an unset PRO_CREATED_ON
''' reads as Date.MinValue (1 January 0001) and unset Long and Decimal values read as 0.
''' </summary>
Public Class VOB_PROCESS_ORDERS_VO1

    Property PRO_ID() As Long
    Property PRO_OWNER_ID() As Long
    Property PRO_DEPOT_ID() As Long
    Property PRO_DESCRIPTION() As String
    Property PRO_STATE() As String
    Property POS_DESCRIPTION() As String
    Property PRO_ENABLED() As String
    Property PRO_TYPE_ID() As Long
    Property POT_NAME() As String
    Property POT_SPLIT() As String
    Property PRO_TYPE() As String
    Property PRO_ROOT_ID() As Long?
    Property PRO_PROGRESS() As Decimal?
    Property PRO_BOOKING_BPS() As String
    Property PRO_STAGE_TYPE() As String
    Property PRO_STAGE_ID() As Long?
    Property PRO_STAGE() As String
    Property PRO_LINES() As Decimal
    Property PRO_CREATED_BY() As String
    Property PRO_CREATED_ON() As Date
    Property POL_OUTBOUNDORDERS() As String
    Property OBO_PICKCOMPLETE_DATE() As Date?
    Property OBO_ORDERS() As String

End Class
