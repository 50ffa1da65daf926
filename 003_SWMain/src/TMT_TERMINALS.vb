''' <summary>
''' Holds one terminal record as plain properties, with a reference back to its plant. With no
''' constructor, TMT_PLANTS stays Nothing until it is assigned, and nothing here keeps it in step
''' with TER_PLANT_ID.
''' </summary>
Public Class TMT_TERMINALS

    Public Property TER_ID As Long
    Public Property TER_NAME As String
    Public Property TER_UID As String
    Public Property TER_IPADDRESS As String
    Public Property TER_TYPE_ID As Long
    Public Property TER_PLANT_ID As Long
    Public Property TER_CREATED_BY As String
    Public Property TER_CREATED_ON As Date
    Public Property TER_MODIFIED_BY As String
    Public Property TER_MODIFIED_ON As Date
    Public Property TER_VERSION As Long
    Public Property TER_DELETED As String

    Public Overridable Property TMT_PLANTS As TMT_PLANTS


End Class
