' Holds one item-field detail row as auto-properties with no logic, alongside ILS_NAME and
' ILV_DESCRIPTION text.
Imports System

Public Class VMT_ITEMFIELDS_DETAIL_VO1

    Public Property IFD_ID As Long

    Public Property IFD_ITEMFIELD_ID As Long

    Public Property IFD_ITEM_ID As Long

    Public Property IFD_ENABLED As String

    Public Property IFD_MANDATORY As String

    ''' <summary>
    ''' Nullable, so an unset default stays Nothing instead of 0.
    ''' </summary>
    Public Property IFD_DEFAULT_VALUE As Nullable(Of Long)

    Public Property IFD_READONLY As String

    Public Property ILS_NAME As String

    Public Property ILV_DESCRIPTION As String

End Class
