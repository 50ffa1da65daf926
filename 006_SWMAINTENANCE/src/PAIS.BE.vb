''' <summary>
''' Holds one country record, made of an integer id with a code and a description, filled through an
''' untyped constructor or the read/write properties.
''' </summary>
Public Class PaisBE
    '-------------------------------
    ' VARIABLES clase
    '-------------------------------
    Private _IdPais As Integer
    Private _Codigo, _Descripcion As String

    '-------------------------------
    ' SUB NEW clase
    '-------------------------------
    Public Sub New(Optional ByRef IdPais = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing)
        ' A Nothing or DBNull.Value argument leaves the field at 0 or Nothing. Any other value
        ' passes through CInt or CStr, so the text "7" is accepted for IdPais, while "X" throws.
        If Not (IdPais Is Nothing) Then If Not (IdPais Is DBNull.Value) Then _IdPais = CInt(IdPais)
        If Not (Codigo Is Nothing) Then If Not (Codigo Is DBNull.Value) Then _Codigo = CStr(Codigo)
        If Not (Descripcion Is Nothing) Then If Not (Descripcion Is DBNull.Value) Then _Descripcion = CStr(Descripcion)
    End Sub

    '-------------------------------
    ' PROPIEDADES clase
    '-------------------------------
    Public Property IdPais As Integer
        Set(value As Integer)
            _IdPais = value
        End Set
        Get
            Return _IdPais
        End Get
    End Property

    Public Property Codigo As String
        Set(value As String)
            _Codigo = value
        End Set
        Get
            Return _Codigo
        End Get
    End Property

    Public Property Descripcion() As String
        Set(value As String)
            _Descripcion = value
        End Set
        Get
            Return _Descripcion
        End Get
    End Property
End Class
