''' <summary>
''' Holds rows of auto-implemented properties with no logic of their own. All four classes carry
''' WAY_ID, so rows of different shapes can be matched on it. VO3 pairs one LINE string with a
''' WAY_ID, and VO4 adds WAY_UID and MAI_SKU to that pair. Unset Long properties read as 0 and unset
''' strings as Nothing.
''' </summary>
Public Class VOB_WAYBILLS_VO1
    Public Property WAY_ID As Long
    Public Property WAY_TRAFFICCONTROL_ID As Long
    Public Property WAY_OWNER_ID As Long
    Public Property WAY_DEPOT_ID As Long
    Public Property WAY_CUSTOMER_ID As Long
    Public Property WAY_STORE_ID As Long
    Public Property WAY_PAYTYPE_ID As Long
    Public Property WAY_CONTENT_TYPE_ID As Long
    Public Property WAY_SRC_NAME As String
    Public Property WAY_SRC_UID As String
    Public Property WAY_SRC_DIV As String
    Public Property WAY_SRC_CITY_ID As Long
    Public Property WAY_SRC_CITY_ADDRESS As String
    Public Property WAY_SRC_PHONE As String
    Public Property WAY_DST_NAME As String
    Public Property WAY_DST_UID As String
    Public Property WAY_DST_DIV As String
    Public Property WAY_DST_CITY_ID As Long
    Public Property WAY_DST_ADDRESS As String
    Public Property WAY_DST_PHONE As String
    Public Property WAY_COST As Decimal
    Public Property WAY_REFERENCE As String
    Public Property WAY_CONTENT As String
    Public Property WAY_NOTES As String
    ''' <summary>
    ''' Nullable so a row with no serial stays Nothing instead of reading as 0; check HasValue
    ''' before reading Value.
    ''' </summary>
    Public Property WAY_SERIAL As Nullable(Of Long)
    ''' <summary>
    ''' The deleted flag is a String, not a Boolean, so code that tests it compares text.
    ''' </summary>
    Public Property WAY_DELETED As String
    Public Property CST_NAME As String
    Public Property CST_STATE As String
    Public Property CST_DELETED As String
    Public Property STR_NAME As String
    Public Property STR_DELETED As String
    Public Property WPS_PACKINGSLIP_ID As String
    ''' <summary>
    ''' Nullable, so a missing count is Nothing rather than 0.
    ''' </summary>
    Public Property WPS_PACKINGSLIP_COUNT As Nullable(Of Decimal)
End Class
    ''' <summary>
    ''' Carries owner and customer details as UID, name and code strings where VO1 holds numeric
    ''' IDs.
    ''' </summary>
    Public Class VOB_WAYBILLS_VO2
    Public Property WAY_ID As Long
    Public Property WAY_SERIAL As Nullable(Of Long)

    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_CIT_CODE As String
    Public Property OWN_CIT_ZIP_CODE As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_PHONE1 As String

    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CIT_CODE As String
    Public Property CST_CIT_ZIP_CODE As String

    Public Property WAY_DST_ADDRESS As String
    Public Property WAY_DST_PHONE As String

    Public Property WAY_COST As Decimal

    Public Property PAY_CODE As String
    Public Property WCT_CODE As String

    Public Property WAY_CONTENT As String
    Public Property WAY_NOTES As String
End Class
    Public Class VOB_WAYBILLS_VO3
        Public Property WAY_ID As Long
        Public Property LINE As String
    End Class
    Public Class VOB_WAYBILLS_VO4
        Public Property WAY_UID As String
        Public Property WAY_ID As Long
        Public Property MAI_SKU As String
        Public Property LINE As String
    End Class
