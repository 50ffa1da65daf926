''' <summary>
''' Holds one audit row with two Decimal identifiers and five text fields, filled by the
''' constructor. Each non-null argument is converted with CDec or CStr, and any Nothing or
''' DBNull.Value argument is skipped.
''' </summary>
Public Class AuditSoportePdpBE

    ''' <summary>
    ''' A skipped argument leaves its property at its default, which is 0D for the two identifiers
    ''' and Nothing for the text fields.
    ''' </summary>
    Public Sub New(Optional ID_AUDIT_SOPORTE_PDP As Object = Nothing,
                    Optional ID_PDP As Object = Nothing,
                    Optional ESTADO As Object = Nothing,
                    Optional CODIGO As Object = Nothing,
                    Optional CREADO_POR As Object = Nothing,
                    Optional NUEVO_ESTADO As Object = Nothing,
                    Optional NUEVO_ELIMINADO As Object = Nothing)

        If ID_AUDIT_SOPORTE_PDP IsNot Nothing AndAlso Not ID_AUDIT_SOPORTE_PDP Is DBNull.Value Then
            Me.ID_AUDIT_SOPORTE_PDP = CDec(ID_AUDIT_SOPORTE_PDP)
        End If
        ' For example, ID_PDP:=7 (an Integer) and ID_PDP:="7" both become 7D. ID_PDP:="x" throws
        ' InvalidCastException.
        If ID_PDP IsNot Nothing AndAlso Not ID_PDP Is DBNull.Value Then
            Me.ID_PDP = CDec(ID_PDP)
        End If
        If ESTADO IsNot Nothing AndAlso Not ESTADO Is DBNull.Value Then
            Me.ESTADO = CStr(ESTADO)
        End If
        If CODIGO IsNot Nothing AndAlso Not CODIGO Is DBNull.Value Then
            Me.CODIGO = CStr(CODIGO)
        End If
        If CREADO_POR IsNot Nothing AndAlso Not CREADO_POR Is DBNull.Value Then
            Me.CREADO_POR = CStr(CREADO_POR)
        End If
        If NUEVO_ESTADO IsNot Nothing AndAlso Not NUEVO_ESTADO Is DBNull.Value Then
            Me.NUEVO_ESTADO = CStr(NUEVO_ESTADO)
        End If
        If NUEVO_ELIMINADO IsNot Nothing AndAlso Not NUEVO_ELIMINADO Is DBNull.Value Then
            Me.NUEVO_ELIMINADO = CStr(NUEVO_ELIMINADO)
        End If
    End Sub

    Public Property ID_AUDIT_SOPORTE_PDP As Decimal
    Public Property ID_PDP As Decimal
    Public Property ESTADO As String
    Public Property CODIGO As String
    Public Property CREADO_POR As String
    Public Property NUEVO_ESTADO As String
    Public Property NUEVO_ELIMINADO As String

End Class
