''' <summary>
''' Plain data holder with Long record and process identifiers and a description string.
''' </summary>
Public Class VMT_INTERFACE_LOGS_VO1
  Property INL_ID As Long
  Property INL_INTPROCESS_ID As Long
  Property INL_DESCRIPTION As String
End Class
