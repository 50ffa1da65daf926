''' <summary>
''' Holds twelve values in auto-implemented properties, which are filled either directly or through
''' a constructor. The constructor takes every value as an untyped Object, so raw column values,
''' including DBNull, can be passed straight in. It copies each argument only when it is neither
''' Nothing nor DBNull.Value. Otherwise the property keeps its type default: a skipped Decimal reads
''' back as 0, a skipped DateTime as DateTime.MinValue and a skipped String as Nothing. After
''' construction, a stored zero cannot be told apart from a missing value.
''' </summary>
Public Class AuditSoporteTareasBE
    Public Property ID_AUDIT_SOPORTE_TAREAS As Decimal
    Public Property ID_TAREA As Decimal
    Public Property TIPO_TAREA As Decimal
    Public Property DENOMINACION As String
    Public Property USUARIO As String
    Public Property HORA_INICIO As DateTime
    Public Property HORA_FIN As DateTime
    Public Property ESTADO As String
    Public Property CREADO_POR As String
    Public Property FECHA_CREACION As DateTime
    Public Property NUEVO_ESTADO As String
    Public Property NUEVO_USUARIO As String
    Public Sub New(Optional ID_AUDIT_SOPORTE_TAREAS = Nothing, Optional ID_TAREA = Nothing, Optional TIPO_TAREA = Nothing _
                   , Optional DENOMINACION = Nothing, Optional USUARIO = Nothing, Optional HORA_INICIO = Nothing _
                   , Optional HORA_FIN = Nothing, Optional ESTADO = Nothing, Optional CREADO_POR = Nothing _
                   , Optional FECHA_CREACION = Nothing, Optional NUEVO_ESTADO = Nothing, Optional NUEVO_USUARIO = Nothing)

        If ID_AUDIT_SOPORTE_TAREAS IsNot Nothing AndAlso ID_AUDIT_SOPORTE_TAREAS IsNot DBNull.Value Then
            ' Me. is required because each parameter has the same name as its property; without it
            ' the line would assign the parameter to itself. The Object value is converted at run
            ' time, so a value that cannot become a Decimal throws InvalidCastException from New.
            Me.ID_AUDIT_SOPORTE_TAREAS = ID_AUDIT_SOPORTE_TAREAS
        End If
        If ID_TAREA IsNot Nothing AndAlso ID_TAREA IsNot DBNull.Value Then
            Me.ID_TAREA = ID_TAREA
        End If
        If TIPO_TAREA IsNot Nothing AndAlso TIPO_TAREA IsNot DBNull.Value Then
            Me.TIPO_TAREA = TIPO_TAREA
        End If
        If DENOMINACION IsNot Nothing AndAlso DENOMINACION IsNot DBNull.Value Then
            Me.DENOMINACION = DENOMINACION
        End If
        If USUARIO IsNot Nothing AndAlso USUARIO IsNot DBNull.Value Then
            Me.USUARIO = USUARIO
        End If
        If HORA_INICIO IsNot Nothing AndAlso HORA_INICIO IsNot DBNull.Value Then
            Me.HORA_INICIO = HORA_INICIO
        End If
        If HORA_FIN IsNot Nothing AndAlso HORA_FIN IsNot DBNull.Value Then
            Me.HORA_FIN = HORA_FIN
        End If
        If ESTADO IsNot Nothing AndAlso ESTADO IsNot DBNull.Value Then
            Me.ESTADO = ESTADO
        End If
        If CREADO_POR IsNot Nothing AndAlso CREADO_POR IsNot DBNull.Value Then
            Me.CREADO_POR = CREADO_POR
        End If
        If FECHA_CREACION IsNot Nothing AndAlso FECHA_CREACION IsNot DBNull.Value Then
            Me.FECHA_CREACION = FECHA_CREACION
        End If

        If NUEVO_ESTADO IsNot Nothing AndAlso NUEVO_ESTADO IsNot DBNull.Value Then
            Me.NUEVO_ESTADO = NUEVO_ESTADO
        End If
        If NUEVO_USUARIO IsNot Nothing AndAlso NUEVO_USUARIO IsNot DBNull.Value Then
            Me.NUEVO_USUARIO = NUEVO_USUARIO
        End If

    End Sub

End Class
