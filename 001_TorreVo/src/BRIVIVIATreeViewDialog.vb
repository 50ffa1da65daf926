''' <summary>
''' Exposes the dialog's tvComboBox TreeView through a property that reads it and replaces it
''' directly.
''' </summary>
Public Class BRIVIVIATreeViewDialog

    Public Property BRIVIVIATreeView() As TreeView
        Get
            Return tvComboBox
        End Get
        Set(ByVal value As TreeView)
            tvComboBox = value
        End Set
    End Property

End Class
