''' <summary>
''' Holds one record of nine values: two integer ids, Codigo and Denominacion text, and Ord, Oper,
''' Ex, DisE and DisS. A constructor takes every value as an optional Object and copies each one
''' into its field only when it is neither Nothing nor DBNull.Value, so a data row with null columns
''' can be passed straight in. Skipped fields keep their defaults. The read-write properties then
''' store and return values with no checks, so any later change is taken as given.
''' </summary>
Public Class AreaReposicionBE

    'PROPIEDADES
    Private _IdArea As Integer
    Private _IdSeccion As Integer
    Private _Codigo As String
    Private _Denominacion As String
    Private _Ord As Integer
    Private _Oper As Integer
    Private _Ex As String
    Private _DisE As Integer
    Private _DisS As Integer

    ''' <summary>
    ''' Each argument is converted implicitly from Object to its field's type. A numeric string such
    ''' as "12" becomes 12 in an Integer field, a value that cannot convert throws
    ''' InvalidCastException, and a Double is rounded half to even, so 2.5 gives 2. Arguments match
    ''' by position in the order shown. None is ever written back, so ByRef has no effect for the
    ''' caller.
    ''' </summary>
    Sub New(Optional ByRef IdArea As Object = Nothing, Optional ByRef IdSeccion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef Ord As Object = Nothing,
            Optional ByRef Oper As Object = Nothing, Optional ByRef Ex As Object = Nothing, Optional ByRef DisE As Object = Nothing, Optional ByRef DisS As Object = Nothing)
        ' Nothing is tested first and DBNull.Value second, and either one leaves _IdArea at 0. A 0
        ' read back therefore does not tell an absent value from a stored zero.
        If Not IdArea Is Nothing Then
            If Not IdArea Is DBNull.Value Then Me._IdArea = IdArea
        End If
        If Not IdSeccion Is Nothing Then
            If Not IdSeccion Is DBNull.Value Then Me._IdSeccion = IdSeccion
        End If
        If Not Codigo Is Nothing Then
            ' When skipped, Codigo, Denominacion and Ex stay Nothing rather than an empty string,
            ' so code reading them must allow for Nothing.
            If Not Codigo Is DBNull.Value Then Me._Codigo = Codigo
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then Me._Denominacion = Denominacion
        End If
        If Not Ord Is Nothing Then
            If Not Ord Is DBNull.Value Then Me._Ord = Ord
        End If
        If Not Oper Is Nothing Then
            If Not Oper Is DBNull.Value Then Me._Oper = Oper
        End If
        If Not Ex Is Nothing Then
            If Not Ex Is DBNull.Value Then Me._Ex = Ex
        End If
        If Not DisE Is Nothing Then
            If Not DisE Is DBNull.Value Then Me._DisE = DisE
        End If
        If Not DisS Is Nothing Then
            If Not DisS Is DBNull.Value Then Me._DisS = DisS
        End If
    End Sub

    Public Property IdArea() As Integer
        Get
            Return _IdArea
        End Get
        Set(value As Integer)
            _IdArea = value
        End Set
    End Property

    Public Property IdSeccion() As Integer
        Get
            Return _IdSeccion
        End Get
        Set(value As Integer)
            _IdSeccion = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(value As String)
            _Codigo = value
        End Set
    End Property

    Public Property Denominacion() As String
        Get
            Return _Denominacion
        End Get
        Set(value As String)
            _Denominacion = value
        End Set
    End Property

    Public Property Ord() As Integer
        Get
            Return _Ord
        End Get
        Set(value As Integer)
            _Ord = value
        End Set
    End Property

    Public Property Oper() As Integer
        Get
            Return _Oper
        End Get
        Set(value As Integer)
            _Oper = value
        End Set
    End Property

    Public Property Ex() As String
        Get
            Return _Ex
        End Get
        Set(value As String)
            _Ex = value
        End Set
    End Property

    ''' <summary>
    ''' DisE and DisS are plain Integers with no range check, so any value set, negatives included,
    ''' is kept and returned as is.
    ''' </summary>
    Public Property DisE() As Integer
        Get
            Return _DisE
        End Get
        Set(value As Integer)
            _DisE = value
        End Set
    End Property

    Public Property DisS() As Integer
        Get
            Return _DisS
        End Get
        Set(value As Integer)
            _DisS = value
        End Set
    End Property

End Class
