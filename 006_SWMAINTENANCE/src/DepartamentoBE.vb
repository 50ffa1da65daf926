''' <summary>
''' Holds one department's id, code, description, country id and an optional PaisBE reference,
''' filled through the constructor or the properties, with no validation or checks between fields.
''' </summary>
Public Class DepartamentoBE

    ''' <summary>
    ''' An id of 0 can be a real 0 or a value skipped by the constructor, because skipping leaves
    ''' the Integer default.
    ''' </summary>
    Private _IdDepartamento As Integer
    Private _Codigo As String
    Private _Descripcion As String
    Private _IdPais As Integer
    Private _Pais As PaisBE

    ''' <summary>
    ''' IdPais is the second parameter although it is stored last. Nothing and DBNull.Value are
    ''' skipped. Pais is not filled here. Setting Pais does not change IdPais.
    ''' </summary>
    Public Sub New(Optional ByRef IdDepartamento = Nothing, Optional ByRef IdPais = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing)

        ' The untyped parameters are Object, so each assignment converts at run time: "12" becomes
        ' 12, while text that is not a number throws InvalidCastException.
        If Not IdDepartamento Is Nothing Then If Not IdDepartamento Is DBNull.Value Then _IdDepartamento = IdDepartamento
        ' A skipped Codigo or Descripcion stays Nothing, not an empty string.
        If Not Codigo Is Nothing Then If Not Codigo Is DBNull.Value Then _Codigo = Codigo
        If Not Descripcion Is Nothing Then If Not Descripcion Is DBNull.Value Then _Descripcion = Descripcion
        If Not IdPais Is Nothing Then If Not IdPais Is DBNull.Value Then _IdPais = IdPais
    End Sub

    Public Property IdDepartamento() As Integer
        Get
            Return _IdDepartamento
        End Get
        Set(ByVal value As Integer)
            _IdDepartamento = value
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

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    Public Property IdPais() As Integer
        Get
            Return _IdPais
        End Get
        Set(ByVal value As Integer)
            _IdPais = value
        End Set
    End Property

    Public Property Pais() As PaisBE
        Get
            ' Returns Nothing until a caller assigns it.
            Return _Pais
        End Get
        Set(ByVal value As PaisBE)
            _Pais = value
        End Set
    End Property

End Class
