''' <summary>
''' Holds one audit row of stock, batch, date, state and location values as typed properties, filled
''' by the constructor from loosely typed arguments. Each argument is checked for Nothing and
''' DBNull.Value, and only when it holds something is it converted with CDec, CStr or CDate into the
''' property of the same name. Skipped arguments leave their property at its type default. The
''' properties are read-write, so callers can still change any value after construction.
''' </summary>
Public Class AuditSoporteAdmBE

    ''' <summary>
    ''' The parameters share the property names, so inside this body a bare name means the argument
    ''' and Me. is needed to reach the property; without Me. each line would assign the argument to
    ''' itself. A Nothing or DBNull.Value argument leaves the property at its default, so
    ''' ID_PALETA:=DBNull.Value and ID_PALETA:=0 both read back as 0D.
    ''' </summary>
    Public Sub New(Optional ID_AUDIT_SOPORTE_ADM As Object = Nothing,
                    Optional ID_PALETA As Object = Nothing,
                    Optional CODIGO As Object = Nothing,
                    Optional FECHA_CADUCIDAD As Object = Nothing,
                    Optional LOTE As Object = Nothing,
                    Optional PESO As Object = Nothing,
                    Optional CANTIDAD_INICIAL As Object = Nothing,
                    Optional STOCK As Object = Nothing,
                    Optional ESTADO As Object = Nothing,
                    Optional FECHA_ENTRADA As Object = Nothing,
                    Optional LOCALIZACION As Object = Nothing,
                    Optional CREADO_POR As Object = Nothing,
                    Optional NUEVO_ESTADO As Object = Nothing,
                    Optional NUEVO_ELIMINADO As Object = Nothing)

        If ID_AUDIT_SOPORTE_ADM IsNot Nothing AndAlso Not ID_AUDIT_SOPORTE_ADM Is DBNull.Value Then
            Me.ID_AUDIT_SOPORTE_ADM = CDec(ID_AUDIT_SOPORTE_ADM)
        End If
        If ID_PALETA IsNot Nothing AndAlso Not ID_PALETA Is DBNull.Value Then
            Me.ID_PALETA = CDec(ID_PALETA)
        End If
        If CODIGO IsNot Nothing AndAlso Not CODIGO Is DBNull.Value Then
            Me.CODIGO = CStr(CODIGO)
        End If
        ' CDate parses a string with the current culture. A value that cannot be parsed throws
        ' InvalidCastException rather than being skipped like a null.
        If FECHA_CADUCIDAD IsNot Nothing AndAlso Not FECHA_CADUCIDAD Is DBNull.Value Then
            Me.FECHA_CADUCIDAD = CDate(FECHA_CADUCIDAD)
        End If
        If LOTE IsNot Nothing AndAlso Not LOTE Is DBNull.Value Then
            Me.LOTE = CStr(LOTE)
        End If
        ' The weight is kept as text, so CStr of a numeric 12.5 gives "12.5" or "12,5" depending
        ' on the current culture.
        If PESO IsNot Nothing AndAlso Not PESO Is DBNull.Value Then
            Me.PESO = CStr(PESO)
        End If
        If CANTIDAD_INICIAL IsNot Nothing AndAlso Not CANTIDAD_INICIAL Is DBNull.Value Then
            Me.CANTIDAD_INICIAL = CDec(CANTIDAD_INICIAL)
        End If
        If STOCK IsNot Nothing AndAlso Not STOCK Is DBNull.Value Then
            Me.STOCK = CDec(STOCK)
        End If
        If ESTADO IsNot Nothing AndAlso Not ESTADO Is DBNull.Value Then
            Me.ESTADO = CStr(ESTADO)
        End If
        If FECHA_ENTRADA IsNot Nothing AndAlso Not FECHA_ENTRADA Is DBNull.Value Then
            Me.FECHA_ENTRADA = CDate(FECHA_ENTRADA)
        End If
        If LOCALIZACION IsNot Nothing AndAlso Not LOCALIZACION Is DBNull.Value Then
            Me.LOCALIZACION = CStr(LOCALIZACION)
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

    ''' <summary>
    ''' An unset Decimal reads as 0 and an unset Date reads as Date.MinValue, so a missing value
    ''' cannot be told apart from a real zero or from that date.
    ''' </summary>
    Public Property ID_AUDIT_SOPORTE_ADM As Decimal
    Public Property ID_PALETA As Decimal
    Public Property CODIGO As String
    Public Property FECHA_CADUCIDAD As Date
    Public Property LOTE As String
    Public Property PESO As String
    Public Property CANTIDAD_INICIAL As Decimal
    Public Property STOCK As Decimal
    Public Property ESTADO As String
    Public Property FECHA_ENTRADA As Date
    Public Property LOCALIZACION As String
    Public Property CREADO_POR As String
    Public Property NUEVO_ESTADO As String
    Public Property NUEVO_ELIMINADO As String

End Class
