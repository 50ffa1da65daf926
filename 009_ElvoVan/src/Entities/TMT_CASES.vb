''' <summary>Table TMT_CASES of ContextOutbound: the box sizes a waybill line can take.</summary>
Partial Public Class TMT_CASES
    Public Property CSE_ID As Long
    Public Property CSE_CODE As String
    Public Property CSE_DESCRIPTION As String
    Public Property CSE_WIDTH As Decimal
    Public Property CSE_HEIGHT As Decimal
    Public Property CSE_DEPTH As Decimal
    Public Property CSE_VOLUME As Decimal
    Public Property CSE_DELETED As String
End Class
