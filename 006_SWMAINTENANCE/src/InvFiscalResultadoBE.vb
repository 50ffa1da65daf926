' Carries one result row as plain fields: a pallet id and code, Referencia, Descripcion, Um, a
' location id and its text, Saldo, UbicacionSaldo, five Conteo values, Resultado, Definitivo, Adc
' and a check flag. The constructor fills the fields from optional arguments, typically database
' column values, and skips any argument that is Nothing or DBNull, so those fields keep their
' defaults. After construction every field is read and written through plain properties, with no
' validation and no logic linking one field to another.
Imports System.ComponentModel

Public Class InvFiscalResultadoBE

#Region "Atributos"
    ''' <summary>
    ''' Integer fields start at 0 and String fields at Nothing; a field keeps that value whenever
    ''' the constructor receives Nothing or DBNull for it.
    ''' </summary>
    Dim _IdPaleta As Integer
    Dim _CodigoPaleta As String
    Dim _Referencia As String
    Dim _Descripcion As String
    Dim _Um As String
    Dim _IdUbicacion As Integer
    Dim _Ubicacion As String
    ''' <summary>
    ''' Saldo, the Conteo values, Resultado and Definitivo are Strings, so a numeric argument is
    ''' stored as its text form and any arithmetic on them must convert back first.
    ''' </summary>
    Dim _Saldo As String
    Dim _UbicacionSaldo As String
    Dim _Conteo1 As String
    Dim _Conteo2 As String
    Dim _Conteo3 As String
    Dim _Conteo4 As String
    Dim _Conteo5 As String
    Dim _Resultado As String
    Dim _Definitivo As String
    Dim _Adc As String
    ''' <summary>
    ''' _Check has no constructor parameter, so every new instance starts with False here until Chk
    ''' is set.
    ''' </summary>
    Dim _Check As Boolean
#End Region
#Region "Propiedades"

    ''' <summary>
    ''' Arguments bind by position in this order, where UbicacionSaldo comes before Saldo, unlike
    ''' the field order; a positional caller that swaps them puts each value in the other field,
    ''' which passing by name avoids. The ByRef arguments are only read, never written back.
    ''' </summary>
    Public Sub New(Optional ByRef IdPaleta As Object = Nothing, Optional ByRef CodigoPaleta As Object = Nothing, Optional ByRef Referencia As Object = Nothing, Optional ByRef Descripcion As Object = Nothing, Optional ByRef Um As Object = Nothing, Optional ByRef IdUbicacion As Object = Nothing, Optional ByRef Ubicacion As Object = Nothing, Optional ByRef UbicacionSaldo As Object = Nothing, Optional ByRef Saldo As Object = Nothing, Optional ByRef Conteo1 As Object = Nothing, Optional ByRef Conteo2 As Object = Nothing, Optional ByRef Conteo3 As Object = Nothing, Optional ByRef Conteo4 As Object = Nothing, Optional ByRef Conteo5 As Object = Nothing, Optional ByRef Resultado As Object = Nothing, Optional ByRef Definitivo As Object = Nothing, Optional ByRef Adc As Object = Nothing)
        ' Each line applies the same two guards: a Nothing argument or DBNull.Value leaves the
        ' field at its default. Otherwise the Object is converted implicitly to the field's type,
        ' so for IdPaleta a Double 4.5 becomes 4 and 5.5 becomes 6 (rounding half to even), and
        ' text that is not numeric throws InvalidCastException.
        If Not IsNothing(IdPaleta) Then If Not IdPaleta Is DBNull.Value Then _IdPaleta = IdPaleta
        If Not IsNothing(CodigoPaleta) Then If Not CodigoPaleta Is DBNull.Value Then _CodigoPaleta = CodigoPaleta
        If Not IsNothing(Referencia) Then If Not Referencia Is DBNull.Value Then _Referencia = Referencia
        If Not IsNothing(Descripcion) Then If Not Descripcion Is DBNull.Value Then _Descripcion = Descripcion
        If Not IsNothing(Um) Then If Not Um Is DBNull.Value Then _Um = Um
        If Not IsNothing(IdUbicacion) Then If Not IdUbicacion Is DBNull.Value Then _IdUbicacion = IdUbicacion
        If Not IsNothing(Ubicacion) Then If Not Ubicacion Is DBNull.Value Then _Ubicacion = Ubicacion
        If Not IsNothing(Saldo) Then If Not Saldo Is DBNull.Value Then _Saldo = Saldo
        If Not IsNothing(UbicacionSaldo) Then If Not UbicacionSaldo Is DBNull.Value Then _UbicacionSaldo = UbicacionSaldo
        If Not IsNothing(Conteo1) Then If Not Conteo1 Is DBNull.Value Then _Conteo1 = Conteo1
        If Not IsNothing(Conteo2) Then If Not Conteo2 Is DBNull.Value Then _Conteo2 = Conteo2
        If Not IsNothing(Conteo3) Then If Not Conteo3 Is DBNull.Value Then _Conteo3 = Conteo3
        If Not IsNothing(Conteo4) Then If Not Conteo4 Is DBNull.Value Then _Conteo4 = Conteo4
        If Not IsNothing(Conteo5) Then If Not Conteo5 Is DBNull.Value Then _Conteo5 = Conteo5
        If Not IsNothing(Resultado) Then If Not Resultado Is DBNull.Value Then _Resultado = Resultado
        If Not IsNothing(Definitivo) Then If Not Definitivo Is DBNull.Value Then _Definitivo = Definitivo
        If Not IsNothing(Adc) Then If Not Adc Is DBNull.Value Then _Adc = Adc
    End Sub

    Property IdPaleta As Integer
        Get
            Return _IdPaleta
        End Get
        Set(value As Integer)
            _IdPaleta = value
        End Set
    End Property

    Property CodigoPaleta As String
        Get
            Return _CodigoPaleta
        End Get
        Set(value As String)
            _CodigoPaleta = value
        End Set
    End Property

    Property Referencia As String
        Get
            Return _Referencia
        End Get
        Set(value As String)
            _Referencia = value
        End Set
    End Property

    Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            _Descripcion = value
        End Set
    End Property

    Property UbicacionSaldo As String
        Get
            Return _UbicacionSaldo
        End Get
        Set(value As String)
            _UbicacionSaldo = value
        End Set
    End Property

    Property IdUbicacion As Integer
        Get
            Return _IdUbicacion
        End Get
        Set(value As Integer)
            _IdUbicacion = value
        End Set
    End Property
    Property Ubicacion As String
        Get
            Return _Ubicacion
        End Get
        Set(value As String)
            _Ubicacion = value
        End Set
    End Property

    Property Saldo As String
        Get
            Return _Saldo
        End Get
        Set(value As String)
            _Saldo = value
        End Set
    End Property

    Property Conteo1 As String
        Get
            Return _Conteo1
        End Get
        Set(value As String)
            _Conteo1 = value
        End Set
    End Property

    Property Conteo2 As String
        Get
            Return _Conteo2
        End Get
        Set(value As String)
            _Conteo2 = value
        End Set
    End Property

    Property Conteo3 As String
        Get
            Return _Conteo3
        End Get
        Set(value As String)
            _Conteo3 = value
        End Set
    End Property

    Property Conteo4 As String
        Get
            Return _Conteo4
        End Get
        Set(value As String)
            _Conteo4 = value
        End Set
    End Property

    Property Conteo5 As String
        Get
            Return _Conteo5
        End Get
        Set(value As String)
            _Conteo5 = value
        End Set
    End Property

    Property Um As String
        Get
            Return _Um
        End Get
        Set(value As String)
            _Um = value
        End Set
    End Property
    Property Resultado As String
        Get
            Return _Resultado
        End Get
        Set(value As String)
            _Resultado = value
        End Set
    End Property
    Property Definitivo As String
        Get
            Return _Definitivo
        End Get
        Set(value As String)
            _Definitivo = value
        End Set
    End Property
    Property Adc As String
        Get
            Return _Adc
        End Get
        Set(value As String)
            _Adc = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes _Check under the name Chk, so any binding or caller must use Chk rather than Check.
    ''' </summary>
    Property Chk As Boolean
        Get
            Return _Check
        End Get
        Set(value As Boolean)
            Me._Check = value
        End Set
    End Property

    ''' <summary>
    ''' Yields the same value as IdUbicacion, so it is 0 when no location id reached the constructor
    ''' or the setter.
    ''' </summary>
    ReadOnly Property UbicacionInt As Integer
        Get
            Try
                Return _IdUbicacion
            Catch ex As Exception
                Return _Ubicacion
            End Try
        End Get
    End Property
#End Region

End Class
