''' <summary>
''' Holds a TiposTerminales entry with id, Codigo and Denominacion, and gives two text forms of it
''' for display. The constructor keeps only arguments that are neither Nothing nor DBNull.Value. Its
''' parameters are ByRef but only read, so callers' variables are left unchanged.
''' </summary>
Public Class TiposTerminalesBE
    Private _IdTipoTerminal As Integer
    Private _Codigo As String
    Private _Denominacion As String


    Sub New(Optional ByRef IdTipoTerminal As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing)

        If Not IsNothing(IdTipoTerminal) Then
            If IdTipoTerminal IsNot DBNull.Value Then _IdTipoTerminal = IdTipoTerminal
        End If
        If Not IsNothing(Codigo) Then
            If Codigo IsNot DBNull.Value Then _Codigo = Codigo
        End If
        If Not IsNothing(Denominacion) Then
            If Denominacion IsNot DBNull.Value Then _Denominacion = Denominacion
        End If
    End Sub

    Public Property IdTipoTerminal As Integer
        Get
            Return _IdTipoTerminal
        End Get
        Set(value As Integer)
            _IdTipoTerminal = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            _Denominacion = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the bare Denominacion, which is Nothing if it was never set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Denominacion
    End Function

    Public ReadOnly Property Descriptor As String
        Get
            Dim tx As String = ""
            ' _Codigo <> "" is also False for Nothing, so the prefix is skipped when there is no
            ' code. Codigo "T1" with Denominacion "Scanner" gives "T1 Scanner", while Codigo
            ' Nothing gives just "Scanner".
            If _Codigo <> "" Then
                tx = _Codigo & " "
            End If
            tx &= _Denominacion

            Return tx
        End Get
    End Property

End Class
