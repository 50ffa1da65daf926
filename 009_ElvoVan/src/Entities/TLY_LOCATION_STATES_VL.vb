''' <summary>View TLY_LOCATION_STATES_VL of ContextOutbound; columns as in 010_DalvaTro/src/TLY_LOCATION_STATES_VL.vb.</summary>
Partial Public Class TLY_LOCATION_STATES_VL
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
    Public Property LST_CODE As String
    Public Property LST_DESCRIPTION As String
End Class
