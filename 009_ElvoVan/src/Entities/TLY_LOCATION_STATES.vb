''' <summary>Table TLY_LOCATION_STATES of ContextOutbound; columns as in database/tables/TLY_LOCATION_STATES.sql.</summary>
Partial Public Class TLY_LOCATION_STATES
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
    Public Property RLS_CREATED_BY As String
    Public Property RLS_CREATED_ON As Date
    Public Property RLS_MODIFIED_BY As String
    Public Property RLS_MODIFIED_ON As Date
    Public Property RLS_VERSION As Long
    Public Property RLS_DELETED As String
    ''' <summary>
    ''' Besides the RLS_ columns the row carries LST_DESCRIPTION and LST_CODE, giving the same four
    ''' code and name columns that TLY_LOCATION_STATES_VL exposes.
    ''' </summary>
    Public Property LST_DESCRIPTION As String
    Public Property LST_CODE As String
End Class
