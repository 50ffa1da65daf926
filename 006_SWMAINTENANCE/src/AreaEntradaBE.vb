''' <summary>
''' Carries one record of seventeen values, filled by a constructor that copies each argument unless
''' it is Nothing or DBNull.Value. A caller can therefore pass raw data-row columns, and null
''' columns leave the property at 0 for Integer and Nothing for String. After construction the
''' object is a plain set of properties that checks no ranges and links to no other object.
''' </summary>
Public Class AreaEntradaBE


    ''' <summary>
    ''' Parameter order matters: IdSeccion is second and the six Dis values sit in consecutive
    ''' positions, so a positional call shifted by one puts every later value in the wrong property.
    ''' </summary>
    Public Sub New(Optional ByRef IdArea As Object = Nothing, Optional ByRef IdSeccion As Object = Nothing, Optional ByRef Codigo As Object = Nothing, Optional ByRef Denominacion As Object = Nothing, Optional ByRef Altura As Object = Nothing, Optional ByRef Driv As Object = Nothing, Optional ByRef Temp As Object = Nothing, Optional ByRef Ex As Object = Nothing, Optional ByRef RevAuto As Object = Nothing, Optional ByRef IndRep As Object = Nothing, Optional ByRef DisEpc As Object = Nothing, Optional ByRef DisSpc As Object = Nothing, Optional ByRef DisEreu As Object = Nothing, Optional ByRef DisSru As Object = Nothing, Optional ByRef DisEtril As Object = Nothing, Optional ByRef DisStril As Object = Nothing, Optional ByRef Orden As Object = Nothing)

        If Not IdArea Is Nothing Then
            If Not IdArea Is DBNull.Value Then
                _IdArea = IdArea
            End If
        End If
        If Not IdSeccion Is Nothing Then
            If Not IdSeccion Is DBNull.Value Then
                _IdSeccion = IdSeccion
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
        ' Altura is a String property, so a numeric argument is kept as its text rather than as a
        ' number.
        If Not Altura Is Nothing Then
            If Not Altura Is DBNull.Value Then
                _Altura = Altura
            End If
        End If
        ' Driv and Temp are Integer properties: the string "3" converts to 3, while text that is
        ' not a number throws during construction.
        If Not Driv Is Nothing Then
            If Not Driv Is DBNull.Value Then
                _Driv = Driv
            End If
        End If
        If Not Temp Is Nothing Then
            If Not Temp Is DBNull.Value Then
                _Temp = Temp
            End If
        End If
        ' Ex, RevAuto and IndRep are String properties, so whatever value the column holds is kept
        ' as text with no check on which values are allowed.
        If Not Ex Is Nothing Then
            If Not Ex Is DBNull.Value Then
                _Ex = Ex
            End If
        End If
        If Not RevAuto Is Nothing Then
            If Not RevAuto Is DBNull.Value Then
                _RevAuto = RevAuto
            End If
        End If
        If Not IndRep Is Nothing Then
            If Not IndRep Is DBNull.Value Then
                _IndRep = IndRep
            End If
        End If
        ' The six Dis values follow the same rule: a null column leaves 0, which the object cannot
        ' tell apart from a stored zero.
        If Not DisEpc Is Nothing Then
            If Not DisEpc Is DBNull.Value Then
                _DisEpc = DisEpc
            End If
        End If
        If Not DisSpc Is Nothing Then
            If Not DisSpc Is DBNull.Value Then
                _DisSpc = DisSpc
            End If
        End If
        If Not DisEreu Is Nothing Then
            If Not DisEreu Is DBNull.Value Then
                _DisEreu = DisEreu
            End If
        End If
        If Not DisSru Is Nothing Then
            If Not DisSru Is DBNull.Value Then
                _DisSru = DisSru
            End If
        End If
        If Not DisEtril Is Nothing Then
            If Not DisEtril Is DBNull.Value Then
                _DisEtril = DisEtril
            End If
        End If
        If Not DisStril Is Nothing Then
            If Not DisStril Is DBNull.Value Then
                _DisStril = DisStril
            End If
        End If
        ' Orden stays 0 when missing, so records built without it all compare equal on Orden.
        If Not Orden Is Nothing Then
            If Not Orden Is DBNull.Value Then
                _Orden = Orden
            End If
        End If

    End Sub

    Public Property IdArea As Integer

    Public Property IdSeccion As Integer

    Public Property Codigo As String

    Public Property Denominacion As String

    Public Property Altura As String

    Public Property Driv As Integer

    Public Property Temp As Integer

    Public Property Ex As String

    Public Property RevAuto As String

    Public Property IndRep As String

    Public Property DisEpc As Integer

    Public Property DisSpc As Integer

    Public Property DisEreu As Integer

    Public Property DisSru As Integer

    Public Property DisEtril As Integer

    Public Property DisStril As Integer

    Public Property Orden As Integer

End Class
