' Holds a vehicle type: id, code, description, maximum weight, maximum volume and a billing
' threshold. It can be built two ways: from Optional values filtered for Nothing and DBNull.Value,
' or directly from the current row of an Oracle data reader using fixed TVH_ column names. Both
' paths leave unfilled fields at their defaults (0 or Nothing), and the properties read and write
' the fields without checks.
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Public Class TipoVehiculoBE

    Private _IdTipoVehiculo As Integer

    Private _Codigo As String

    Private _Descripcion As String

    Private _PesoMaximo As Double

    Private _VolumenMaximo As Double

    Private _TopeFacturacion As Double

    ''' <summary>
    ''' Uses the same null filtering as the reader constructor, but for values supplied by the
    ''' caller. The three Double fields accept any value that converts to a number.
    ''' </summary>
    Public Sub New(Optional ByRef IdTipoVehiculo = Nothing, Optional ByRef Codigo = Nothing, Optional ByRef Descripcion = Nothing, Optional ByRef PesoMaximo = Nothing, Optional ByRef VolumenMaximo = Nothing, Optional ByRef TopeFacturacion = Nothing)

        If IdTipoVehiculo IsNot Nothing Then
            If IdTipoVehiculo IsNot DBNull.Value Then
                _IdTipoVehiculo = IdTipoVehiculo
            End If
        End If

        If Codigo IsNot Nothing Then
            If Codigo IsNot DBNull.Value Then
                _Codigo = Codigo
            End If
        End If

        If Descripcion IsNot Nothing Then
            If Descripcion IsNot DBNull.Value Then
                _Descripcion = Descripcion
            End If
        End If

        If PesoMaximo IsNot Nothing Then
            If PesoMaximo IsNot DBNull.Value Then
                _PesoMaximo = PesoMaximo
            End If
        End If

        If VolumenMaximo IsNot Nothing Then
            If VolumenMaximo IsNot DBNull.Value Then
                _VolumenMaximo = VolumenMaximo
            End If
        End If

        If TopeFacturacion IsNot Nothing Then
            If TopeFacturacion IsNot DBNull.Value Then
                _TopeFacturacion = TopeFacturacion
            End If
        End If

    End Sub

    ''' <summary>
    ''' The reader must already be on a row, meaning Read has returned True, and its result set must
    ''' include all six TVH_ columns; a missing column name makes Item throw. The reader is only
    ''' read, never reassigned. Each nullable column is fetched twice, once for the DBNull test and
    ''' once for the value.
    ''' </summary>
    Public Sub New(ByRef reader As OracleDataReader)
        ' The id is read without a DBNull check, so the row must carry a non-null id; a null here
        ' fails conversion to Integer.
        _IdTipoVehiculo = reader.Item("TVH_ID_TIPO_VEHICULO")
        If reader.Item("TVH_CODIGO") IsNot DBNull.Value Then
            _Codigo = reader.Item("TVH_CODIGO")
        End If

        If reader.Item("TVH_DESCRIPCION") IsNot DBNull.Value Then
            _Descripcion = reader.Item("TVH_DESCRIPCION")
        End If

        If reader.Item("TVH_PESO_MAXIMO") IsNot DBNull.Value Then
            _PesoMaximo = reader.Item("TVH_PESO_MAXIMO")
        End If

        If reader.Item("TVH_VOLUMEN_MAXIMO") IsNot DBNull.Value Then
            _VolumenMaximo = reader.Item("TVH_VOLUMEN_MAXIMO")
        End If

        ' The column is TVH_TOPE_MIN_FACTURACION but the field is _TopeFacturacion; keep this
        ' mapping in mind when renaming either one.
        If reader.Item("TVH_TOPE_MIN_FACTURACION") IsNot DBNull.Value Then
            _TopeFacturacion = reader.Item("TVH_TOPE_MIN_FACTURACION")
        End If
    End Sub

    Public Property IdTipoVehiculo() As Integer
        Get
            Return _IdTipoVehiculo
        End Get
        Set(ByVal value As Integer)
            _IdTipoVehiculo = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    Public Property PesoMaximo() As Double
        Get
            Return _PesoMaximo
        End Get
        Set(ByVal value As Double)
            _PesoMaximo = value
        End Set
    End Property

    Public Property VolumenMaximo() As Double
        Get
            Return _VolumenMaximo
        End Get
        Set(ByVal value As Double)
            _VolumenMaximo = value
        End Set
    End Property


    Public Property TopeFacturacion() As Double
        Get
            Return _TopeFacturacion
        End Get
        Set(ByVal value As Double)
            _TopeFacturacion = value
        End Set
    End Property

End Class
