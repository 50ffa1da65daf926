''' <summary>
''' ContextReports: a row of TIN_SUMMARY_M3.
''' </summary>
Public Class TIN_SUMMARY_M3
    Public Property SM3_ID As Long
    Public Property SM3_OWNER_ID As Long
    Public Property SM3_DEPOT_ID As Long
    Public Property SM3_DATE As Date
    Public Property SM3_VOLUME As Decimal
    Public Property SM3_VALUE As Decimal
End Class
