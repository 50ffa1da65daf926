''' <summary>
''' Carries one record holding owner and product ids, a date, two Double values, a creator and a
''' creation date, filled by a constructor that skips Nothing and DBNull.Value arguments. Referencia
''' and Descripcion read through a ProductoBE that callers attach after construction, and give
''' String.Empty while none is attached.
''' </summary>
Public Class ValorizacionProductoBE

    ''' <summary>
    ''' Missing dates stay at DateTime.MinValue and missing Double values at 0, so callers cannot
    ''' tell an absent column from a real minimum date or zero.
    ''' </summary>
    Public Sub New(Optional ByRef Id As Object = Nothing, Optional ByRef IdPropietario As Object = Nothing, Optional ByRef Fecha As Object = Nothing, Optional ByRef IdProducto As Object = Nothing, Optional ByRef ValorAnterior As Object = Nothing, Optional ByRef ValorNuevo As Object = Nothing, Optional ByRef CreadoPor As Object = Nothing, Optional ByRef FechaCreacion As Object = Nothing)

        If Not Id Is Nothing Then
            If Not Id Is DBNull.Value Then
                _Id = Id
            End If
        End If
        If Not IdPropietario Is Nothing Then
            If Not IdPropietario Is DBNull.Value Then
                _IdPropietario = IdPropietario
            End If
        End If
        ' Fecha converts late-bound, so a DateTime or a date string the current culture can parse
        ' is accepted, while other text throws.
        If Not Fecha Is Nothing Then
            If Not Fecha Is DBNull.Value Then
                _Fecha = Fecha
            End If
        End If
        If Not IdProducto Is Nothing Then
            If Not IdProducto Is DBNull.Value Then
                _IdProducto = IdProducto
            End If
        End If
        ' ValorAnterior and ValorNuevo are Double, so a Decimal argument is converted and may lose
        ' digits beyond about fifteen significant ones.
        If Not ValorAnterior Is Nothing Then
            If Not ValorAnterior Is DBNull.Value Then
                _ValorAnterior = ValorAnterior
            End If
        End If
        If Not ValorNuevo Is Nothing Then
            If Not ValorNuevo Is DBNull.Value Then
                _ValorNuevo = ValorNuevo
            End If
        End If
        ' CreadoPor is a String, so a non-text argument is stored as its text form.
        If Not CreadoPor Is Nothing Then
            If Not CreadoPor Is DBNull.Value Then
                _CreadoPor = CreadoPor
            End If
        End If
        If Not FechaCreacion Is Nothing Then
            If Not FechaCreacion Is DBNull.Value Then
                _FechaCreacion = FechaCreacion
            End If
        End If

    End Sub

    Public Property Id As Integer

    Public Property IdPropietario As Integer

    Public Property Fecha As DateTime

    Public Property IdProducto As Integer

    Public Property ValorAnterior As Double

    Public Property ValorNuevo As Double

    Public Property CreadoPor As String

    Public Property FechaCreacion As DateTime

    Public Property Producto As ProductoBE

    ' =============================================================================
    ' PROPIEDADES CALCULADAS
    ' =============================================================================

    Public ReadOnly Property Referencia As String
        Get
            ' Unlike the descriptor properties of the other entities, a missing product gives an
            ' empty string rather than placeholder text.
            If _Producto IsNot Nothing Then
                Return _Producto.Referencia
            End If
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property Descripcion As String
        Get
            ' Same rule as Referencia: the value comes from the attached ProductoBE each time it
            ' is read, so it follows any later change to that object.
            If _Producto IsNot Nothing Then
                Return _Producto.Descripcion
            End If
            Return String.Empty
        End Get
    End Property

End Class
