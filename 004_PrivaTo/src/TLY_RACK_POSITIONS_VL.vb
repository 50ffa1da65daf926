''' <summary>
''' Pairs a numeric RCP_ID with a DESCRIPTION and carries no logic.
''' </summary>
Public Class TLY_RACK_POSITIONS_VL
Public Property RCP_ID() As Long
Public Property DESCRIPTION() As String
End Class
