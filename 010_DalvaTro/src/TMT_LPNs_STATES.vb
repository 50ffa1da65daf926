''' <summary>
''' Plain data record with a String code and no numeric ID, plus description, audit fields and
''' version.
''' </summary>
Public Class TMT_LPNS_STATES

    Public Property LPS_CODE As String

    Public Property LPS_DESCRIPTION As String

    Public Property LPS_CREATED_BY As String

    Public Property LPS_CREATED_ON As DateTime

    Public Property LPS_MODIFIED_BY As String

    Public Property LPS_MODIFIED_ON As DateTime

    Public Property LPS_VERSION As Long

    Public Property LPS_DELETED As String

End Class

''' <summary>
''' Reduced form with just the code and description.
''' </summary>
Public Class TMT_LPNS_STATES_VL

    Public Property LPS_CODE As String

    Public Property LPS_DESCRIPTION As String

End Class
