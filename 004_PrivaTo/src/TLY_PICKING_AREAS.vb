''' <summary>
''' Row of TLY_PICKING_AREAS of the maintenance model.
''' </summary>
Public Class TLY_PICKING_AREAS
    Public Property PKA_CODE As String
    Public Property PKA_ID As Long
    Public Property PKA_NAME As String
    ''' <summary>
    ''' PKA_SECOND_ROUND is held as a String rather than a Boolean, so its meaning rests on whatever
    ''' text is stored, and the class neither checks nor converts it.
    ''' </summary>
    Public Property PKA_SECOND_ROUND As String
    Public Property PKA_SECTION_ID As Long
    Public Property PKA_STATE As String
    Public Property PKA_CREATED_BY As String
    Public Property PKA_CREATED_ON As Date
    Public Property PKA_MODIFIED_BY As String
    Public Property PKA_MODIFIED_ON As Date
    Public Property PKA_VERSION As Long
    Public Property PKA_DELETED As String
End Class
