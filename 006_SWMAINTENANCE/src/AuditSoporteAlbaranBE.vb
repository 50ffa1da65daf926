''' <summary>
''' Holds one audit row for a delivery document: its code, state, origin, location, driver, vehicle,
''' deletion flag and the new state and deletion values, all as typed properties. The constructor
''' takes each value as Object and converts it only when it is neither Nothing nor DBNull.Value. A
''' null input therefore leaves the property at its default instead of failing.
''' </summary>
Public Class AuditSoporteAlbaranBE

    ''' <summary>
    ''' Arguments bind by position in this order unless named, so inserting a parameter would shift
    ''' every positional caller; callers that pass named arguments are unaffected.
    ''' </summary>
    Public Sub New(Optional ID_AUDIT_SOPORTE_ALBARAN As Object = Nothing,
                   Optional CODIGO_ALBARAN As Object = Nothing,
                   Optional ESTADO As Object = Nothing,
                   Optional DOCUMENTO_ORIGEN As Object = Nothing,
                   Optional TIPO_ORIGEN As Object = Nothing,
                   Optional LOCALIZACION As Object = Nothing,
                   Optional CONDUCTOR As Object = Nothing,
                   Optional VEHICULO As Object = Nothing,
                   Optional ELIMINADO As Object = Nothing,
                   Optional CREADO_POR As Object = Nothing,
                   Optional NUEVO_ESTADO As Object = Nothing,
                   Optional NUEVO_ELIMINADO As Object = Nothing)

        ' CDec accepts numeric types and numeric strings, with "15" giving 15D. A non-numeric
        ' string throws InvalidCastException instead of leaving the property at 0.
        If ID_AUDIT_SOPORTE_ALBARAN IsNot Nothing AndAlso Not ID_AUDIT_SOPORTE_ALBARAN Is DBNull.Value Then
            Me.ID_AUDIT_SOPORTE_ALBARAN = CDec(ID_AUDIT_SOPORTE_ALBARAN)
        End If
        If CODIGO_ALBARAN IsNot Nothing AndAlso Not CODIGO_ALBARAN Is DBNull.Value Then
            Me.CODIGO_ALBARAN = CStr(CODIGO_ALBARAN)
        End If
        If ESTADO IsNot Nothing AndAlso Not ESTADO Is DBNull.Value Then
            Me.ESTADO = CStr(ESTADO)
        End If
        If DOCUMENTO_ORIGEN IsNot Nothing AndAlso Not DOCUMENTO_ORIGEN Is DBNull.Value Then
            Me.DOCUMENTO_ORIGEN = CStr(DOCUMENTO_ORIGEN)
        End If
        If TIPO_ORIGEN IsNot Nothing AndAlso Not TIPO_ORIGEN Is DBNull.Value Then
            Me.TIPO_ORIGEN = CStr(TIPO_ORIGEN)
        End If
        If LOCALIZACION IsNot Nothing AndAlso Not LOCALIZACION Is DBNull.Value Then
            Me.LOCALIZACION = CStr(LOCALIZACION)
        End If
        If CONDUCTOR IsNot Nothing AndAlso Not CONDUCTOR Is DBNull.Value Then
            Me.CONDUCTOR = CStr(CONDUCTOR)
        End If
        If VEHICULO IsNot Nothing AndAlso Not VEHICULO Is DBNull.Value Then
            Me.VEHICULO = CStr(VEHICULO)
        End If
        ' The deletion flag is stored as text, and its form depends on the incoming type:
        ' CStr(True) gives "True", while CStr(1) gives "1".
        If ELIMINADO IsNot Nothing AndAlso Not ELIMINADO Is DBNull.Value Then
            Me.ELIMINADO = CStr(ELIMINADO)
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

    Public Property ID_AUDIT_SOPORTE_ALBARAN As Decimal
    Public Property CODIGO_ALBARAN As String
    Public Property ESTADO As String
    Public Property DOCUMENTO_ORIGEN As String
    Public Property TIPO_ORIGEN As String
    Public Property LOCALIZACION As String
    Public Property CONDUCTOR As String
    Public Property VEHICULO As String
    ''' <summary>
    ''' Unset string properties stay Nothing, not an empty string, so readers must test for Nothing
    ''' before using them.
    ''' </summary>
    Public Property ELIMINADO As String
    Public Property CREADO_POR As String
    Public Property NUEVO_ESTADO As String
    Public Property NUEVO_ELIMINADO As String

End Class
