''' <summary>
''' Represents a city by its id, code, description and department id, plus an optional
''' DepartamentoBE attached through Departamento. The constructor fills only the scalar values, so
''' that object stays Nothing until a caller assigns it. Until then, DescripcionLarga returns the
''' bare description.
''' </summary>
Public Class CiudadBE

    Private _IdCiudad As Integer
    Private _Codigo As String
    Private _IdDepartamento As Integer
    Private _Descripcion As String
    ''' <summary>
    ''' Not synchronized with IdDepartamento; each one is set on its own.
    ''' </summary>
    Private _Departamento As DepartamentoBE

    ''' <summary>
    ''' The argument order is city id, department id, code, description. A Nothing or DBNull
    ''' argument skips its field, leaving 0 or Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef IdCiudad = Nothing, Optional ByRef IdDepartamento = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing)

        If Not IdCiudad Is Nothing Then If Not IdCiudad Is DBNull.Value Then _IdCiudad = IdCiudad
        If Not Codigo Is Nothing Then If Not Codigo Is DBNull.Value Then _Codigo = Codigo
        If Not IdDepartamento Is Nothing Then If Not IdDepartamento Is DBNull.Value Then _IdDepartamento = IdDepartamento
        If Not Descripcion Is Nothing Then If Not Descripcion Is DBNull.Value Then _Descripcion = Descripcion
    End Sub

    Public Property IdCiudad() As Integer
        Get
            Return _IdCiudad
        End Get
        Set(ByVal value As Integer)
            _IdCiudad = value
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

    Public Property IdDepartamento() As Integer
        Get
            Return _IdDepartamento
        End Get
        Set(ByVal value As Integer)
            _IdDepartamento = value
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

    Public Property Departamento() As DepartamentoBE
        Get
            Return _Departamento
        End Get
        Set(ByVal value As DepartamentoBE)
            _Departamento = value
        End Set
    End Property

    Public ReadOnly Property DescripcionLarga() As String
        Get
            ' Example: "Centro" with a department described as "NORTE" gives "Centro, norte". A
            ' department whose Descripcion is Nothing throws on ToLower.
            If _Departamento Is Nothing Then Return _Descripcion Else Return _Descripcion & ", " & _Departamento.Descripcion.ToLower
        End Get
    End Property

End Class
