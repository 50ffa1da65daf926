''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_ITEM_COMPONENTS_VO1
    Public Property ICM_ID As Long
    Public Property ICM_ITEM_ID As Long

    Public Property ICM_COMPONENT_ID As Long

    Public Property ICM_COMPONENT_SKU As String

    Public Property ICM_COMPONENT_SKU2 As String

    Public Property ICM_COMPONENT_DESCRIPTION As String
    Public Property UOM_DESCRIPTION As String

    ''' <summary>
    ''' The quantity is a Long, so a fractional amount per unit of measure cannot be stored.
    ''' </summary>
    Public Property ICM_QTY As Long
End Class
