''' <summary>
''' Carries one flat record of settable properties with no logic, putting LAN_, SEC_ and DPT_ fields
''' in one object. LAN_ORDER is a plain Int16, but SEC_ORDER and DPT_ID are nullable and may be
''' Nothing. Every STATE and DELETED value is a String.
''' </summary>
Public Class VLY_LANES_VO1
    Public Property LAN_ID As Int64
    Public Property LAN_CODE As String
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_SECTION_ID As Int64
    Public Property LAN_TYPE As String
    Public Property LAN_ORDER As Int16
    Public Property LAN_STATE As String
    Public Property LAN_DELETED As String
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_TYPE As String
    Public Property SEC_ORDER As Nullable(Of Int16)
    Public Property SEC_STATE As String
    Public Property SEC_DELETED As String
    Public Property DPT_ID As Nullable(Of Int64)
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
