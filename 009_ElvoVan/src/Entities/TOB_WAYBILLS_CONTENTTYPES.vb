''' <summary>Table TOB_WAYBILLS_CONTENTTYPES of ContextOutbound: what a waybill carries (WCT_CODE goes to
''' the courier).</summary>
Partial Public Class TOB_WAYBILLS_CONTENTTYPES
    Public Property WCT_ID As Long
    Public Property WCT_CODE As String
    Public Property WCT_NAME As String
    Public Property WCT_DELETED As String
End Class
