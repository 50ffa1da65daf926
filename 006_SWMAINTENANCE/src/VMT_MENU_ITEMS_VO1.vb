''' <summary>
''' Menu item with its type.
''' </summary>
Public Class VMT_MENU_ITEMS_VO1
    ''' <summary>
    ''' Only MIT_ID is a plain Long; the root, type, instance and sequence values are Nullable, so a
    ''' missing value reads as Nothing rather than zero.
    ''' </summary>
    Public Property MIT_ID As Long
    Public Property MIT_ROOT_ID As Nullable(Of Long)
    Public Property MIT_ROOT_NAME As String
    Public Property MIT_TYPE_ID As Nullable(Of Long)
    Public Property MIT_NAME As String
    Public Property MIT_ASSEMBLY_NAME As String
    Public Property MIT_OBJECT_NAME As String
    Public Property MIT_OBJECT_TYPE As String
    Public Property MIT_SHOWDIALOG As String
    Public Property MIT_INSTANCES As Nullable(Of Decimal)
    Public Property MIT_SEQUENCE As Nullable(Of Decimal)
    Public Property TAS_ALIAS As String
End Class
