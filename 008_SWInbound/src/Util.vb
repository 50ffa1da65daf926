Imports System.Globalization
Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Resources
Imports System.Text.RegularExpressions

''' <summary>
''' The members of 009's Util that this part calls, on ContextInbound; every member is Shared.
''' </summary>
Public Class Util

    Public Enum ActionForm
        'Identifica la accion que se realizara con algun formulario
        CREAR
        EDITAR
        QUERY
    End Enum

    ''' <summary>
    ''' Which of a picker's two buttons shows: the search button while nothing is chosen, the clear
    ''' button once a value is.
    ''' </summary>
    Public Enum GetValueMode
        MultipleSenseWithoutData = 1
        MultipleSenseWithData = 2
    End Enum

    ''' <summary>
    ''' Retorna el nuevo valor de la secuencia que se requiere.
    ''' </summary>
    Public Shared Function GetSequence(Name As String, ByRef Context As ContextInbound) As Long
        If Name Is Nothing OrElse Not Regex.IsMatch(Name, "^[A-Za-z][A-Za-z0-9_$#]*(\.[A-Za-z][A-Za-z0-9_$#]*)?$") Then
            Throw New ArgumentException("Nombre de secuencia no válido.", "Name")
        End If
        Dim strQuery As String = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)
        Using iEnumerator = Context.Database.SqlQuery(Of Long)(strQuery).GetEnumerator()
            iEnumerator.MoveNext()
            Return iEnumerator.Current
        End Using
    End Function

    ''' <summary>
    ''' Retorna la fecha actual del sistema
    ''' </summary>
    Public Shared Function GetCurrentDate(ByRef Context As ContextInbound) As Date
        Dim strQuery As String = "SELECT CURRENT_DATE FROM DUAL"
        Using iEnumerator = Context.Database.SqlQuery(Of Date)(strQuery).GetEnumerator()
            iEnumerator.MoveNext()
            Return iEnumerator.Current
        End Using
    End Function

    ''' <summary>
    ''' For e.Handled in a KeyPress handler: True discards the key. Digits, control keys and
    ''' DecimalChar when given get through.
    ''' </summary>
    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char, Optional ByVal DecimalChar As String = Nothing) As Boolean
        If Char.IsDigit(KeyChar) Then Return False
        If Char.IsControl(KeyChar) Then Return False
        If (DecimalChar IsNot Nothing) And (DecimalChar = KeyChar) Then Return False
        Return True
    End Function

    Public Shared Function CTypeDate(ByVal o As Object, ByVal Optional culture As CultureInfo = Nothing) As Date
        Dim res As Date
        Try
            If o Is Nothing Then Return Nothing
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            res = Date.Parse(CType(o, String), culture)
        Catch ex As Exception
            res = Nothing
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Convierte un objecto en tipo string a un tipo DateTime; Nothing when it does not parse.
    ''' </summary>
    Public Shared Function CTypeDateString(o As Object, Optional culture As CultureInfo = Nothing) As Object
        Try
            If o Is Nothing Then Return Nothing
            If o.ToString.Trim = "/  /" Then Return Nothing
            If culture Is Nothing Then culture = New CultureInfo("es-CO", True)
            Return Date.Parse(CType(o, String), culture)
        Catch
            Return Nothing
        End Try
    End Function

    Public Shared Function GetResxMessage(Key As String) As String
        Using ResXrs As New ResXResourceSet(My.Resources.Resources.langFile)
            Return ResXrs.GetString(Key)
        End Using
    End Function

    ''' <summary>
    ''' Sorts an IQueryable by "PROPERTY [asc|desc]" given at run time.
    ''' </summary>
    Public Shared Function OrderBy(Of T)(source As IQueryable(Of T), sortExpression As String) As IQueryable(Of T)
        If source Is Nothing Then
            Throw New ArgumentNullException("source", "source is null.")
        End If
        If String.IsNullOrEmpty(sortExpression) Then
            Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")
        End If
        Dim parts As String() = sortExpression.Split(" ")
        Dim descending As Boolean = False
        Dim propertyName As String = ""
        Dim tType As Type = GetType(T)
        If parts.Length > 0 AndAlso parts(0) <> "" Then
            propertyName = parts(0)
            If parts.Length > 1 Then
                descending = parts(1).ToLower().Contains("esc")
            End If
            Dim prop As PropertyInfo = tType.GetProperty(propertyName)
            If prop Is Nothing Then
                Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", propertyName, tType.Name))
            End If
            Dim funcType As Type = GetType(Func(Of ,)).MakeGenericType(tType, prop.PropertyType)
            Dim lambdaBuilder As MethodInfo = GetType(Expression).GetMethods().First(Function(x) x.Name = "Lambda" AndAlso x.ContainsGenericParameters AndAlso x.GetParameters().Length = 2).MakeGenericMethod(funcType)
            Dim parameter As ParameterExpression = Expression.Parameter(tType)
            Dim propExpress As MemberExpression = Expression.[Property](parameter, prop)
            Dim sortLambda As Object = lambdaBuilder.Invoke(Nothing, New Object() {propExpress, New ParameterExpression() {parameter}})
            Dim sortMethod As MethodInfo = GetType(Queryable).GetMethods().FirstOrDefault(Function(x) x.Name = (If(descending, "OrderByDescending", "OrderBy")) AndAlso x.GetParameters().Length = 2)
            Dim method As MethodInfo = sortMethod.MakeGenericMethod(tType, prop.PropertyType)
            Return DirectCast(method.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
        Else
            Return source
        End If
    End Function

    ''' <summary>
    ''' Valida si la fecha ingresada es válida para el calendario
    ''' </summary>
    Public Shared Function ValidarFecha(ByVal Dia As Integer, ByVal Mes As Integer, ByVal Anio As Integer) As Boolean
        Dim valida As Boolean
        Try
            Dim MaxDay = Date.DaysInMonth(Anio, Mes)
            If Dia >= 1 AndAlso Dia <= MaxDay Then
                valida = True
            Else
                valida = False
            End If
        Catch ex As Exception
            valida = False
        End Try
        Return valida
    End Function

    ''' <summary>
    ''' Devuelve el mensaje de la excepcion más interna
    ''' </summary>
    Public Shared Function GetInnerExceptionMessage(ByVal ex As Exception) As String
        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        Else
            Return GetInnerExceptionMessage(ex.InnerException)
        End If
    End Function

    ''' <summary>
    ''' Devuelve solo el mensaje de error de oracle
    ''' </summary>
    Private Shared Function GetFormatException(ByVal Message As String)
        Dim strOra As String = "ORA-"
        Dim [char] As String = "|"
        Dim mensaje As String = Message.Replace(strOra, [char])
        Select Case mensaje.Split([char]).Length
            Case 0
                Return Nothing
            Case 1
                Return mensaje.Split([char])(0)
            Case Else
                Return strOra + mensaje.Split([char])(1)
        End Select
    End Function

End Class
