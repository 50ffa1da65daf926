''' <summary>
''' Holds a Double Distancia between an IdPasillo and an IdMuelle, along with Muelle and Pasillo
''' texts. An optional-Object constructor builds the record, and plain read-write properties expose
''' it. Arguments equal to Nothing or DBNull.Value are skipped, so their fields keep 0, 0.0 or
''' Nothing. No code links the ids to the texts or checks the distance.
''' </summary>
Public Class DistanciaPasilloMuelleBE
    Private _IdDistancia As Integer
    Private _IdPasillo As Integer
    Private _IdMuelle As Integer
    Private _Distancia As Double
    Private _Muelle As String
    Private _Pasillo As String

    Sub New(Optional ByRef IdDistancia As Object = Nothing, Optional ByRef IdPasillo As Object = Nothing, Optional ByRef IdMuelle As Object = Nothing, Optional ByRef Distancia As Object = Nothing, Optional ByRef Muelle As Object = Nothing, Optional ByRef Pasillo As Object = Nothing)
        If Not IdDistancia Is Nothing Then
            If Not IdDistancia Is DBNull.Value Then Me._IdDistancia = IdDistancia
        End If
        If Not IdPasillo Is Nothing Then
            If Not IdPasillo Is DBNull.Value Then Me._IdPasillo = IdPasillo
        End If
        If Not IdMuelle Is Nothing Then
            If Not IdMuelle Is DBNull.Value Then Me._IdMuelle = IdMuelle
        End If
        ' An Integer or Decimal argument is converted to Double, so 12 is stored as 12.0. A
        ' missing value leaves 0.0, which reads the same as a real zero distance.
        If Not Distancia Is Nothing Then
            If Not Distancia Is DBNull.Value Then Me._Distancia = Distancia
        End If
        If Not Muelle Is Nothing Then
            If Not Muelle Is DBNull.Value Then Me._Muelle = Muelle
        End If
        If Not Pasillo Is Nothing Then
            If Not Pasillo Is DBNull.Value Then Me._Pasillo = Pasillo
        End If
    End Sub

    Public Property IdDistancia() As Integer
        Get
            Return _IdDistancia
        End Get
        Set(value As Integer)
            _IdDistancia = value
        End Set
    End Property

    Public Property IdPasillo() As Integer
        Get
            Return _IdPasillo
        End Get
        Set(value As Integer)
            _IdPasillo = value
        End Set
    End Property

    Public Property IdMuelle() As Integer
        Get
            Return _IdMuelle
        End Get
        Set(value As Integer)
            _IdMuelle = value
        End Set
    End Property

    ''' <summary>
    ''' No sign or range check is made, so a negative value set here is kept and returned unchanged.
    ''' </summary>
    Public Property Distancia() As Double
        Get
            Return _Distancia
        End Get
        Set(value As Double)
            _Distancia = value
        End Set
    End Property

    Public Property Muelle() As String
        Get
            Return _Muelle
        End Get
        Set(value As String)
            _Muelle = value
        End Set
    End Property

    Public Property Pasillo() As String
        Get
            Return _Pasillo
        End Get
        Set(value As String)
            _Pasillo = value
        End Set
    End Property
End Class
