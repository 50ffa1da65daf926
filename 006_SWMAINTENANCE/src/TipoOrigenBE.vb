''' <summary>
''' Represents an origin type with id, code, name and an integer Naturaleza. The constructor copies
''' only arguments that are neither Nothing nor DBNull.Value. ToString yields the name, and
''' Descriptor joins code and name into one display string. TipoPedidoBE reuses that string for its
''' TipoOrigenDescriptor.
''' </summary>
Public Class TipoOrigenBE
#Region "Campos"

    Private _IdTipoOrigen As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Naturaleza As Integer


#End Region

#Region "Constructor"
    Public Sub New(Optional ByRef IdTipoOrigen = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing, Optional ByRef Naturaleza = Nothing)
        If IdTipoOrigen IsNot Nothing AndAlso IdTipoOrigen IsNot DBNull.Value Then
            _IdTipoOrigen = IdTipoOrigen
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        ' Naturaleza is stored as a plain Integer, and no list of allowed values is checked. An
        ' unset value reads as 0.
        If Naturaleza IsNot Nothing AndAlso Naturaleza IsNot DBNull.Value Then
            _Naturaleza = Naturaleza
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id</summary>
    Public Property IdTipoOrigen() As Integer
        Get
            Return _IdTipoOrigen
        End Get
        Set(ByVal value As Integer)
            _IdTipoOrigen = value
        End Set
    End Property
    ''' <summary> Get / Set de Codigo</summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Denominacion</summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property
    ''' <summary> Get / Set de Naturaleza</summary>
    Public Property Naturaleza() As Integer
        Get
            Return _Naturaleza
        End Get
        Set(ByVal value As Integer)
            _Naturaleza = value
        End Set
    End Property


#End Region
    ''' <summary>
    ''' Returns Nothing when the object was built without a Denominacion.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function
    ''' <summary> Cadena Codigo Denominacion </summary>
    Public ReadOnly Property Descriptor() As String
        Get
            Dim Cadena As String = ""
            ' Comparing with "" treats a Nothing code as empty, so a missing code adds no prefix.
            ' Codigo "A1" with Denominacion "Compra" gives "A1 Compra", and Codigo Nothing gives
            ' just "Compra". If Denominacion is Nothing, the & operator treats it as empty, which
            ' gives "A1 ".
            If _Codigo <> "" Then
                Cadena = _Codigo & " "
            End If
            Cadena = Cadena & _Denominacion
            Return Cadena
        End Get
    End Property
End Class
