''' <summary>
''' Decimal line, structure and object identifiers with an expression string; STRO_ALIAS shares its
''' name with a property of VMT_EAN_STRUCTURE_OBJECTS_VO1.
''' </summary>
Public Class VMT_EAN_STRUCTURE_LINES_VO1
  Property STRL_ID As Decimal
  Property STRL_STRUCTURE_ID As Decimal
  Property STRL_OBJECT_ID As Decimal

  Property STRL_EXPRESSION As String
  Property STRO_ALIAS As String

End Class
