' Holds one incident record: its id, a type id, a related detail id, a quantity and the incident
' text, converted from loosely typed inputs such as database columns. The class only stores and
' exposes these values and has no derived properties.
Imports Oracle.DataAccess.Client ' ADD Oracle.DataAccess
Public Class IncidenciasPCKBE

#Region " Private Fields "
    Private _IdIncidencia As Int32
    Private _IdTipo As Int32
    Private _IdDetOPCK As Int32
    Private _Cantidad As String
    Private _Incidencia As String
#End Region '  Private Fields

#Region " Constructors / Destructors "
    ''' <summary>
    ''' An argument is stored only when it is neither Nothing nor DBNull.Value, so omitted values
    ''' leave 0 or Nothing. CInt rounds halves to even and throws InvalidCastException on
    ''' non-numeric text.
    ''' </summary>
    Public Sub New(Optional ByRef IdIncidencia As Object = Nothing, Optional ByRef IdTipo As Object = Nothing, Optional ByRef IdDetOPCK As Object = Nothing,
                    Optional ByRef Cantidad As Object = Nothing, Optional ByRef Incidencia As Object = Nothing)
        If Not IdIncidencia Is Nothing Then
            If Not IdIncidencia Is DBNull.Value Then
                _IdIncidencia = CInt(IdIncidencia)
            End If
        End If
        If Not IdTipo Is Nothing Then
            If Not IdTipo Is DBNull.Value Then
                _IdTipo = CInt(IdTipo)
            End If
        End If
        If Not IdDetOPCK Is Nothing Then
            If Not IdDetOPCK Is DBNull.Value Then
                _IdDetOPCK = CInt(IdDetOPCK)
            End If
        End If
        ' The quantity is kept as text. CStr formats a number with the current culture, so 2.5
        ' becomes "2,5" under a comma-decimal culture. Code that parses it back must use the same
        ' culture.
        If Not Cantidad Is Nothing Then
            If Not Cantidad Is DBNull.Value Then
                _Cantidad = CStr(Cantidad)
            End If
        End If
        If Not Incidencia Is Nothing Then
            If Not Incidencia Is DBNull.Value Then
                _Incidencia = CStr(Incidencia)
            End If
        End If
    End Sub
#End Region '  Constructors / Destructors

#Region " Public Properties "
    Public Property IdIncidencia() As Int32
        Get
            Return Me._IdIncidencia
        End Get
        Set(ByVal value As Int32)
            Me._IdIncidencia = value
        End Set
    End Property
    Public Property IdTipo() As Int32
        Get
            Return Me._IdTipo
        End Get
        Set(ByVal value As Int32)
            Me._IdTipo = value
        End Set
    End Property
    Public Property IdDetOPCK() As Int32
        Get
            Return Me._IdDetOPCK
        End Get
        Set(ByVal value As Int32)
            Me._IdDetOPCK = value
        End Set
    End Property
    ''' <summary>
    ''' Being a String, this accepts any text, and nothing here checks that the value is numeric.
    ''' </summary>
    Public Property Cantidad() As String
        Get
            Return Me._Cantidad
        End Get
        Set(ByVal value As String)
            Me._Cantidad = value
        End Set
    End Property
    Public Property Incidencia() As String
        Get
            Return Me._Incidencia
        End Get
        Set(ByVal value As String)
            Me._Incidencia = value
        End Set
    End Property
#End Region '  Public Properties


End Class
