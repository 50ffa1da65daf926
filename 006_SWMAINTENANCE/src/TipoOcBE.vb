' Represents an OC type record: its id, code, name text, origin-type id and owner id. The
' constructor copies each optional Object argument into the property's backing field only when it
' is neither Nothing nor DBNull.Value, using implicit run-time conversion. Related PropietarioBE
' and TipoOrigenBE objects are assigned separately. The read-only descriptor properties turn this
' record and those links into display strings, returning an empty string where a link is missing.
' ToString returns Denominacion, so lists that show items through ToString display that text.
Imports Oracle.DataAccess.Types
Public Class TipoOcBE
    Public Property IdTipoOc As Integer
    Public Property Codigo As String
    Public Property Denominacion As String
    Public Property IdTipoOrigen As Integer
    Public Property IdPropietario As Integer

    Sub New(
    Optional ByRef IdTipoOc As Object = Nothing,
    Optional ByRef Codigo As Object = Nothing,
    Optional ByRef Denominacion As Object = Nothing,
    Optional ByRef IdTipoOrigen As Object = Nothing,
    Optional ByRef IdPropietario As Object = Nothing
    )
        If IdTipoOc IsNot Nothing Then
            If IdTipoOc IsNot DBNull.Value Then
                Me._IdTipoOc = IdTipoOc
            End If
        End If
        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                Me._Codigo = Codigo
            End If
        End If
        If Denominacion IsNot Nothing Then
            If Denominacion IsNot DBNull.Value Then
                Me._Denominacion = Denominacion
            End If
        End If
        If IdTipoOrigen IsNot Nothing Then
            If IdTipoOrigen IsNot DBNull.Value Then
                Me._IdTipoOrigen = IdTipoOrigen
            End If
        End If
        If IdPropietario IsNot Nothing Then
            If IdPropietario IsNot DBNull.Value Then
                Me._IdPropietario = IdPropietario
            End If
        End If
    End Sub
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function
    Public ReadOnly Property Descriptor As String
        Get
            Dim _str = ""
            ' Visual Basic treats a Nothing string as equal to "", so a missing code adds no
            ' prefix. For example, Codigo "A1" and Denominacion "Compra" give "A1 Compra", while
            ' an empty code gives just "Compra".
            If _Codigo <> "" Then _str = _Codigo & " "
            _str &= _Denominacion
            Return _str
        End Get
    End Property
    Public Property Propietario As PropietarioBE
    Public ReadOnly Property PropietarioDescriptor As String
        Get
            ' Returns only the owner's Nombre; an unset Propietario yields an empty string instead
            ' of an error.
            If _Propietario IsNot Nothing Then
                Return _Propietario.Nombre
            Else
                Return ""
            End If
        End Get
    End Property
    Public Property TipoOrigen As TipoOrigenBE
    Public ReadOnly Property TipoOrigenDescriptor As String
        Get
            If _TipoOrigen IsNot Nothing Then
                Return _TipoOrigen.Descriptor
            Else
                Return ""
            End If
        End Get
    End Property

End Class
