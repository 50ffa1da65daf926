''' <summary>
''' Carries one picking order row and an optional attached TareasBE. The constructor takes untyped
''' optional values and copies each one only when it is neither Nothing nor DBNull.Value, converting
''' it at run time to the field's type, so missing columns leave 0 or Nothing. The task is assigned
''' afterwards through Tarea. Until it is set, FechaCreacion, HoraInicio and HoraFinal return
''' Date.MinValue, while Usuario and Estado return an empty string. IdTarea and Tarea are stored
''' separately, and this class does not keep them in step.
''' </summary>
Public Class OrdenPickingBE
    Private _IdOrdenPicking As Integer
    Private _IdTarea As Integer
    Private _Tipo As String
    Private _Lineas As Integer
    Private _CodigoDestino As String
    Private _IdDestino As Integer

    Public Sub New(Optional IdOrdenPicking = Nothing, Optional ByVal IdTarea = Nothing, Optional ByVal Tipo = Nothing,
                   Optional ByVal Lineas = Nothing, Optional ByVal CodigoDestino = Nothing, Optional ByVal IdDestino = Nothing)
        If IdOrdenPicking IsNot Nothing Then If IdOrdenPicking IsNot DBNull.Value Then _IdOrdenPicking = IdOrdenPicking
        If IdTarea IsNot Nothing Then If IdTarea IsNot DBNull.Value Then _IdTarea = IdTarea
        If Tipo IsNot Nothing Then If Tipo IsNot DBNull.Value Then _Tipo = Tipo
        If Lineas IsNot Nothing Then If Lineas IsNot DBNull.Value Then _Lineas = Lineas
        If CodigoDestino IsNot Nothing Then If CodigoDestino IsNot DBNull.Value Then _CodigoDestino = CodigoDestino
        If IdDestino IsNot Nothing Then If IdDestino IsNot DBNull.Value Then _IdDestino = IdDestino
    End Sub

    Public Property IdOrdenPicking As Integer
        Get
            Return _IdOrdenPicking
        End Get
        Set(value As Integer)
            _IdOrdenPicking = value
        End Set
    End Property

    Public Property IdTarea As Integer
        Get
            Return _IdTarea
        End Get
        Set(value As Integer)
            _IdTarea = value
        End Set
    End Property

    Public Property Tipo As String
        Get
            Return _Tipo
        End Get
        Set(value As String)
            _Tipo = value
        End Set
    End Property

    Public Property Lineas As Integer
        Get
            Return _Lineas
        End Get
        Set(value As Integer)
            _Lineas = value
        End Set
    End Property

    Public Property CodigoDestino As String
        Get
            Return _CodigoDestino
        End Get
        Set(value As String)
            _CodigoDestino = value
        End Set
    End Property

    Public Property IdDestino As Integer
        Get
            Return _IdDestino
        End Get
        Set(value As Integer)
            _IdDestino = value
        End Set
    End Property

    Private _Tarea As TareasBE
    Public Property Tarea As TareasBE
        Get
            Return _Tarea
        End Get

        Set(value As TareasBE)
            _Tarea = value
        End Set
    End Property

    Public ReadOnly Property FechaCreacion As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.FechaCreacion
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property Usuario As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Usuario
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public ReadOnly Property HoraInicio As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraInicio
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property HoraFinal As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraFinal
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public ReadOnly Property Estado As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Estado
            Else
                Return String.Empty
            End If
        End Get
    End Property

End Class
