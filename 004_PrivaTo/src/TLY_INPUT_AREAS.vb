''' <summary>
''' Row of TLY_INPUT_AREAS of the maintenance model.
''' </summary>
Public Class TLY_INPUT_AREAS
    Public Property INA_CREATED_BY As String
    Public Property INA_CREATED_ON As Date
    Public Property INA_DELETED As String
    Public Property INA_ID As Long
    Public Property INA_MODIFIED_BY As String
    Public Property INA_MODIFIED_ON As Date
    Public Property INA_NAME As String
    ''' <summary>
    ''' INA_SECTION_ID is a plain Long, so an area built without a section reads 0, not Nothing.
    ''' </summary>
    Public Property INA_SECTION_ID As Long
    Public Property INA_STATE As String
    Public Property INA_VERSION As Long
End Class
