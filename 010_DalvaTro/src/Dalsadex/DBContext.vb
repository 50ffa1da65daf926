' Keeps the string passed to its constructor in a private field, its only state.
Imports DalvaTro
Imports Newtonsoft.Json
Imports FensaLia
Namespace Global.Dalsadex

Public Class DBContext
    Private _connstring As String
    Public Sub New(connstring As String)
        _connstring = connstring
    End Sub

End Class

End Namespace
