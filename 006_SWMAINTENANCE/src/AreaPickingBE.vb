''' <summary>
''' Carries one record of seventeen values, filled by a constructor that copies each argument unless
''' it is Nothing or DBNull.Value. Raw data-row columns can be passed directly, and null columns
''' leave 0 for Integer properties and Nothing for String ones. The object does no validation and
''' holds no references to other objects.
''' </summary>
Public Class AreaPickingBE


    ''' <summary>
    ''' Positional order differs from AreaEntradaBE: Codigo is second and there is no IdSeccion, so
    ''' argument lists copied from one constructor to the other misplace values; each Object
    ''' argument converts late-bound to its property type.
    ''' </summary>
    Public Sub New(Optional ByRef IdArea As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef IdGrupo As Object = Nothing, Optional ByRef IdTipoCont As Object = Nothing, Optional ByRef NMaxCont As Object = Nothing, Optional ByRef IndSvuelta As Object = Nothing, Optional ByRef IndRepezca As Object = Nothing, Optional ByRef NiveladoCont As Object = Nothing, Optional ByRef Ex As Object = Nothing, Optional ByRef IndReposicion As Object = Nothing, Optional ByRef IndPicking As Object = Nothing, Optional ByRef DisE As Object = Nothing, Optional ByRef DisS As Object = Nothing, Optional ByRef Costo As Object = Nothing, Optional ByRef Apc As Object = Nothing, Optional ByRef Orden As Object = Nothing)

        If Not IdArea Is Nothing Then
            If Not IdArea Is DBNull.Value Then
                _IdArea = IdArea
            End If
        End If
        If Not Codigo Is Nothing Then
            If Not Codigo Is DBNull.Value Then
                _Codigo = Codigo
            End If
        End If
        If Not Denominacion Is Nothing Then
            If Not Denominacion Is DBNull.Value Then
                _Denominacion = Denominacion
            End If
        End If
        ' IdGrupo and IdTipoCont are Integer, so a null column leaves 0, which reads the same as a
        ' stored 0.
        If Not IdGrupo Is Nothing Then
            If Not IdGrupo Is DBNull.Value Then
                _IdGrupo = IdGrupo
            End If
        End If
        If Not IdTipoCont Is Nothing Then
            If Not IdTipoCont Is DBNull.Value Then
                _IdTipoCont = IdTipoCont
            End If
        End If
        ' NMaxCont is Integer, so a fractional argument is rounded by the conversion rather than
        ' rejected; 2.5 becomes 2 under banker's rounding.
        If Not NMaxCont Is Nothing Then
            If Not NMaxCont Is DBNull.Value Then
                _NMaxCont = NMaxCont
            End If
        End If
        ' The Ind values, NiveladoCont, Ex and Apc are Strings, so they keep the column's text as
        ' it is with no check on allowed values.
        If Not IndSvuelta Is Nothing Then
            If Not IndSvuelta Is DBNull.Value Then
                _IndSvuelta = IndSvuelta
            End If
        End If
        If Not IndRepezca Is Nothing Then
            If Not IndRepezca Is DBNull.Value Then
                _IndRepezca = IndRepezca
            End If
        End If
        If Not NiveladoCont Is Nothing Then
            If Not NiveladoCont Is DBNull.Value Then
                _NiveladoCont = NiveladoCont
            End If
        End If
        If Not Ex Is Nothing Then
            If Not Ex Is DBNull.Value Then
                _Ex = Ex
            End If
        End If
        If Not IndReposicion Is Nothing Then
            If Not IndReposicion Is DBNull.Value Then
                _IndReposicion = IndReposicion
            End If
        End If
        If Not IndPicking Is Nothing Then
            If Not IndPicking Is DBNull.Value Then
                _IndPicking = IndPicking
            End If
        End If
        If Not DisE Is Nothing Then
            If Not DisE Is DBNull.Value Then
                _DisE = DisE
            End If
        End If
        If Not DisS Is Nothing Then
            If Not DisS Is DBNull.Value Then
                _DisS = DisS
            End If
        End If
        ' Costo is Integer, so a fractional amount is rounded to a whole number when stored; 10.6
        ' becomes 11.
        If Not Costo Is Nothing Then
            If Not Costo Is DBNull.Value Then
                _Costo = Costo
            End If
        End If
        If Not Apc Is Nothing Then
            If Not Apc Is DBNull.Value Then
                _Apc = Apc
            End If
        End If
        ' Orden stays 0 when missing, so several records built without it compare equal on Orden.
        If Not Orden Is Nothing Then
            If Not Orden Is DBNull.Value Then
                _Orden = Orden
            End If
        End If

    End Sub

    Public Property IdArea As Integer

    Public Property Codigo As String

    Public Property Denominacion As String

    Public Property IdGrupo As Integer

    Public Property IdTipoCont As Integer

    Public Property NMaxCont As Integer

    Public Property IndSvuelta As String

    Public Property IndRepezca As String

    Public Property NiveladoCont As String

    Public Property Ex As String

    Public Property IndReposicion As String

    Public Property IndPicking As String

    Public Property DisE As Integer

    Public Property DisS As Integer

    Public Property Costo As Integer

    Public Property Apc As String

    Public Property Orden As Integer

End Class
