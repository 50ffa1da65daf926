''' <summary>
''' An owner row that carries its depot links in TMT_OWNER_DEPOTS.
''' </summary>
Public Class TMT_OWNERS
    Public Sub New()
        ' The collection starts as an empty HashSet, so depot links can be added or enumerated
        ' without a null check.
        Me.TMT_OWNER_DEPOTS = New HashSet(Of TMT_OWNER_DEPOTS)()
    End Sub

    Public Property OWN_ID As Long
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_STATE As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_CITY_ID As Long
    Public Property OWN_PHONE1 As String
    Public Property OWN_DELETED As String

    Public Overridable Property TMT_OWNER_DEPOTS As ICollection(Of TMT_OWNER_DEPOTS)
End Class
