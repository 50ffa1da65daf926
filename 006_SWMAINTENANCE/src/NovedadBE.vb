''' <summary>
''' Holds one record with IdNovedad, Codigo, TipoNovedad and Descripcion, plus a linked
''' PropietarioBE. The constructor copies each argument that is neither Nothing nor DBNull.Value. It
''' turns IdPropietario into a new PropietarioBE instead of storing the number, so that id reaches
''' callers only through the Propietario property.
''' </summary>
Public Class NovedadBE
    Private _IdNovedad As Integer
    Private _Codigo As String
    Private _TipoNovedad As String
    Private _Descripcion As String
    Private _Propietario As PropietarioBE
    ''' <summary>
    ''' The constructor never assigns to its ByRef parameters, so callers' variables keep their
    ''' values. Each Object argument is converted to the field type at run time and throws
    ''' InvalidCastException if it cannot be.
    ''' </summary>
    Public Sub New(Optional ByRef IdNovedad As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef TipoNovedad As Object = Nothing, Optional ByRef Descripcion As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing)
        If Not (IdNovedad Is Nothing) Then
            If Not (IdNovedad Is DBNull.Value) Then
                _IdNovedad = IdNovedad
            End If
        End If
        If Not (Codigo Is Nothing) Then
            If Not (Codigo Is DBNull.Value) Then
                _Codigo = Codigo
            End If
        End If
        If Not (TipoNovedad Is Nothing) Then
            If Not (TipoNovedad Is DBNull.Value) Then
                _TipoNovedad = TipoNovedad
            End If
        End If
        If Not (Descripcion Is Nothing) Then
            If Not (Descripcion Is DBNull.Value) Then
                _Descripcion = Descripcion
            End If
        End If
        If Not (IdPropietario Is Nothing) Then
            If Not (IdPropietario Is DBNull.Value) Then
                ' Passes the id as the first of eight arguments and Nothing for the other seven.
                ' When IdPropietario is omitted or DBNull.Value, _Propietario stays Nothing and
                ' Propietario returns Nothing.
                _Propietario = New PropietarioBE(IdPropietario, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            End If
        End If
    End Sub
    Public Property IdNovedad() As Integer
        Get
            Return _IdNovedad
        End Get
        Set(ByVal value As Integer)
            _IdNovedad = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    Public Property TipoNovedad() As String
        Get
            Return _TipoNovedad
        End Get
        Set(ByVal value As String)
            _TipoNovedad = value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    Public Property Propietario() As PropietarioBE
        Get
            Return _Propietario
        End Get
        Set(ByVal value As PropietarioBE)
            _Propietario = value
        End Set
    End Property

End Class
