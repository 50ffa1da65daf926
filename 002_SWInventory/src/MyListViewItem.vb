''' <summary>
''' A ListViewItem that carries an arbitrary object, stored and returned unchanged through
''' ValueItem.
''' </summary>
Public Class MyListViewItem : Inherits ListViewItem

    Private _ValueItem As Object
    Public Property ValueItem() As Object
        Get
            Return _ValueItem
        End Get
        Set(ByVal value As Object)
            _ValueItem = value
        End Set
    End Property

End Class
