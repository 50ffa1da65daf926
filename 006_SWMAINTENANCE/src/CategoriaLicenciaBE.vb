' Holds one license category record (an id, a code and a description). It is built either from
' loose values or from the current row of an Oracle data reader, whose CTL_ columns map one to one
' onto the three fields.
Imports Oracle.DataAccess.Client

Public Class CategoriaLicenciaBE
    Private _IdCategoriaLicencia As Long
    Private _Codigo As String
    Private _Descripcion As String

    ''' <summary>
    ''' The arguments are untyped Objects, so raw database values can be passed in directly. A
    ''' Nothing or DBNull argument leaves its field at 0 or Nothing.
    ''' </summary>
    Public Sub New(Optional ByRef IdCategoriaLicencia = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing)
        If Not IdCategoriaLicencia Is Nothing Then If Not IdCategoriaLicencia Is DBNull.Value Then _IdCategoriaLicencia = IdCategoriaLicencia
        If Not Codigo Is Nothing Then If Not Codigo Is DBNull.Value Then _Codigo = Codigo
        If Not Descripcion Is Nothing Then If Not Descripcion Is DBNull.Value Then _Descripcion = Descripcion
    End Sub


    ''' <summary>
    ''' The caller must already have called Read on the reader. A null code or description column
    ''' leaves that field as Nothing.
    ''' </summary>
    Public Sub New(ByRef reader As OracleDataReader)
        _IdCategoriaLicencia = reader("CTL_ID_CATEGORIA_LICENCIA")
        If Not reader("CTL_CODIGO") Is DBNull.Value Then _Codigo = reader("CTL_CODIGO")
        If Not reader("CTL_DESCRIPCION") Is DBNull.Value Then _Descripcion = reader("CTL_DESCRIPCION")

    End Sub


    ''' <summary>
    ''' Narrows the Long field to Integer when read, so an id above Integer.MaxValue overflows.
    ''' </summary>
    Public Property IdCategoriaLicencia() As Integer
        Get
            Return _IdCategoriaLicencia
        End Get
        Set(ByVal value As Integer)
            _IdCategoriaLicencia = value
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
End Class
