' Shared helpers for a Windows Forms client: a host reachability check, lookups in a language
' resource file, keypress filtering for numeric text boxes, grid column styling, and a dynamic
' sort for IQueryable sources. Both resource helpers open the language resource file on each call
' and dispose of it before returning. OrderBy builds a property-access lambda through reflection
' and passes it to Queryable.OrderBy or OrderByDescending, so the sort is added to the query
' instead of being run on loaded items.
Imports System.Reflection
Imports System.Resources
Imports System.Linq.Expressions
Public Class Util

#Region "Public Methods"

    Public Enum StateMaintenance
        I
        A
    End Enum

    ''' <summary>
    ''' Any exception from the ping, such as an unresolvable host, is caught and reported as False,
    ''' so callers only learn reachable or not.
    ''' </summary>
    Public Shared Function NetworkPing(ByVal Host As String, ByVal Timeout As Integer) As Boolean
        Try
            If My.Computer.Network.Ping(Host, Timeout) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns a three-slot array in which slots 0 and 1 hold the name and id text for a
    ''' drop-down's first entry, read from the resource file.
    ''' </summary>
    Public Shared Function DropDownListFirstValue() As String()
        Dim valors(2) As String
        Using resxSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            valors(0) = resxSet.GetString("DdlFirstValueName")
            valors(1) = resxSet.GetString("DdlFirstValueId")
        End Using
        Return valors
    End Function
    ''' <summary>
    ''' Returns True when the key should be rejected, which suits setting Handled in a KeyPress
    ''' handler: '5' gives False, Backspace gives False, 'a' gives True, and ',' gives False only
    ''' when DecimalChar is ",".
    ''' </summary>
    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char, Optional ByVal DecimalChar As String = Nothing) As Boolean
        If Char.IsDigit(KeyChar) Then
            Return False
        End If

        If Char.IsControl(KeyChar) Then
            Return False
        End If

        If DecimalChar IsNot Nothing And DecimalChar = KeyChar Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' ColumnName must already exist in Dgv.Columns. An omitted Color leaves Color.Empty as the
    ''' column's back color.
    ''' </summary>
    Public Shared Sub ApplyCustomStyleDColumn(ByVal Dgv As DataGridView, ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer, Optional ByVal IsReadOnly As Boolean = True, Optional ByVal Color As Color = Nothing)
        Dgv.Columns(ColumnName).Visible = True
        Dgv.Columns(ColumnName).HeaderText = Header
        Dgv.Columns(ColumnName).Width = Width
        Dgv.Columns(ColumnName).DisplayIndex = Index
        TorreVo.CCLUtilidades.KeepColumnStyles(Dgv)
        Dgv.Columns(ColumnName).ReadOnly = IsReadOnly
        Dgv.Columns(ColumnName).DefaultCellStyle.BackColor = Color
    End Sub
#End Region

#Region "Public Function"


    ''' <summary>
    ''' Returns whatever GetString yields for Key. The resource set is reopened on every call.
    ''' </summary>
    Public Shared Function GetResxMessage(Key As String) As String
        Dim Res As String
        Using resxSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Res = resxSet.GetString(Key)
        End Using
        Return Res
    End Function
    ''' <summary>
    ''' This Functions sort a column Dynamic within Ling to Sql 
    ''' </summary>
    ''' <typeparam name="T"> 
    ''' Generc type value for return the Same like send the onle collction
    ''' </typeparam>
    ''' <param name="source">
    ''' Data can be a List
    ''' </param>
    ''' <param name="sortExpression">
    ''' Name of column
    ''' </param>
    ''' <returns>
    ''' T
    ''' </returns>
    Public Shared Function OrderBy(Of T)(source As IQueryable(Of T), sortExpression As String) As IQueryable(Of T)
        If source Is Nothing Then
            Throw New ArgumentNullException("source", "source is null.")
        End If

        If String.IsNullOrEmpty(sortExpression) Then
            Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")
        End If

        ' The expression is split on single spaces: "Name desc" gives the property "Name" and the
        ' direction word "desc".
        Dim parts As String() = sortExpression.Split(New Char() {" "c})
        Dim isDescending As Boolean = False
        Dim propertyName As String = ""
        Dim tType As Type = GetType(T)

        ' A leading space leaves parts(0) empty, and the source is then returned unsorted.
        If parts.Length > 0 AndAlso parts(0) <> "" Then
            propertyName = parts(0)

            If parts.Length > 1 Then
                ' Any direction word containing "esc", such as "DESC" or "descending", sorts
                ' descending. "asc" or any other word sorts ascending.
                isDescending = parts(1).ToLower().Contains("esc")
            End If

            ' GetProperty matches the name case-sensitively, so "name" does not find a property
            ' Name.
            Dim prop As PropertyInfo = tType.GetProperty(propertyName)

            If prop Is Nothing Then
                Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", propertyName, tType.Name))
            End If

            ' Builds a typed x => x.Prop lambda, for example Func(Of Item, String) for a String
            ' property, through reflection because the property type is known only at runtime.
            Dim funcType As Type = GetType(Func(Of ,)).MakeGenericType(tType, prop.PropertyType)
            Dim lambdaBuilder As MethodInfo = GetType(Expression).GetMethods().First(Function(x) x.Name = "Lambda" AndAlso x.ContainsGenericParameters AndAlso x.GetParameters().Length = 2)
            Dim lambdaBuilderGeneric As MethodInfo = lambdaBuilder.MakeGenericMethod(funcType)
            Dim parameter As ParameterExpression = Expression.Parameter(tType)
            Dim propExpress As MemberExpression = Expression.[Property](parameter, prop)
            Dim sortLambda As Object = lambdaBuilderGeneric.Invoke(Nothing, New Object() {propExpress, New ParameterExpression() {parameter}})
            ' Selects the two-argument Queryable overload without a comparer and closes it over T
            ' and the property type.
            Dim sorter As MethodInfo = GetType(Queryable).GetMethods().FirstOrDefault(Function(x) x.Name = If(isDescending, "OrderByDescending", "OrderBy") AndAlso x.GetParameters().Length = 2)
            Dim sorterGeneric As MethodInfo = sorter.MakeGenericMethod(tType, prop.PropertyType)
            Return TryCast(sorterGeneric.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
        End If

        Return source
    End Function
#End Region

End Class
