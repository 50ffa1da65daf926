''' <summary>View TOB_WAYBILLS_CONTENTTYPES_VL of ContextOutbound: the content types a waybill may take.</summary>
Partial Public Class TOB_WAYBILLS_CONTENTTYPES_VL
    Public Property WCT_ID As Long
    Public Property WCT_NAME As String
End Class
