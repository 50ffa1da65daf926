''' <summary>
''' Holds a pallet type: id, code, name, and height and width as Double values. The constructor
''' copies each optional argument that is neither Nothing nor DBNull.Value and converts the two
''' measures to Double. Besides plain get/set properties, Dimesiones builds display text from the
''' two measures and returns it only when both are non-zero.
''' </summary>
Public Class TipoPaletaBE
#Region "Campos"

    Private _IdTipoPaleta As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Altura As Double
    Private _Anchura As Double

#End Region

#Region "Constructor"
    Public Sub New(Optional ByRef IdTipoPaleta = Nothing, _
                   Optional ByRef Codigo = Nothing, _
                   Optional ByRef Denominacion = Nothing, _
                   Optional ByRef Altura = Nothing, _
                   Optional ByRef Anchura = Nothing)
        If IdTipoPaleta IsNot Nothing AndAlso IdTipoPaleta IsNot DBNull.Value Then
            _IdTipoPaleta = IdTipoPaleta
        End If
        If Codigo IsNot Nothing AndAlso Codigo IsNot DBNull.Value Then
            _Codigo = Codigo
        End If
        If Denominacion IsNot Nothing AndAlso Denominacion IsNot DBNull.Value Then
            _Denominacion = Denominacion
        End If
        ' The argument is converted to Double when assigned, so integer or numeric-text values are
        ' accepted. Text that cannot be parsed throws from the constructor.
        If Altura IsNot Nothing AndAlso Altura IsNot DBNull.Value Then
            _Altura = Altura
        End If

        If Anchura IsNot Nothing AndAlso Anchura IsNot DBNull.Value Then
            _Anchura = Anchura
        End If
    End Sub
#End Region


#Region "Propiedades"

    ''' <summary> Get / Set de Id Tipo Paleta</summary>
    Public Property IdTipoPaleta() As Integer
        Get
            Return _IdTipoPaleta
        End Get
        Set(ByVal value As Integer)
            _IdTipoPaleta = value
        End Set
    End Property

    ''' <summary> Get / Set de Codigo </summary>
    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    ''' <summary> Get / Set de Altura</summary>
    Public Property Altura() As Double
        Get
            Return _Altura
        End Get
        Set(ByVal value As Double)
            _Altura = value
        End Set
    End Property
    ''' <summary> Get / Set de Anchura</summary>
    Public Property Anchura() As Double
        Get
            Return _Anchura
        End Get
        Set(ByVal value As Double)
            _Anchura = value
        End Set
    End Property

    ''' <summary> Devuelve las Dimensiones de anchura y altura en formato (AxH) </summary>
    Public ReadOnly Property Dimesiones() As String
        Get
            ' Both measures must be non-zero: Anchura 1.2 with Altura 0.8 gives "(1.2 x 0.8)",
            ' while Altura 0 gives an empty string. The numbers are turned into text with the
            ' current culture, so the decimal separator follows the machine's settings.
            If _Anchura <> 0 And _Altura <> 0 Then
                Return "(" & _Anchura & " x " & _Altura & ")"
            Else : Return ""
            End If
        End Get
    End Property

#End Region
End Class
