''' <summary>
''' Carries one audit row describing a stock move between an origin and a destination location, with
''' quantities before and after the move and text flags. These are auto-properties with no rules
''' between them. The constructor fills the properties from raw column values, skipping any that are
''' Nothing or DBNull.Value, so those keep their defaults: 0 for Decimal and Nothing for String.
''' After that every property can be set freely.
''' </summary>
Public Class AuditSalidasBE

    ''' <summary>
    ''' Numeric columns are Decimal, so a value such as 12.5 is kept exactly rather than rounded.
    ''' </summary>
    Public Property ID_AUDIT_SOPORTE_SALIDAS As Decimal
    Public Property CODIGO_PALETA_ORIGEN As String
    Public Property TIPO_LOCALIZACION_ORIGEN As String
    Public Property ID_LOCALIZACION_ORIGEN As Decimal
    Public Property CODIGO_PALETA_DESTINO As String
    Public Property TIPO_LOCALIZACION_DESTINO As String
    Public Property ID_LOCALIZACION_DESTINO As Decimal
    Public Property CANTIDAD_MOVER As Decimal
    Public Property CANTIDAD_PREPARADA As Decimal
    Public Property NUEVA_CANTIDAD_PREPARADA As Decimal
    Public Property PDP_REGISTRADO As String
    Public Property MOVIMIENTO_PICKING As String
    Public Property STOCK_ORIGEN As Decimal
    Public Property STOCK_DESTINO As Decimal
    Public Property MOVER As String
    Public Property NUEVA_ETIQUETA As String
    Public Property REDMINE_TICKET As String
    Public Property CREADO_POR As String

    ''' <summary>
    ''' Positional callers must follow this parameter order, not the property order above.
    ''' REDMINE_TICKET and CREADO_POR come before NUEVA_ETIQUETA here, so passing them in property
    ''' order would put values in the wrong properties.
    ''' </summary>
    Public Sub New(Optional ByRef ID_AUDIT_SOPORTE_SALIDAS As Object = Nothing,
                   Optional ByRef CODIGO_PALETA_ORIGEN As Object = Nothing,
                   Optional ByRef TIPO_LOCALIZACION_ORIGEN As Object = Nothing,
                   Optional ByRef ID_LOCALIZACION_ORIGEN As Object = Nothing,
                   Optional ByRef CODIGO_PALETA_DESTINO As Object = Nothing,
                   Optional ByRef TIPO_LOCALIZACION_DESTINO As Object = Nothing,
                   Optional ByRef ID_LOCALIZACION_DESTINO As Object = Nothing,
                   Optional ByRef CANTIDAD_MOVER As Object = Nothing,
                   Optional ByRef CANTIDAD_PREPARADA As Object = Nothing,
                   Optional ByRef NUEVA_CANTIDAD_PREPARADA As Object = Nothing,
                   Optional ByRef PDP_REGISTRADO As Object = Nothing,
                   Optional ByRef MOVIMIENTO_PICKING As Object = Nothing,
                   Optional ByRef STOCK_ORIGEN As Object = Nothing,
                   Optional ByRef STOCK_DESTINO As Object = Nothing,
                   Optional ByRef MOVER As Object = Nothing,
                   Optional ByRef REDMINE_TICKET As Object = Nothing,
                   Optional ByRef CREADO_POR As Object = Nothing,
                   Optional ByRef NUEVA_ETIQUETA As Object = Nothing)

        ' Me. is needed because each parameter has the same name as its property. An unqualified
        ' name would refer to the parameter, and since it is ByRef the value would go back into
        ' the caller's variable instead of this object.
        If Not ID_AUDIT_SOPORTE_SALIDAS Is Nothing AndAlso Not ID_AUDIT_SOPORTE_SALIDAS Is DBNull.Value Then Me.ID_AUDIT_SOPORTE_SALIDAS = ID_AUDIT_SOPORTE_SALIDAS
        If Not CODIGO_PALETA_ORIGEN Is Nothing AndAlso Not CODIGO_PALETA_ORIGEN Is DBNull.Value Then Me.CODIGO_PALETA_ORIGEN = CODIGO_PALETA_ORIGEN
        If Not TIPO_LOCALIZACION_ORIGEN Is Nothing AndAlso Not TIPO_LOCALIZACION_ORIGEN Is DBNull.Value Then Me.TIPO_LOCALIZACION_ORIGEN = TIPO_LOCALIZACION_ORIGEN
        If Not ID_LOCALIZACION_ORIGEN Is Nothing AndAlso Not ID_LOCALIZACION_ORIGEN Is DBNull.Value Then Me.ID_LOCALIZACION_ORIGEN = ID_LOCALIZACION_ORIGEN
        If Not CODIGO_PALETA_DESTINO Is Nothing AndAlso Not CODIGO_PALETA_DESTINO Is DBNull.Value Then Me.CODIGO_PALETA_DESTINO = CODIGO_PALETA_DESTINO
        If Not TIPO_LOCALIZACION_DESTINO Is Nothing AndAlso Not TIPO_LOCALIZACION_DESTINO Is DBNull.Value Then Me.TIPO_LOCALIZACION_DESTINO = TIPO_LOCALIZACION_DESTINO
        If Not ID_LOCALIZACION_DESTINO Is Nothing AndAlso Not ID_LOCALIZACION_DESTINO Is DBNull.Value Then Me.ID_LOCALIZACION_DESTINO = ID_LOCALIZACION_DESTINO
        ' Non-null arguments are converted at run time to the property type. A Double 3.25 becomes
        ' Decimal 3.25, while a non-numeric string throws InvalidCastException.
        If Not CANTIDAD_MOVER Is Nothing AndAlso Not CANTIDAD_MOVER Is DBNull.Value Then Me.CANTIDAD_MOVER = CANTIDAD_MOVER
        If Not CANTIDAD_PREPARADA Is Nothing AndAlso Not CANTIDAD_PREPARADA Is DBNull.Value Then Me.CANTIDAD_PREPARADA = CANTIDAD_PREPARADA
        If Not NUEVA_CANTIDAD_PREPARADA Is Nothing AndAlso Not NUEVA_CANTIDAD_PREPARADA Is DBNull.Value Then Me.NUEVA_CANTIDAD_PREPARADA = NUEVA_CANTIDAD_PREPARADA
        ' String properties take the argument's text form, so an Integer 5 passed here is stored
        ' as "5".
        If Not PDP_REGISTRADO Is Nothing AndAlso Not PDP_REGISTRADO Is DBNull.Value Then Me.PDP_REGISTRADO = PDP_REGISTRADO
        If Not MOVIMIENTO_PICKING Is Nothing AndAlso Not MOVIMIENTO_PICKING Is DBNull.Value Then Me.MOVIMIENTO_PICKING = MOVIMIENTO_PICKING
        If Not STOCK_ORIGEN Is Nothing AndAlso Not STOCK_ORIGEN Is DBNull.Value Then Me.STOCK_ORIGEN = STOCK_ORIGEN
        If Not STOCK_DESTINO Is Nothing AndAlso Not STOCK_DESTINO Is DBNull.Value Then Me.STOCK_DESTINO = STOCK_DESTINO
        If Not MOVER Is Nothing AndAlso Not MOVER Is DBNull.Value Then Me.MOVER = MOVER
        ' NUEVA_ETIQUETA is assigned before REDMINE_TICKET and CREADO_POR even though it is the
        ' last parameter; the order does not matter because each assignment is independent.
        If Not NUEVA_ETIQUETA Is Nothing AndAlso Not NUEVA_ETIQUETA Is DBNull.Value Then Me.NUEVA_ETIQUETA = NUEVA_ETIQUETA
        If Not REDMINE_TICKET Is Nothing AndAlso Not REDMINE_TICKET Is DBNull.Value Then Me.REDMINE_TICKET = REDMINE_TICKET
        If Not CREADO_POR Is Nothing AndAlso Not CREADO_POR Is DBNull.Value Then Me.CREADO_POR = CREADO_POR

    End Sub
End Class
