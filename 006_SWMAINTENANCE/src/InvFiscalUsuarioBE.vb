''' <summary>
''' Ties a user name to an inventory id under its own record id, and can also carry a UserBE object.
''' The constructor fills only Id, IdInventario and Usuario, skipping Nothing and DBNull, so User
''' stays Nothing until its property is set.
''' </summary>
Public Class InvFiscalUsuarioBE

#Region "Atributos"
    Dim _Id As Integer
    Dim _IdInventario As Integer
    Dim _Usuario As String
    Dim _User As UserBE

#End Region

#Region "Propiedades"

    Public Sub New(Optional ByRef Id As Object = Nothing, Optional ByRef IdInventario As Object = Nothing, Optional ByRef Usuario As Object = Nothing)
        ' A missing Id or IdInventario leaves 0; a non-numeric one throws on the conversion to
        ' Integer.
        If Not IsNothing(Id) Then If Not Id Is DBNull.Value Then _Id = Id
        If Not IsNothing(IdInventario) Then If Not IdInventario Is DBNull.Value Then _IdInventario = IdInventario
        If Not IsNothing(Usuario) Then If Not Usuario Is DBNull.Value Then _Usuario = Usuario
    End Sub

    Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property

    Property IdInventario As Integer
        Get
            Return _IdInventario
        End Get
        Set(value As Integer)
            _IdInventario = value
        End Set
    End Property

    Property Usuario As String
        Get
            Return _Usuario
        End Get
        Set(value As String)
            _Usuario = value
        End Set
    End Property

    Property User As UserBE
        Get
            Return _User
        End Get
        Set(value As UserBE)
            _User = value
        End Set
    End Property
#End Region

End Class
