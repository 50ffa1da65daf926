''' <summary>
''' Plain data holder for one menu item type: identifier, name, description.
''' </summary>
Public Class VMT_MENUITEM_TYPES_VO1
    Public Property MIT_ID As Int64
    Public Property MIT_NAME As String
    Public Property MIT_DESCRIPTION As String
End Class
