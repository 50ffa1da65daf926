''' <summary>
''' Carries one serial record linked to IdPaleta and IdMovimientoPaleta, with a status text and
''' creation and modification audit fields. The constructor takes untyped optional arguments and
''' copies only those that are neither Nothing nor DBNull.Value, otherwise leaving the field at its
''' default. The properties then expose the fields for reading and writing without checks.
''' </summary>
Public Class MovimientoSerialesBE

    Private _IdMovimientoSerial As Integer
    Private _IdPaleta As Integer
    Private _Serial As String
    Private _IdMovimientoPaleta As Integer
    Private _Estado As String
    Private _CreadoPor As String
    ''' <summary>
    ''' Date fields stay Date.MinValue when the constructor skips them. An unset creation or
    ''' modification time is therefore not Nothing and must be tested against that value.
    ''' </summary>
    Private _FechaCreacion As Date
    Private _ModificadoPor As String
    Private _FechaModificacion As Date

    ''' <summary>
    ''' Parameters declared without a type are Object, so the constructor accepts any value and
    ''' converts it when assigning. A value that does not convert to the field type, such as text
    ''' that is not a date for FechaCreacion, throws InvalidCastException.
    ''' </summary>
    Public Sub New(Optional ByVal IdMovimientoSerial = Nothing, Optional ByVal IdPaleta = Nothing, Optional ByVal Serial = Nothing, Optional ByVal IdMovimientoPaleta = Nothing, Optional ByVal Estado = Nothing, Optional ByVal CreadoPor = Nothing, Optional ByVal FechaCreacion = Nothing, Optional ByVal ModificadoPor = Nothing, Optional ByVal FechaModificacion = Nothing)

        ' An omitted argument (Nothing) and a null database column (DBNull.Value) are treated
        ' alike: the field keeps its default, 0 here.
        If Not (IdMovimientoSerial Is Nothing) Then
            If Not (IdMovimientoSerial Is DBNull.Value) Then
                _IdMovimientoSerial = IdMovimientoSerial
            End If
        End If
        If Not (IdPaleta Is Nothing) Then
            If Not (IdPaleta Is DBNull.Value) Then
                _IdPaleta = IdPaleta
            End If
        End If
        ' A number passed as Serial is stored as its text form, e.g. 12345 becomes "12345".
        If Not (Serial Is Nothing) Then
            If Not (Serial Is DBNull.Value) Then
                _Serial = Serial
            End If
        End If
        If Not (IdMovimientoPaleta Is Nothing) Then
            If Not (IdMovimientoPaleta Is DBNull.Value) Then
                _IdMovimientoPaleta = IdMovimientoPaleta
            End If
        End If
        If Not (Estado Is Nothing) Then
            If Not (Estado Is DBNull.Value) Then
                _Estado = Estado
            End If
        End If
        If Not (CreadoPor Is Nothing) Then
            If Not (CreadoPor Is DBNull.Value) Then
                _CreadoPor = CreadoPor
            End If
        End If
        If Not (FechaCreacion Is Nothing) Then
            If Not (FechaCreacion Is DBNull.Value) Then
                _FechaCreacion = FechaCreacion
            End If
        End If
        ' ModificadoPor and FechaModificacion are set independently. Passing one without the other
        ' leaves the other at its default.
        If Not (ModificadoPor Is Nothing) Then
            If Not (ModificadoPor Is DBNull.Value) Then
                _ModificadoPor = ModificadoPor
            End If
        End If
        If Not (FechaModificacion Is Nothing) Then
            If Not (FechaModificacion Is DBNull.Value) Then
                _FechaModificacion = FechaModificacion
            End If
        End If
    End Sub

    ''' <summary>
    ''' No accessor validates its value. A 0 returned here cannot be told apart from an id that was
    ''' never supplied.
    ''' </summary>
    Public Property IdMovimientoSerial() As Integer
        Get
            Return _IdMovimientoSerial
        End Get
        Set(ByVal value As Integer)
            _IdMovimientoSerial = value
        End Set
    End Property

    Public Property IdPaleta() As Integer
        Get
            Return _IdPaleta
        End Get
        Set(ByVal value As Integer)
            _IdPaleta = value
        End Set
    End Property
    Public Property Serial() As String
        Get
            Return _Serial
        End Get
        Set(ByVal value As String)
            _Serial = value
        End Set
    End Property

    Public Property IdMovimientoPaleta() As Integer
        Get
            Return _IdMovimientoPaleta
        End Get
        Set(ByVal value As Integer)
            _IdMovimientoPaleta = value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property
    Public Property CreadoPor() As String
        Get
            Return _CreadoPor
        End Get
        Set(ByVal value As String)
            _CreadoPor = value
        End Set
    End Property
    Public Property FechaCreacion() As Date
        Get
            Return _FechaCreacion
        End Get
        Set(ByVal value As Date)
            _FechaCreacion = value
        End Set
    End Property
    Public Property ModificadoPor() As String
        Get
            Return _ModificadoPor
        End Get
        Set(ByVal value As String)
            _ModificadoPor = value
        End Set
    End Property
    Public Property FechaModificacion() As Date
        Get
            Return _FechaModificacion
        End Get
        Set(ByVal value As Date)
            _FechaModificacion = value
        End Set
    End Property

End Class
