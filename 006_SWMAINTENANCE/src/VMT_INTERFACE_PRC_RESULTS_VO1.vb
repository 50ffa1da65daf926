''' <summary>
''' Plain data holder with a Long identifier and code and name strings.
''' </summary>
Public Class VMT_INTERFACE_PRC_RESULTS_VO1
  Property INPR_ID As Long
  Property INPR_CODE As String
  Property INPR_NAME As String
End Class
