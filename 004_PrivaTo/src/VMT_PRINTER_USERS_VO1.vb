''' <summary>
''' Holds one PRM row linking PRM_PRINTER_ID to PRM_USER_ID, flattened with PRT and USR columns.
''' PRM_DEFAULT and the DELETED flags are strings, and PRT_PLANT_ID is Nullable here.
''' </summary>
Public Class VMT_PRINTER_USERS_VO1
    Public Property PRM_ID As Long
    Public Property PRM_PRINTER_ID As Long
    Public Property PRM_USER_ID As Long
    Public Property PRM_DEFAULT As String
    Public Property PRM_DELETED As String
    Public Property PRT_NAME As String
    Public Property PRT_DESCRIPTION As String
    Public Property PRT_PORT As String
    Public Property PRT_PLANT_ID As Nullable(Of Long)
    Public Property PRT_DELETED As String
    Public Property USR_NAME As String
    Public Property USR_DELETED As String
End Class
