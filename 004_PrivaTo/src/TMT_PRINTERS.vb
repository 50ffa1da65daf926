''' <summary>
''' Row of TMT_PRINTERS of the maintenance model.
''' </summary>
Public Class TMT_PRINTERS
    Public Property PRT_ID As Long
    Public Property PRT_NAME As String
    Public Property PRT_DESCRIPTION As String
    ''' <summary>
    ''' The port is a String, and no format is checked here.
    ''' </summary>
    Public Property PRT_PORT As String
    ''' <summary>
    ''' PRT_PLANT_ID is a non-nullable Long, so every printer carries a plant id. It reads 0 when
    ''' unset.
    ''' </summary>
    Public Property PRT_PLANT_ID As Long
    Public Property PRT_CREATED_BY As String
    Public Property PRT_CREATED_ON As Date
    Public Property PRT_MODIFIED_BY As String
    Public Property PRT_MODIFIED_ON As Date
    Public Property PRT_VERSION As Long
    Public Property PRT_DELETED As String
    Public Property PRT_PROCESS_CODE As String
End Class
