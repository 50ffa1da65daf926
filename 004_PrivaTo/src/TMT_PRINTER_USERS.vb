''' <summary>
''' Row of TMT_PRINTER_USERS of the maintenance model.
''' </summary>
Public Class TMT_PRINTER_USERS
    Public Property PRM_ID As Long
    Public Property PRM_PRINTER_ID As Long
    Public Property PRM_USER_ID As Long
    ''' <summary>
    ''' PRM_DEFAULT is a String flag. This class does not ensure that only one printer per user is
    ''' marked as default.
    ''' </summary>
    Public Property PRM_DEFAULT As String
    Public Property PRM_CREATED_BY As String
    Public Property PRM_CREATED_ON As Date
    Public Property PRM_MODIFIED_BY As String
    Public Property PRM_MODIFIED_ON As Date
    Public Property PRM_VERSION As Long
    Public Property PRM_DELETED As String
End Class
