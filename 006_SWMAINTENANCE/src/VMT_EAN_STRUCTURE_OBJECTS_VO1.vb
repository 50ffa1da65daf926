''' <summary>
''' Decimal record, owner and depot identifiers with name, alias and description strings; it has no
''' logic.
''' </summary>
Public Class VMT_EAN_STRUCTURE_OBJECTS_VO1
  Property STRO_ID As Decimal
  Property STRO_OWNER_ID As Decimal
  Property STRO_DEPOT_ID As Decimal


  Property STRO_NAME As String
  Property STRO_ALIAS As String
  Property STRO_DESCRIPTION As String

End Class
