''' <summary>
''' Links an audit order id to a task id and exposes the loaded task's date, description, user,
''' start and end times and state through read-only forwarding properties. The constructor fills
''' only the two ids and skips Nothing and DBNull.Value. Tarea must be assigned separately. Until
''' then, the string properties return String.Empty and the Date properties return the default Date
''' value.
''' </summary>
Public Class OrdenAuditoriaBE

    Private _IdOrdenAuditoria As Integer
    Private _IdTarea As Integer
    Private _Tarea As TareasBE

    ''' <summary>
    ''' Does not load Tarea; IdTarea and Tarea stay independent, so a caller must assign a task
    ''' whose id matches.
    ''' </summary>
    Public Sub New(Optional ByVal IdOrdenAuditoria As Object = Nothing, Optional ByVal IdTarea As Object = Nothing)
        If (IdOrdenAuditoria IsNot Nothing) Then
            If (IdOrdenAuditoria IsNot DBNull.Value) Then
                _IdOrdenAuditoria = CType(IdOrdenAuditoria, Integer)
            End If
        End If
        If (IdTarea IsNot Nothing) Then
            If (IdTarea IsNot DBNull.Value) Then
                _IdTarea = CType(IdTarea, Integer)
            End If
        End If
    End Sub

    Public Property IdOrdenAuditoria As Integer
        Set(value As Integer)
            _IdOrdenAuditoria = value
        End Set
        Get
            Return _IdOrdenAuditoria
        End Get
    End Property

    Public Property IdTarea As Integer
        Set(value As Integer)
            _IdTarea = value
        End Set
        Get
            Return _IdTarea
        End Get
    End Property

    ''' <summary>
    ''' Every read-only property below reads through this object, so they all change together when a
    ''' different task is assigned.
    ''' </summary>
    Public Property Tarea As TareasBE
        Set(value As TareasBE)
            _Tarea = value
        End Set
        Get
            Return _Tarea
        End Get
    End Property

    Public ReadOnly Property FechaCreacion As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.FechaCreacion
            End If

            ' Returning Nothing from a Date property yields the default Date value, not a null, so
            ' "no task" can only be detected by comparing against that default.
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Forwards the task's Denominacion, so the description shown is the task's name.
    ''' </summary>
    Public ReadOnly Property Descripcion As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Denominacion
            End If

            Return String.Empty
        End Get
    End Property
    Public ReadOnly Property Usuario As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Usuario
            End If

            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property HoraInicio As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraInicio
            End If

            ' Same default-Date result as FechaCreacion when no task is linked, so a missing start
            ' time and a missing task look the same.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property HoraFinal As Date
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.HoraFinal
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' State comes from the task; the audit order keeps no state of its own.
    ''' </summary>
    Public ReadOnly Property Estado As String
        Get
            If _Tarea IsNot Nothing Then
                Return _Tarea.Estado
            End If

            Return String.Empty
        End Get
    End Property


End Class
