''' <summary>
''' Holds one plant record as plain properties, with a reference to its city and collections of its
''' depots and terminals. The constructor starts both collections as empty HashSets, so items can be
''' added at once without a null check. The city reference stays Nothing until it is assigned, and
''' nothing in this class checks or links any field.
''' </summary>
Public Class TMT_PLANTS

    Public Sub New()
        Me.TMT_DEPOTS = New HashSet(Of TMT_DEPOTS)()
        Me.TMT_TERMINALS = New HashSet(Of TMT_TERMINALS)()

    End Sub

    Public Property PLT_ID As Long
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_CONTACT As String
    Public Property PLT_CITY_ID As Long
    Public Property PLT_ADDRESS As String
    Public Property PLT_PHONE1 As String
    Public Property PLT_PHONE2 As String
    Public Property PLT_EMAIL As String
    Public Property PLT_STATE As String
    Public Property PLT_CREATED_BY As String
    Public Property PLT_CREATED_ON As Date
    Public Property PLT_MODIFIED_BY As String
    Public Property PLT_MODIFIED_ON As Date
    Public Property PLT_VERSION As Long
    Public Property PLT_DELETED As String

    Public Overridable Property TMT_CITIES As TMT_CITIES
    Public Overridable Property TMT_DEPOTS As ICollection(Of TMT_DEPOTS)
    Public Overridable Property TMT_TERMINALS As ICollection(Of TMT_TERMINALS)

End Class
