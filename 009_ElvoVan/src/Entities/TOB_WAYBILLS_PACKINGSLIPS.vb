''' <summary>Table TOB_WAYBILLS_PACKINGSLIPS of ContextOutbound: the packing slips a waybill carries.</summary>
Partial Public Class TOB_WAYBILLS_PACKINGSLIPS
    Public Property WPS_ID As Long
    Public Property WPS_WAYBILL_ID As Long
    Public Property WPS_PACKINGSLIP_ID As Long
    Public Property WPS_CREATED_BY As String
    Public Property WPS_CREATED_ON As Date
    Public Property WPS_MODIFIED_BY As String
    Public Property WPS_MODIFIED_ON As Date
    Public Property WPS_VERSION As Long
    Public Property WPS_DELETED As String
End Class
