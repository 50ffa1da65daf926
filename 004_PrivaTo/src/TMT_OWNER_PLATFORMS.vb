' Links one owner to one platform by Long keys, with creator, modifier, version and deleted
' fields, and object references to both ends.
Imports System

Public Class TMT_OWNER_PLATFORMS
    Public Property OPL_ID As Long
    Public Property OPL_OWNER_ID As Long
    Public Property OPL_PLATFORM_ID As Long
    Public Property OPL_CREATED_BY As String
    Public Property OPL_CREATED_ON As Date
    Public Property OPL_MODIFIED_BY As String
    Public Property OPL_MODIFIED_ON As Date
    Public Property OPL_VERSION As Long
    Public Property OPL_DELETED As String

    ''' <summary>
    ''' Overridable references; nothing here keeps them in step with OPL_PLATFORM_ID and
    ''' OPL_OWNER_ID.
    ''' </summary>
    Public Overridable Property TLY_PLATFORMS As TLY_PLATFORMS
    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
