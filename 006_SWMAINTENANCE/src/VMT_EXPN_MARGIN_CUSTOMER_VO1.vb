''' <summary>
''' Long record, owner, depot and customer identifiers, customer text fields and a Decimal margin
''' value.
''' </summary>
Public Class VMT_EXPN_MARGIN_CUSTOMER_VO1
  Property EMCS_ID As Long
  Property EMCS_OWNER_ID As Long
  Property EMCS_DEPOT_ID As Long

  Property EMCS_CUSTOMER_ID As Long
  Property CST_UID As String
  Property CST_NAME As String


  Property EMCS_MARGIN_VALUE As Decimal
End Class
