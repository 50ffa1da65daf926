' Holds one outbound order row with its IdTarea and IdAlbaran values, plus optional AlbaranBE and
' TareasBE objects whose values it exposes through read-only shortcuts. Construct it first, then
' assign Albaran and Tarea. Until those are set, Documento returns an empty string, and the task
' shortcuts return an empty string or Date.MinValue.
Imports System.Data.Common

Public Class OrdenSalidaBE
    Private _IdOrdenSalida As Integer
    Private _IdTarea As Integer
    Private _IdAlbaran As Integer

    ''' <summary>
    ''' Each argument is an untyped Object. It is copied, with run-time conversion to Integer, only
    ''' when it is neither Nothing nor DBNull.Value, so a null IdAlbaran leaves the field at 0.
    ''' </summary>
    Public Sub New(Optional IdOrdenSalida = Nothing, Optional ByVal IdTarea = Nothing, Optional ByVal IdAlbaran = Nothing)
        If IdOrdenSalida IsNot Nothing Then If IdOrdenSalida IsNot DBNull.Value Then _IdOrdenSalida = IdOrdenSalida
        If IdTarea IsNot Nothing Then If IdTarea IsNot DBNull.Value Then _IdTarea = IdTarea
        If IdAlbaran IsNot Nothing Then If IdAlbaran IsNot DBNull.Value Then _IdAlbaran = IdAlbaran
    End Sub

    Public Property IdOrdenSalida As Integer
        Get
            Return _IdOrdenSalida
        End Get
        Set(value As Integer)
            _IdOrdenSalida = value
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

    Public Property IdAlbaran As Integer
        Get
            Return _IdAlbaran
        End Get
        Set(value As Integer)
            _IdAlbaran = value
        End Set
    End Property

    ''' <summary>
    ''' Set after construction and independent of IdAlbaran. Documento reads through it and returns
    ''' an empty string while it is Nothing.
    ''' </summary>
    Private _Albaran As AlbaranBE
    Public Property Albaran As AlbaranBE
        Get
            Return _Albaran
        End Get
        Set(value As AlbaranBE)
            _Albaran = value
        End Set
    End Property

    Public ReadOnly Property Documento As String
        Get
            If _Albaran IsNot Nothing Then
                Return _Albaran.Documento
            Else
                Return String.Empty
            End If
        End Get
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

    ''' <summary>
    ''' Date.MinValue marks an absent task for this shortcut and for the two time shortcuts. Test
    ''' for it before showing or subtracting these dates.
    ''' </summary>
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
