Imports Oracle.DataAccess.Client

Public Class MarcaBE
    '======================================================================================================
    ' FICHERO DE LA CLASE CON LA DEFINICIÓN DE LAS PROPIEDADES DE LOS OBJETOS ALMACENADOS EN LA TABLA
    ' MRC_MARCA = LISTADO MARCAS
    '======================================================================================================

    Private _IdMarca As Integer
    Private _Descripcion As String

    ''' <summary>
    ''' Leaves IdMarca at 0 and Descripcion at Nothing.
    ''' </summary>
    Public Sub New()

    End Sub
    '----------------------------------------------------------------------------------------------------------------------------
    ' CONSTRUCTOR DE LA CLASE
    ' A partir de un objeto datareader cargamos una instancia de la clase con los datos del origen
    '----------------------------------------------------------------------------------------------------------------------------
    Public Sub New(ByRef reader As OracleDataReader)
        ' The result set must contain MRC_ID_MARCA with a non-null value, because CInt on DBNull
        ' throws InvalidCastException. Only the description may be null.
        _IdMarca = CInt(reader("MRC_ID_MARCA"))
        If Not reader("MRC_DESCRIPCION") Is DBNull.Value Then _Descripcion = CStr(reader("MRC_DESCRIPCION"))
    End Sub

    Public Property IdMarca As Integer
        Get
            Return _IdMarca
        End Get
        Set(value As Integer)
            _IdMarca = value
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
End Class
