''' <summary>
''' Plain data holder with a Decimal identifier and code and description strings.
''' </summary>
Public Class VMT_EANS_VO1
  Property EAN_ID As Decimal
  Property EAN_CODE As String
  Property EAN_DESCRIPTION As String
End Class
