''' <summary>
''' Long record, owner, depot and item type identifiers, a Decimal margin value and the item type's
''' description.
''' </summary>
Public Class VMT_EXPN_MARGIN_ITEM_TYPES_VO1
  Property MITT_ID As Long
  Property MITT_OWNER_ID As Long
  Property MITT_DEPOT_ID As Long

  Property MITT_ITEMTYPE_ID As Long

  Property MITT_MARGIN_VALUE As Decimal
  Property MITT_ITEMTYPE_DESCRIPTION As String
End Class
