''' <summary>
''' Long record, owner, depot and item identifiers, item SKU and description text, and a Decimal
''' margin value.
''' </summary>
Public Class VMT_EXPN_MARGIN_ITEMS_VO1
  Property EMIT_ID As Long
  Property EMIT_OWNER_ID As Long
  Property EMIT_DEPOT_ID As Long

  Property EMIT_ITEM_ID As Long
  Property MAI_SKU As String
  Property MAI_DESCRIPTION As String


  Property EMIT_MARGIN_VALUE As Decimal

End Class
