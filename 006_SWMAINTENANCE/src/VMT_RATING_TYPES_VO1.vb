''' <summary>
''' Plain holder for one rating type: numeric owner and depot IDs, name, description, and colour
''' kept as text.
''' </summary>
Public Class VMT_RATING_TYPES_VO1
 Public Property RTYP_ID As Long
 Public Property RTYP_OWNER_ID As Long
 Public Property RTYP_DEPOT_ID As Long
 Public Property RTYP_NAME As String
 Public Property RTYP_DESCRIPTION As String
 Public Property RTYP_COLOR_ARGB As String
 Public Property RTYP_COLOR_NAME As String
End Class
