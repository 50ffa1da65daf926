''' <summary>
''' Decimal record, owner, depot and EAN identifiers, a Decimal length and two description strings;
''' EAN_DESCRIPTION shares its name with a property of VMT_EANS_VO1.
''' </summary>
Public Class VMT_EAN_STRUCTURE_VO1
  Property ESTR_ID As Decimal
  Property ESTR_OWNER_ID As Decimal
  Property ESTR_DEPOT_ID As Decimal

  Property ESTR_EAN_ID As Decimal
  Property EAN_DESCRIPTION As String
  Property ESTR_EAN_LENGTH As Decimal
  Property ESTR_DESCRIPTION As String


End Class
