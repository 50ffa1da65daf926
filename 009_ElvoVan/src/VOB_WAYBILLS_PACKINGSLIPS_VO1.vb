''' <summary>
''' Holds one flat row of data: a link record carrying waybill and packing-slip IDs, plus columns
''' grouped under the WAY, TPS, OBO, OWN, DPT, CST, STR and CIT prefixes. It has only
''' auto-implemented properties, with no logic or validation, so all filling and checking happens in
''' the code that uses it.
''' </summary>
Public Class VOB_WAYBILLS_PACKINGSLIPS_VO1
    Public Property WPS_ID As Long
    Public Property WPS_CREATED_BY As String
    Public Property WPS_CREATED_ON As Date
    ''' <summary>
    ''' This is a String rather than a Boolean, and the class gives its value no meaning of its own.
    ''' </summary>
    Public Property WPS_DELETED As String
    Public Property WPS_PACKINGSLIP_ID As Long
    Public Property WPS_VERSION As Long
    Public Property WPS_WAYBILL_ID As Long
    Public Property WAY_ID As Long
    Public Property WAY_TRAFFICCONTROL_ID As Long
    Public Property WAY_OWNER_ID As Long
    Public Property WAY_DEPOT_ID As Long
    Public Property TPS_ID As Long
    Public Property TPS_DATE As Date
    Public Property TPS_ORDER_TYPE As String
    Public Property TPS_ISSUER As String
    Public Property TPS_RECEIVER As String
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' Unlike TPS_DATE, this date is nullable, so it can be Nothing when no value is set.
    ''' </summary>
    Public Property OBO_SERVICE_DATE As Date?
    Public Property OBO_STATE As String
    Public Property OBO_NOTE As String
    ''' <summary>
    ''' From here on every ID is Long?, so each of these groups can hold Nothing instead of zero
    ''' when it is absent.
    ''' </summary>
    Public Property OWN_ID As Long?
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_EMAIL As String
    Public Property DPT_ID As Long?
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property CST_ID As Long?
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CONTACT As String
    Public Property STR_ID As Long?
    Public Property STR_NAME As String
    Public Property STR_ADDRESS As String
    Public Property CIT_ID As Long?
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
End Class
