''' <summary>
''' Plain data holder with Decimal record and owner identifiers plus code, name and description
''' text.
''' </summary>
Public Class VMT_CARRIER_TYPES_VO1
  Property CRT_ID As Decimal
  Property CRT_OWNER_ID As Decimal

  Property CRT_CODE As String
  Property CRT_NAME As String
  Property CRT_DESCRIPTION As String

End Class
