''' <summary>
''' Holds a Double Distancia between two ids, IdPasilloO and IdPasilloD, together with Pasillo1 and
''' Pasillo2 texts. An optional-Object constructor builds the record, and plain properties read or
''' change it. Nothing and DBNull.Value arguments are skipped, leaving 0, 0.0 or Nothing. The class
''' never ties Pasillo1 or Pasillo2 to either id, so which text matches which id is left to callers.
''' </summary>
Public Class DistanciaPasilloPasilloBE
    Private _IdDistancia As Integer
    Private _IdPasilloO As Integer
    Private _IdPasilloD As Integer
    Private _Distancia As Double
    Private _Pasillo1 As String
    Private _Pasillo2 As String

    ''' <summary>
    ''' Ids are converted implicitly from Object, so a Long 7 becomes 7 while a text such as "A"
    ''' throws InvalidCastException. Distancia accepts any numeric argument and converts it to
    ''' Double.
    ''' </summary>
    Sub New(Optional ByRef IdDistancia As Object = Nothing, Optional ByRef IdPasilloO As Object = Nothing, Optional ByRef IdPasilloD As Object = Nothing, Optional ByRef Distancia As Object = Nothing, Optional ByRef Pasillo1 As Object = Nothing, Optional ByRef Pasillo2 As Object = Nothing)
        If Not IdDistancia Is Nothing Then
            If Not IdDistancia Is DBNull.Value Then Me._IdDistancia = IdDistancia
        End If
        If Not IdPasilloO Is Nothing Then
            If Not IdPasilloO Is DBNull.Value Then Me._IdPasilloO = IdPasilloO
        End If
        If Not IdPasilloD Is Nothing Then
            If Not IdPasilloD Is DBNull.Value Then Me._IdPasilloD = IdPasilloD
        End If
        If Not Distancia Is Nothing Then
            If Not Distancia Is DBNull.Value Then Me._Distancia = Distancia
        End If
        If Not Pasillo1 Is Nothing Then
            If Not Pasillo1 Is DBNull.Value Then Me._Pasillo1 = Pasillo1
        End If
        If Not Pasillo2 Is Nothing Then
            If Not Pasillo2 Is DBNull.Value Then Me._Pasillo2 = Pasillo2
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

    Public Property IdPasilloO() As Integer
        Get
            Return _IdPasilloO
        End Get
        Set(value As Integer)
            _IdPasilloO = value
        End Set
    End Property

    ''' <summary>
    ''' IdPasilloD may equal IdPasilloO, since no check rejects a record whose two ids are the same.
    ''' </summary>
    Public Property IdPasilloD() As Integer
        Get
            Return _IdPasilloD
        End Get
        Set(value As Integer)
            _IdPasilloD = value
        End Set
    End Property

    Public Property Distancia() As Double
        Get
            Return _Distancia
        End Get
        Set(value As Double)
            _Distancia = value
        End Set
    End Property

    Public Property Pasillo1() As String
        Get
            Return _Pasillo1
        End Get
        Set(value As String)
            _Pasillo1 = value
        End Set
    End Property

    Public Property Pasillo2() As String
        Get
            Return _Pasillo2
        End Get
        Set(value As String)
            _Pasillo2 = value
        End Set
    End Property
End Class
