' Holds one link between an item and an inbound work as auto-properties, with that work's code and
' name.
Imports System

Public Class VMT_ITEMINBOUND_WORKS_VO2

    Public Property IIW_ID As Long

    Public Property IIW_ITEM_ID As Long

    Public Property IIW_INBOUNDWORK_ID As Long

    Public Property IWK_CODE As String

    Public Property IWK_NAME As String

    ''' <summary>
    ''' The date bounds and sequence are Nullable and may be Nothing, while IIW_CREATED_ON defaults
    ''' to DateTime.MinValue when unset.
    ''' </summary>
    Public Property IIW_DATE_FROM As Nullable(Of DateTime)

    Public Property IIW_DATE_TO As Nullable(Of DateTime)

    Public Property IIW_SEQUENCE As Nullable(Of Long)

    Public Property IIW_CREATED_BY As String

    Public Property IIW_CREATED_ON As DateTime

End Class
