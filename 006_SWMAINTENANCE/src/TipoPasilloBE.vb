''' <summary>
''' Carries an aisle type as id, code and name. The constructor copies each optional argument unless
''' it is Nothing or DBNull.Value, so unset values stay 0 or Nothing. The properties read and write
''' the fields without checks.
''' </summary>
Public Class TipoPasilloBE

#Region "Campos"

    Private _IdTipoPasillo As Integer
    Private _Codigo As String
    Private _Denominacion As String


#End Region

#Region "Constructor"
    ''' <summary>
    ''' The arguments are Object and passed ByRef, but the body only reads them, so a caller's
    ''' variable is never changed by this constructor.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoPasillo = Nothing, Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing)
        If IdTipoPasillo IsNot Nothing AndAlso IdTipoPasillo IsNot DBNull.Value Then
            _IdTipoPasillo = IdTipoPasillo
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo pasillo</summary>
    Public Property IdTipoPasillo() As Integer
        Get
            Return _IdTipoPasillo
        End Get
        Set(ByVal value As Integer)
            _IdTipoPasillo = value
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
    ''' <summary> Get / Set de Denominacion </summary>
    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(ByVal value As String)
            _Denominacion = value
        End Set
    End Property

#End Region

End Class
