' Holds the quantities and identifying strings for one picking line as plain mutable state, with
' no calculation of its own. The eight Decimal properties cover validated and collected figures,
' each in a qty and a processqty form with a _pck variant, and each reads and writes only its own
' private field. Any link between these figures must be kept by the code that fills the object.
Imports System.Data.Entity

Public Class ProcessPickingLine

    ''' <summary>
    ''' All eight quantity fields start at Decimal.Zero, so a quantity that was never assigned reads
    ''' as zero rather than Nothing.
    ''' </summary>
    Private _qty_validated As Decimal = Decimal.Zero
    Private _processqty_validated As Decimal = Decimal.Zero
    Private _qty_validaded_pck As Decimal = Decimal.Zero
    Private _processqty_validaded_pck As Decimal = Decimal.Zero
    Private _qty_collected As Decimal = Decimal.Zero
    Private _qty_collected_pck As Decimal = Decimal.Zero
    Private _processqty_collected As Decimal = Decimal.Zero
    Private _processqty_collected_pck As Decimal = Decimal.Zero
    ''' <summary>
    ''' Sku and Complete start as Nothing, unlike the quantities, so callers must handle a null
    ''' string until they are set.
    ''' </summary>
    Private _Sku As String = Nothing
    Private _Complete As String = Nothing

    ''' <summary>
    ''' No setter validates or rounds, so negative or fractional values are stored exactly as given,
    ''' and setting one quantity never changes another.
    ''' </summary>
    Public Property qty_validated() As Decimal
        Get
            Return _qty_validated
        End Get
        Set(ByVal value As Decimal)
            _qty_validated = value
        End Set
    End Property

    Public Property processqty_validated() As Decimal
        Get
            Return _processqty_validated
        End Get
        Set(ByVal value As Decimal)
            _processqty_validated = value
        End Set
    End Property

    Public Property qty_validaded_pck() As Decimal
        Get
            Return _qty_validaded_pck
        End Get
        Set(ByVal value As Decimal)
            _qty_validaded_pck = value
        End Set
    End Property

    Public Property processqty_validaded_pck() As Decimal
        Get
            Return _processqty_validaded_pck
        End Get
        Set(ByVal value As Decimal)
            _processqty_validaded_pck = value
        End Set
    End Property

    Public Property qty_collected() As Decimal
        Get
            Return _qty_collected
        End Get
        Set(ByVal value As Decimal)
            _qty_collected = value
        End Set
    End Property

    Public Property qty_collected_pck() As Decimal
        Get
            Return _qty_collected_pck
        End Get
        Set(ByVal value As Decimal)
            _qty_collected_pck = value
        End Set
    End Property

    Public Property processqty_collected() As Decimal
        Get
            Return _processqty_collected
        End Get
        Set(ByVal value As Decimal)
            _processqty_collected = value
        End Set
    End Property

    Public Property processqty_collected_pck() As Decimal
        Get
            Return _processqty_collected_pck
        End Get
        Set(ByVal value As Decimal)
            _processqty_collected_pck = value
        End Set
    End Property


    Public Property Sku() As String
        Get
            Return _Sku
        End Get
        Set(ByVal value As String)
            _Sku = value
        End Set
    End Property


    ''' <summary>
    ''' Complete is a String rather than a Boolean, so any text can be stored; the class defines no
    ''' fixed set of values for it.
    ''' </summary>
    Public Property Complete() As String
        Get
            Return _Complete
        End Get
        Set(ByVal value As String)
            _Complete = value
        End Set
    End Property

End Class
