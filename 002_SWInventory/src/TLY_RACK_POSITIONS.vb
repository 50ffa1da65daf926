''' <summary>
''' A rack position of a lane.
''' </summary>
Public Class TLY_RACK_POSITIONS
    Public Property RCP_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_LANE_ID As Long
    ''' <summary>
    ''' Column, height and depth are non-nullable Longs that default to 0. The count-line view has
    ''' fields of the same names, and it orders by RCP_CODE.
    ''' </summary>
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    Public Property RCP_TYPE As String
    ''' <summary>
    ''' Owner and unit are nullable, so a position may have neither.
    ''' </summary>
    Public Property RCP_OWNER_ID As Long?
    Public Property RCP_UOM_ID As Long?
    Public Property RCP_STATE As String
    Public Property RCP_DELETED As String
End Class
