''' <summary>
''' Pallet movement type record that uses auto-properties instead of explicit backing fields.
''' </summary>
Public Class TMovimientosPaletasBE


    ''' <summary>
    ''' Identificador del tipo de movimiento
    ''' </summary>
    ''' <value>Identificador del tipo de movimiento</value>
    ''' <returns>Identificador del tipo de movimiento</returns>
    Public Property IdTipoMovimiento As Integer
    ''' <summary>
    ''' Código del tipo de movmiento
    ''' </summary>
    ''' <value>Codigo del tipo de movimiento</value>
    ''' <returns>Codigo del tipo de movimiento</returns>
    Public Property Codigo As String
    ''' <summary>
    ''' Denominacion del tipo de movimiento
    ''' </summary>
    ''' <value>Denominacion del tipo de movimiento</value>
    ''' <returns>Denominacion del tipo de movimiento</returns>
    Public Property Denominacion As String
    ''' <summary>
    ''' Naturaleza del tipo de movimiento
    ''' </summary>
    ''' <value>Naturaleza del tipo de movimiento</value>
    ''' <returns>Naturaleza del tipo de movimiento</returns>
    Public Property Naturaleza As Integer

    ''' <summary>
    ''' The constructor writes the backing fields that VB generates for the auto-properties, such as
    ''' _Codigo for Codigo. Renaming a property renames its field, so these assignments must be
    ''' renamed with it.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoMovimiento = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Denominacion = Nothing, Optional ByRef Naturaleza = Nothing)

        ' Nothing or DBNull leaves the value at its default: 0 for the id and Naturaleza, Nothing
        ' for the texts.
        If IdTipoMovimiento IsNot Nothing Then
            If IdTipoMovimiento IsNot DBNull.Value Then
                _IdTipoMovimiento = IdTipoMovimiento
            End If
        End If


        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Denominacion IsNot Nothing Then
            If Denominacion IsNot DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If

        If Naturaleza IsNot Nothing Then
            If Naturaleza IsNot DBNull.Value Then
                _Naturaleza = Naturaleza
            End If
        End If

    End Sub

End Class
