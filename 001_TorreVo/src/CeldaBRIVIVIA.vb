''' <summary>
''' Holds one grid cell's column, row and text value as plain properties, with no checks on what is
''' stored.
''' </summary>
Public Class CeldaBRIVIVIA    
    ''' <summary>
    ''' Column and row start at -1 so that an unset position differs from a real index, which counts
    ''' from 0.
    ''' </summary>
    Private _numColumna As Integer = -1
    Private _numFila As Integer = -1
    Private _strValor As String = String.Empty

    Property Columna() As Integer
        Get
            Return _numColumna
        End Get
        Set(ByVal value As Integer)
            _numColumna = value
        End Set
    End Property

    Property Fila() As Integer
        Get
            Return _numFila
        End Get
        Set(ByVal value As Integer)
            _numFila = value
        End Set
    End Property

    Property valor() As String
        Get
            Return _strValor
        End Get
        Set(ByVal value As String)
            _strValor = value
        End Set
    End Property
End Class
