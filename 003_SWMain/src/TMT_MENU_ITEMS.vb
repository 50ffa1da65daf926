''' <summary>
''' One entry of the main menu: MIT_ROOT_ID names the parent entry (Nothing at the top level), and
''' a "WF" entry opens the form MIT_OBJECT_NAME of the assembly MIT_ASSEMBLY_NAME.
''' </summary>
Public Class TMT_MENU_ITEMS
    Public Property MIT_ID As Long
    Public Property MIT_ROOT_ID As Nullable(Of Long)
    Public Property MIT_NAME As String
    Public Property MIT_TYPE_ID As Long
    Public Property MIT_SEQUENCE As Long
    Public Property MIT_ASSEMBLY_NAME As String
    Public Property MIT_OBJECT_NAME As String
    Public Property MIT_OBJECT_TYPE As String
    Public Property MIT_SHOWDIALOG As String
    Public Property MIT_DELETED As String

    Public Overridable Property TMT_MENUITEM_TYPES As TMT_MENUITEM_TYPES
End Class
