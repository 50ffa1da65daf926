''' <summary>
''' Long record, owner, depot, customer and item identifiers, with customer and item text beside
''' each ID, and a Decimal margin value.
''' </summary>
Public Class VMT_EXPN_MARGIN_CST_ITM_VO1

  Property EMCI_ID As Long
  Property EMCI_OWNER_ID As Long
  Property EMCI_DEPOT_ID As Long

  Property EMCI_CUSTOMER_ID As Long
  Property CST_UID As String
  Property CST_NAME As String

  Property EMCI_ITEM_ID As Long
  Property MAI_SKU As String
  Property MAI_DESCRIPTION As String

  Property EMCI_MARGIN_VALUE As Decimal


End Class
