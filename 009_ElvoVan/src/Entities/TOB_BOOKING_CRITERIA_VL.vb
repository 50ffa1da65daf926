''' <summary>View TOB_BOOKING_CRITERIA_VL of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class TOB_BOOKING_CRITERIA_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
