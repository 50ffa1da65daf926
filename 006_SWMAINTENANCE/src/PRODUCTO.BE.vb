''' <summary>
''' Product record with stock limits for the warehouse and picking areas. The Id fields and the
''' related Propietario, TipoProducto, UmManejo and UmEmpaque objects are set separately and never
''' kept in step.
''' </summary>
Public Class ProductoBE

    ''' <summary>
    ''' Integer fields start at 0, so a product created without an IdProducto argument reports 0,
    ''' and callers cannot tell that apart from an explicit id of 0.
    ''' </summary>
    Private _IdProducto As Integer
    ''' <summary>
    ''' String fields start as Nothing rather than "", so Referencia and Descripcion return Nothing
    ''' until a value is passed to the constructor or set.
    ''' </summary>
    Private _Referencia, _Descripcion As String
    Private _IdPropietario, _IdTipoProducto As Integer
    ''' <summary>
    ''' The bar codes are held as text. If a caller passes a number instead of a string, CStr
    ''' formats that number, so any leading zeros are already gone before the value is stored.
    ''' </summary>
    Private _Ean13, _Ean14 As String
    ''' <summary>
    ''' These unit ids sit beside the UmManejo and UmEmpaque objects further down. Changing one id
    ''' here does not reload or clear the matching object.
    ''' </summary>
    Private _IdUmManejo, _IdUmEmpaque As Integer
    ''' <summary>
    ''' Stored as Double, so costs are binary floating-point values, and adding many of them
    ''' together can drift by small amounts.
    ''' </summary>
    Private _CostoPromedio As Double
    ''' <summary>
    ''' Both start at 0.0 when not supplied. Nothing in this class reads them, so any conversion
    ''' arithmetic that uses them happens in the caller.
    ''' </summary>
    Private _Embalaje, _FactorConversion As Double
    ''' <summary>
    ''' These five values are stored as strings. The weighing, serial and lot values are whatever
    ''' text the caller supplies, and the two dates hold formatted text rather than Date values.
    ''' </summary>
    Private _ControlPesaje, _NumerosSerie, _Lote, _FechaFabricacion, _FechaCaducidad As String
    ''' <summary>
    ''' A fractional argument such as 12.4 is rounded to 12 by the constructor's CInt.
    ''' </summary>
    Private _CajasPaleta As Integer
    ''' <summary>
    ''' Estado is free text. The class attaches no meaning to particular values, so any comparison
    ''' against it lives with the caller.
    ''' </summary>
    Private _SKU, _Estado As String
    ''' <summary>
    ''' The class never increments this value, so whatever is passed or set is exactly what is
    ''' reported.
    ''' </summary>
    Private _Version As Integer
    ''' <summary>
    ''' As with the other Integer fields, 0 stands both for a value that was not supplied and for a
    ''' real zero.
    ''' </summary>
    Private _RangoAdmision As Integer
    ''' <summary>
    ''' Nothing here requires a minimum to stay at or below its maximum, so any pair of values is
    ''' accepted.
    ''' </summary>
    Private _StockMinAlmacen, _StockMaxAlmacen, _StockMinPicking, _StockMaxPicking As Integer

#Region "Constructores BE"

    ''' <summary>
    ''' Parameters are positional, and FechaCaducidad comes before FechaFabricacion, the reverse of
    ''' the field declaration. Callers passing arguments by position must follow this order.
    ''' </summary>
    Public Sub New(Optional ByVal IdProducto = Nothing, Optional ByVal Referencia = Nothing, Optional ByVal Descripcion = Nothing, _
                   Optional ByVal IdPropietario = Nothing, Optional ByVal IdTipoProducto = Nothing, Optional ByVal Ean13 = Nothing, Optional ByVal Ean14 = Nothing, _
                   Optional ByVal IdUmManejo = Nothing, Optional ByVal IdUmEmpaque = Nothing, Optional ByVal CostoPromedio = Nothing, Optional ByVal Embalaje = Nothing, _
                   Optional ByVal FactorConversion = Nothing, Optional ByVal ControlPesaje = Nothing, Optional ByVal NumerosSerie = Nothing, Optional ByVal Lote = Nothing, _
                   Optional ByVal FechaCaducidad = Nothing, Optional ByVal FechaFabricacion = Nothing, Optional ByVal CajasPaleta = Nothing, Optional ByVal SKU = Nothing, _
                   Optional ByVal Estado = Nothing, Optional ByVal Version = Nothing, Optional ByVal RangoAdmision = Nothing, _
                   Optional ByVal StockMinAlmacen = Nothing, Optional ByVal StockMaxAlmacen = Nothing, Optional ByVal StockMinPicking = Nothing, Optional ByVal StockMaxPicking = Nothing)
        ' A Nothing or DBNull argument leaves the default. CInt rounds fractions to the nearest
        ' even integer, so 2.5 becomes 2 and 3.5 becomes 4, and it throws OverflowException
        ' outside the Int32 range.
        If Not (IdProducto Is Nothing) Then If Not (IdProducto Is DBNull.Value) Then _IdProducto = CInt(IdProducto)
        ' CStr turns non-string arguments into text, so a numeric 100 becomes "100" and a Boolean
        ' True becomes "True".
        If Not (Referencia Is Nothing) Then If Not (Referencia Is DBNull.Value) Then _Referencia = CStr(Referencia)
        If Not (Descripcion Is Nothing) Then If Not (Descripcion Is DBNull.Value) Then _Descripcion = CStr(Descripcion)
        ' A string argument such as "15" is parsed by CInt. Text that is not numeric throws
        ' InvalidCastException instead of leaving the default.
        If Not (IdPropietario Is Nothing) Then If Not (IdPropietario Is DBNull.Value) Then _IdPropietario = CInt(IdPropietario)
        If Not (IdTipoProducto Is Nothing) Then If Not (IdTipoProducto Is DBNull.Value) Then _IdTipoProducto = CInt(IdTipoProducto)
        If Not (Ean13 Is Nothing) Then If Not (Ean13 Is DBNull.Value) Then _Ean13 = CStr(Ean13)
        If Not (Ean14 Is Nothing) Then If Not (Ean14 Is DBNull.Value) Then _Ean14 = CStr(Ean14)
        If Not (IdUmManejo Is Nothing) Then If Not (IdUmManejo Is DBNull.Value) Then _IdUmManejo = CInt(IdUmManejo)
        If Not (IdUmEmpaque Is Nothing) Then If Not (IdUmEmpaque Is DBNull.Value) Then _IdUmEmpaque = CInt(IdUmEmpaque)
        ' CDbl turns decimal values into Double, so an exact decimal may pick up a small binary
        ' rounding error.
        If Not (CostoPromedio Is Nothing) Then If Not (CostoPromedio Is DBNull.Value) Then _CostoPromedio = CDbl(CostoPromedio)
        If Not (Embalaje Is Nothing) Then If Not (Embalaje Is DBNull.Value) Then _Embalaje = CDbl(Embalaje)
        If Not (FactorConversion Is Nothing) Then If Not (FactorConversion Is DBNull.Value) Then _FactorConversion = CDbl(FactorConversion)
        ' A Boolean argument is stored as the text "True" or "False", so later comparisons against
        ' this field must use those exact strings.
        If Not (ControlPesaje Is Nothing) Then If Not (ControlPesaje Is DBNull.Value) Then _ControlPesaje = CStr(ControlPesaje)
        If Not (NumerosSerie Is Nothing) Then If Not (NumerosSerie Is DBNull.Value) Then _NumerosSerie = CStr(NumerosSerie)
        If Not (Lote Is Nothing) Then If Not (Lote Is DBNull.Value) Then _Lote = CStr(Lote)
        ' Dates are kept as text. CStr on a Date uses the current culture's format, so the same
        ' date can give different strings on differently configured machines.
        If Not (FechaCaducidad Is Nothing) Then If Not (FechaCaducidad Is DBNull.Value) Then _FechaCaducidad = CStr(FechaCaducidad)
        If Not (FechaFabricacion Is Nothing) Then If Not (FechaFabricacion Is DBNull.Value) Then _FechaFabricacion = CStr(FechaFabricacion)
        If Not (CajasPaleta Is Nothing) Then If Not (CajasPaleta Is DBNull.Value) Then _CajasPaleta = CInt(CajasPaleta)
        If Not (SKU Is Nothing) Then If Not (SKU Is DBNull.Value) Then _SKU = CStr(SKU)
        If Not (Estado Is Nothing) Then If Not (Estado Is DBNull.Value) Then _Estado = CStr(Estado)
        If Not (Version Is Nothing) Then If Not (Version Is DBNull.Value) Then _Version = CInt(Version)
        If Not (RangoAdmision Is Nothing) Then If Not (RangoAdmision Is DBNull.Value) Then _RangoAdmision = CInt(RangoAdmision)

        ' The four stock limits are converted independently, so passing only StockMinAlmacen
        ' leaves the other three at 0.
        If Not (StockMinAlmacen Is Nothing) Then If Not (StockMinAlmacen Is DBNull.Value) Then _StockMinAlmacen = CInt(StockMinAlmacen)
        If Not (StockMaxAlmacen Is Nothing) Then If Not (StockMaxAlmacen Is DBNull.Value) Then _StockMaxAlmacen = CInt(StockMaxAlmacen)
        If Not (StockMinPicking Is Nothing) Then If Not (StockMinPicking Is DBNull.Value) Then _StockMinPicking = CInt(StockMinPicking)
        If Not (StockMaxPicking Is Nothing) Then If Not (StockMaxPicking Is DBNull.Value) Then _StockMaxPicking = CInt(StockMaxPicking)
    End Sub

#End Region

#Region "Propiedades BE"

    ''' <summary>
    ''' Every property in this region reads and writes only its own backing field, with no
    ''' conversion or validation, so setting one leaves every other field unchanged.
    ''' </summary>
    Public Property IdProducto As Integer
        Get
            Return _IdProducto
        End Get
        Set(value As Integer)
            _IdProducto = value
        End Set
    End Property

    Public Property Referencia As String
        Get
            Return _Referencia
        End Get
        Set(value As String)
            _Referencia = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            _Descripcion = value
        End Set
    End Property

    Public Property IdPropietario As Integer
        Get
            Return _IdPropietario
        End Get
        Set(value As Integer)
            _IdPropietario = value
        End Set
    End Property

    Public Property IdTipoProducto As Integer
        Get
            Return _IdTipoProducto
        End Get
        Set(value As Integer)
            _IdTipoProducto = value
        End Set
    End Property

    ''' <summary>
    ''' Any text is accepted, including Nothing or a string of the wrong length, because the setter
    ''' stores the value unchanged.
    ''' </summary>
    Public Property Ean13 As String
        Get
            Return _Ean13
        End Get
        Set(value As String)
            _Ean13 = value
        End Set
    End Property

    Public Property Ean14 As String
        Get
            Return _Ean14
        End Get
        Set(value As String)
            _Ean14 = value
        End Set
    End Property

    Public Property IdUmManejo As Integer
        Get
            Return _IdUmManejo
        End Get
        Set(value As Integer)
            _IdUmManejo = value
        End Set
    End Property

    Public Property IdUmEmpaque As Integer
        Get
            Return _IdUmEmpaque
        End Get
        Set(value As Integer)
            _IdUmEmpaque = value
        End Set
    End Property

    Public Property CostoPromedio As Double
        Get
            Return _CostoPromedio
        End Get
        Set(value As Double)
            _CostoPromedio = value
        End Set
    End Property

    Public Property Embalaje As Double
        Get
            Return _Embalaje
        End Get
        Set(value As Double)
            _Embalaje = value
        End Set
    End Property

    Public Property FactorConversion As Double
        Get
            Return _FactorConversion
        End Get
        Set(value As Double)
            _FactorConversion = value
        End Set
    End Property

    Public Property ControlPesaje As String
        Get
            Return _ControlPesaje
        End Get
        Set(value As String)
            _ControlPesaje = value
        End Set
    End Property

    Public Property NumerosSerie As String
        Get
            Return _NumerosSerie
        End Get
        Set(value As String)
            _NumerosSerie = value
        End Set
    End Property

    Public Property Lote As String
        Get
            Return _Lote
        End Get
        Set(value As String)
            _Lote = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the constructor, this setter stores the text exactly as given. A date set here may
    ''' therefore follow a different format from one that went through CStr in the constructor.
    ''' </summary>
    Public Property FechaCaducidad As String
        Get
            Return _FechaCaducidad
        End Get
        Set(value As String)
            _FechaCaducidad = value
        End Set
    End Property

    Public Property FechaFabricacion As String
        Get
            Return _FechaFabricacion
        End Get
        Set(value As String)
            _FechaFabricacion = value
        End Set
    End Property

    Public Property CajasPaleta As Integer
        Get
            Return _CajasPaleta
        End Get
        Set(value As Integer)
            _CajasPaleta = value
        End Set
    End Property

    Public Property SKU As String
        Get
            Return _SKU
        End Get
        Set(value As String)
            _SKU = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
        End Set
    End Property

    Public Property Version As Integer
        Get
            Return _Version
        End Get
        Set(value As Integer)
            _Version = value
        End Set
    End Property

    Public Property RangoAdmision As Integer
        Get
            Return _RangoAdmision
        End Get
        Set(value As Integer)
            _RangoAdmision = value
        End Set
    End Property

    Public Property StockMinAlmacen As Integer
        Get
            Return _StockMinAlmacen
        End Get
        Set(value As Integer)
            _StockMinAlmacen = value
        End Set
    End Property

    Public Property StockMaxAlmacen As Integer
        Get
            Return _StockMaxAlmacen
        End Get
        Set(value As Integer)
            _StockMaxAlmacen = value
        End Set
    End Property

    Public Property StockMinPicking As Integer
        Get
            Return _StockMinPicking
        End Get
        Set(value As Integer)
            _StockMinPicking = value
        End Set
    End Property

    Public Property StockMaxPicking As Integer
        Get
            Return _StockMaxPicking
        End Get
        Set(value As Integer)
            _StockMaxPicking = value
        End Set
    End Property

#End Region

#Region "Relaciones con objetos de BE"

    ''' <summary>
    ''' The code comes from the TipoProducto object, not from IdTipoProducto. After IdTipoProducto
    ''' is changed, this still returns the code of whichever object was last assigned.
    ''' </summary>
    Public ReadOnly Property CodigoTipoProducto As String
        Get
            ' TipoProducto must be assigned before this is read. When it is Nothing the access
            ' throws NullReferenceException.
            Return _TipoProducto.Codigo
        End Get
    End Property

    Public ReadOnly Property TipoProductoDescriptor As String
        Get
            ' Has the same requirement as CodigoTipoProducto, because there is no Nothing check
            ' here either.
            Return _TipoProducto.BEDescriptor
        End Get
    End Property

    ''' <summary>
    ''' Reads the UmManejo object, so setting IdUmManejo alone leaves this value unchanged. For
    ''' example, it stays empty if no object was ever assigned.
    ''' </summary>
    Public ReadOnly Property CodigoUmManejo As String
        Get
            ' Unlike the product type properties, returns an empty string when the unit is not
            ' loaded.
            If Not _UmManejo Is Nothing Then Return _UmManejo.Codigo
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Built on every read from the current Referencia and Descripcion fields. Nothing is cached,
    ''' so changes made through the setters show up at once.
    ''' </summary>
    Public ReadOnly Property Descriptor As String
        Get
            ' Starting from "" rather than Nothing means the result is a string even when both
            ' fields are Nothing, in which case the property returns "".
            Dim val As String = ""
            ' In VB a Nothing string compares equal to "", so a missing reference is skipped as
            ' well. "A100" and "Tornillo" give "A100 Tornillo", and no reference gives "Tornillo".
            If _Referencia <> "" Then val = _Referencia & " "
            ' A Nothing description adds nothing, which leaves "A100 " with a trailing space.
            val += _Descripcion
            Return val
        End Get
    End Property

    ''' <summary>
    ''' Holds whatever PropietarioBE the caller assigns. IdPropietario is a separate value and is
    ''' not read from this object.
    ''' </summary>
    Private _Propietario As PropietarioBE
    Public Property Propietario() As PropietarioBE
        Set(value As PropietarioBE)
            _Propietario = value
        End Set
        Get
            Return _Propietario
        End Get
    End Property

    ''' <summary>
    ''' The setter accepts Nothing, and doing so puts the class back in the state where
    ''' CodigoTipoProducto and TipoProductoDescriptor throw when read.
    ''' </summary>
    Private _TipoProducto As TipoProductoBE
    Public Property TipoProducto() As TipoProductoBE
        Set(value As TipoProductoBE)
            _TipoProducto = value
        End Set
        Get
            Return _TipoProducto
        End Get
    End Property

    ''' <summary>
    ''' Feeds CodigoUmManejo. Assigning Nothing here makes that property return an empty string
    ''' again.
    ''' </summary>
    Private _UmManejo As UnidadMedidaBE
    Public Property UmManejo() As UnidadMedidaBE
        Set(value As UnidadMedidaBE)
            _UmManejo = value
        End Set
        Get
            Return _UmManejo
        End Get
    End Property

    ''' <summary>
    ''' Unlike UmManejo, this unit has no derived code property in the class, so its data is reached
    ''' only through this property.
    ''' </summary>
    Private _UmEmpaque As UnidadMedidaBE
    Public Property UmEmpaque() As UnidadMedidaBE
        Set(value As UnidadMedidaBE)
            _UmEmpaque = value
        End Set
        Get
            Return _UmEmpaque
        End Get
    End Property
#End Region

End Class
