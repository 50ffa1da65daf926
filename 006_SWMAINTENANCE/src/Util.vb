' Shared helpers for a Windows Forms maintenance application backed by Oracle. One group runs raw
' SQL through the Entity Framework context to read the server date or the next value of a
' sequence. Another builds LINQ ordering from a text such as "Name desc", styles DataGridView
' columns and filters keystrokes for numeric text boxes. A third adds Oracle command parameters,
' turning zero, empty and default values into DBNull. Message lookup keeps its two resource sets
' in AppModule fields, creating each one the first time any message is requested.
Imports System.Data.Entity
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class Util
    Public Enum ActionForm
        CREATE
        EDIT
    End Enum
    Public Const EXIT_SUCCESS = "EXIT_SUCCESS"

    ''' <summary>
    ''' Reads the date from the database server, not the client clock, by taking the first row of a
    ''' query against DUAL.
    ''' </summary>
    Public Shared Function GetCurrentDate(ByRef Context As MaintenanceContext) As DateTime
        Dim Cmd As String = "SELECT CURRENT_DATE FROM DUAL"
        Using Query = Context.Database.SqlQuery(Of DateTime)(Cmd).GetEnumerator()
            Query.MoveNext()
            Return Query.Current
        End Using
    End Function


    Public Shared Function GetSequence(ByVal Name As String, ByRef Context As MaintenanceContext) As Int64
        ' The name is spliced into the SQL text, so it must be a plain identifier with an optional
        ' schema prefix. For example "SEQ_ITEM" or "APP.SEQ_ITEM" pass, while "SEQ ITEM" or "X;Y"
        ' throw.
        If Not Regex.IsMatch(Name, "^[A-Za-z][A-Za-z0-9_$#]*(\.[A-Za-z][A-Za-z0-9_$#]*)?$") Then Throw New ArgumentException("Invalid sequence name.", "Name")
        ' Each call advances the sequence, so two calls use up two values even if the first one is
        ' discarded.
        Dim Cmd As String = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)
        Using Query = Context.Database.SqlQuery(Of Int64)(Cmd).GetEnumerator()
            Query.MoveNext()
            Return Query.Current
        End Using
    End Function

    Public Shared Function GetResxMessage(ByVal Key As String) As String
        Dim Message As String = String.Empty
        If AppModule.ResXResourceSet1 Is Nothing Then AppModule.ResXResourceSet1 = New Resources.ResXResourceSet(My.Resources.langFile)
        ' This path is relative to the process working directory, not to the executable's folder.
        If AppModule.ResXResourceSet2 Is Nothing Then AppModule.ResXResourceSet2 = New Resources.ResXResourceSet(".\Resources\MaintenanceLang.resx")
        Message = AppModule.ResXResourceSet1.GetString(Key)
        ' In VB a missing key (Nothing) also compares equal to String.Empty, so both missing and
        ' blank entries fall back to the second resource set.
        If Message = String.Empty Then Message = AppModule.ResXResourceSet2.GetString(Key)
        Return Message
    End Function

    ''' <summary>
    ''' Any exception, such as a host name that cannot be resolved, gives False, so callers cannot
    ''' tell an error from a host that did not answer within Timeout milliseconds.
    ''' </summary>
    Public Shared Function NetworkPing(ByVal Host As String, ByVal Timeout As Integer) As Boolean
        Try
            If My.Computer.Network.Ping(Host, Timeout) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Turns a text like "Price desc" into source.OrderByDescending(Function(x) x.Price), with the
    ''' property type known only at run time. The result is still an IQueryable, so the query
    ''' provider runs the sort.
    ''' </summary>
    Public Shared Function OrderBy(Of T)(ByVal source As IQueryable(Of T), ByVal sortExpression As String) As IQueryable(Of T)
        Dim SortProperty As String = ""
        Dim descending As Boolean
        If (source Is Nothing) Then Throw New ArgumentNullException("source", "source is null.")
        If (String.IsNullOrEmpty(sortExpression)) Then Throw New ArgumentException("sortExpression is null or empty.", "sortExpression")
        ' Splits on single spaces only. With "Price  desc" (two spaces) part 1 is empty, so the
        ' sort is ascending.
        Dim sortParts As String() = sortExpression.Split(New Char() {" "c})
        descending = False
        SortProperty = ""
        Dim sourceType As Type = GetType(T)
        Dim funcType As Type
        ' A leading space makes part 0 empty, and the source is then returned unsorted.
        If (Not sortParts.Length <= 0 AndAlso Not sortParts(0) = "") Then
            SortProperty = sortParts(0)
            ' "desc", "DESC" and "descending" all contain "esc", while "asc" does not, so any
            ' other word means ascending.
            If sortParts.Length > 1 Then descending = sortParts(1).ToLower().Contains("esc")
            ' GetProperty matches public properties only and is case-sensitive, so "price" fails
            ' where "Price" works.
            Dim accessor = sourceType.GetProperty(SortProperty)
            If (accessor Is Nothing) Then Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", SortProperty, sourceType.Name))
            funcType = GetType(Func(Of ,)).MakeGenericType(sourceType, accessor.PropertyType)
            ' Expression.Lambda(Of TDelegate) has to be closed over Func(Of T, TProp) through
            ' reflection. Both two-argument generic overloads accept the ParameterExpression array
            ' passed below.
            Dim first As System.Reflection.MethodInfo = System.Linq.Enumerable.First(Of System.Reflection.MethodInfo)(GetType(Expressions.Expression).GetMethods(), Function(m As System.Reflection.MethodInfo) m.Name = "Lambda" AndAlso m.ContainsGenericParameters AndAlso m.GetParameters().Length = 2)
            Dim generic As Reflection.MethodInfo = first.MakeGenericMethod(funcType)
            Dim itemParameter = Expressions.Expression.Parameter(sourceType)
            Dim propertyAccess = Expressions.Expression.[Property](itemParameter, accessor)
            Dim lambda = generic.Invoke(Nothing, New Object() {propertyAccess, New Expressions.ParameterExpression() {itemParameter}})
            ' The two-parameter overload is (source, keySelector), which excludes the overload
            ' that also takes a comparer.
            Dim method As System.Reflection.MethodInfo = System.Linq.Enumerable.FirstOrDefault(Of System.Reflection.MethodInfo)(GetType(Queryable).GetMethods(), Function(a As System.Reflection.MethodInfo) a.Name = If(descending, "OrderByDescending", "OrderBy") AndAlso a.GetParameters().Length = 2)
            Dim orderByMethod = method.MakeGenericMethod(sourceType, accessor.PropertyType)
            Return CType(orderByMethod.Invoke(Nothing, New Object() {source, lambda}), IQueryable(Of T))
        End If
        Return source
    End Function
    Public Shared Sub ApplyCustomStyleDColumn(ByVal Dgv As DataGridView,
                                              ByVal ColumnName As String,
                                              ByVal Header As String,
                                              ByVal Width As Integer,
                                              ByVal Index As Integer,
                                              Optional ByVal IsReadOnly As Boolean = True,
                                              Optional ByVal Color As Color = Nothing,
                                              Optional ByVal IsNumber As Boolean = False,
                                              Optional ByVal IsMoney As Boolean = False)

        Dgv.Columns(ColumnName).Visible = True
        Dgv.Columns(ColumnName).HeaderText = Header
        Dgv.Columns(ColumnName).Width = Width
        Dgv.Columns(ColumnName).DisplayIndex = Index
        TorreVo.CCLUtilidades.KeepColumnStyles(Dgv)
        Dgv.Columns(ColumnName).ReadOnly = IsReadOnly
        ' The default Color is Color.Empty, which leaves the cell back color to be inherited.
        Dgv.Columns(ColumnName).DefaultCellStyle.BackColor = Color
        Dgv.Columns(ColumnName).DefaultCellStyle.Alignment = IIf(IsNumber, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
        ' "C2" is currency with two decimals in the current culture.
        If IsMoney Then Dgv.Columns(ColumnName).DefaultCellStyle.Format = "C2"

    End Sub

    ''' <summary>
    ''' "0", empty and Nothing all give no value. "00" is not equal to "0", so it gives 0. Text that
    ''' is not numeric makes Convert throw FormatException.
    ''' </summary>
    Public Shared Function GetNullableLong(ByVal value As String) As Nullable(Of Long)
        If Not value Is Nothing Then
            If Not String.IsNullOrEmpty(value) And value.Equals("0") = False Then
                Return Convert.ToInt64(value)
            Else
                Return New Nullable(Of Long)
            End If
        Else
            Return New Nullable(Of Long)
        End If
    End Function

    Public Shared Function GetNullableDecimal(ByVal value As String) As Nullable(Of Decimal)
        If Not String.IsNullOrEmpty(value) AndAlso value.Equals("0") = False Then
            ' The string is converted to Double before the division, so "1250" gives 12.5, and the
            ' parsing follows the current culture.
            Return Convert.ToDecimal(value / 100)
        Else
            Return New Nullable(Of Decimal)
        End If
    End Function

    ''' <summary>
    ''' Returns True when the key must be rejected, for use as KeyPress Handled. text is the content
    ''' before the key, with at most 12 integer digits and 6 decimals by default.
    ''' </summary>
    Public Shared Function ValidateOnlyNumberDecimal(ByVal charText As Char, Optional ByVal text As String = "", Optional ByVal MaxStart As Integer = 12, Optional ByVal MaxEnd As Integer = 6) As Boolean
        ' After the decrement, "> Max" means the part is already full. With MaxEnd 6, five
        ' decimals still accept a digit and six reject it.
        MaxStart -= 1
        MaxEnd -= 1
        Dim result() As String
        Dim res As Boolean
        Dim PointAllowed As Boolean = False
        ' Only the first character of the culture's decimal separator is used.
        Dim sep As Char = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
        result = text.Split(New Char(0) {sep})
        ' Backspace is always accepted.
        If Not charText.Equals(Microsoft.VisualBasic.ChrW(Keys.Back)) Then
            ' Rejects any character that is not a digit, unless it is the first decimal separator
            ' in text.
            If (Not Char.IsDigit(charText) And (Not charText.Equals(sep) Or text.IndexOf(sep) > -1)) Then
                PointAllowed = True
            Else
                If Not result Is Nothing Then
                    If result.Count > 1 Then
                        ' The count is taken over the whole decimal part, wherever the caret
                        ' stands.
                        If result(1).Length > MaxEnd Then
                            PointAllowed = True
                        ElseIf result(1).Length < MaxEnd + 1 Then
                            res = True
                        End If

                        ' When the integer part is full but the decimals still have room, res
                        ' keeps the key accepted. With defaults, 12 integer digits plus 3 decimals
                        ' accept a digit.
                        If result(0).Length > MaxStart And Not charText.Equals(sep) Then PointAllowed = IIf(res, False, True)
                    Else
                        ' Without a separator, a 13th integer digit is rejected, but the separator
                        ' itself is still accepted.
                        If (result(0).Length > MaxStart And Not charText.Equals(sep)) Then PointAllowed = True
                    End If
                End If
            End If
        End If
        Return PointAllowed
    End Function

    Public Shared Function ValidateOnlyNumber(ByVal charText As Char)
        ' True, meaning reject, for everything except digits and backspace.
        Return Not charText.Equals(Microsoft.VisualBasic.ChrW(Keys.Back)) And (Not Char.IsDigit(charText))
    End Function
    Public Shared Function DropDownListFirstValue() As String()
        ' Slot 0 holds the display text and slot 1 the id, both from resources. Slot 2 stays
        ' Nothing.
        Dim Items(2) As String
        Items(0) = GetResxMessage("DdlFirstValueName")
        Items(1) = GetResxMessage("DdlFirstValueId")
        Return Items
    End Function

    Public Shared Sub IncludeComboBoxColumn(ByRef Dgv As DataGridView,
                                            ByVal Ds As Object,
                                            ByVal Name As String,
                                            ByVal DataPropertyName As String,
                                            ByVal Header As String,
                                            ByVal DisplayMember As String,
                                            ByVal ValueMember As String,
                                            ByVal Width As Integer,
                                            ByVal Index As Integer,
                                            Optional ByVal IsReadOnly As Boolean = True)
        Dim Dgc As New DataGridViewComboBoxColumn
        ' Ds is late-bound, so it must expose a ToArray member that can be called at run time. The
        ' column binds to the returned array, not to Ds.
        Dgc.DataSource = Ds.ToArray
        Dgc.DisplayMember = DisplayMember
        Dgc.ValueMember = ValueMember
        Dgc.DataPropertyName = DataPropertyName
        Dgc.FlatStyle = FlatStyle.Flat
        Dgc.Name = Name
        Dgc.HeaderText = Header
        Dgc.Width = Width
        Dgc.DisplayIndex = Index
        If IsReadOnly Then
            Dgc.ReadOnly = True
            ' Read-only columns drop the dropdown button and show the value as plain text.
            Dgc.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
        End If
        Dgv.Columns.Add(Dgc)
    End Sub
    Public Shared Sub SetParameter(ByRef Cmd As Oracle.DataAccess.Client.OracleCommand, ByVal ColumnName As String, ByVal Value As Object, ByVal ColumnType As Oracle.DataAccess.Client.OracleDbType)
        Dim ArqParameter As Oracle.DataAccess.Client.OracleParameter
        ArqParameter = New Oracle.DataAccess.Client.OracleParameter(ColumnName, ColumnType)
        ' The parameter is added before its value is set, because the value is assigned by looking
        ' the parameter up by name.
        Cmd.Parameters.Add(ArqParameter)
        If TypeOf Value Is Integer Then
            Dim Valor As Integer = CType(Value, Integer)
            ' Zero of Integer, Long, Double and Single is sent as DBNull, so a real zero cannot be
            ' stored through this overload.
            If Valor = 0 Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf TypeOf Value Is Long Then
            Dim Valor As Long = CType(Value, Long)
            If Valor = 0 Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf TypeOf Value Is Double Then
            Dim Valor As Double = CType(Value, Double)
            If Valor = 0 Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf TypeOf Value Is Single Then
            Dim Valor As Single = CType(Value, Single)
            If Valor = 0 Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf TypeOf Value Is String Then
            Dim Valor As String = CType(Value, String)
            ' VB compares Nothing with strings as "", so an empty string becomes DBNull.
            If Valor = Nothing Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf TypeOf Value Is DateTime Then
            Dim Valor As DateTime = CType(Value, DateTime)
            ' Nothing for a DateTime is DateTime.MinValue, which is sent as DBNull.
            If Valor = Nothing Then
                Cmd.Parameters(ColumnName).Value = DBNull.Value
            Else
                Cmd.Parameters(ColumnName).Value = Value
            End If
        ElseIf Value Is Nothing Then
            Cmd.Parameters(ColumnName).Value = DBNull.Value
        Else
            Cmd.Parameters(ColumnName).Value = Value
        End If
    End Sub
    Public Shared Function PixelsToMM(ByVal N As Single, ByVal Dpi As Single) As Single
        ' There are 25.4 millimetres per inch, so 96 pixels at 96 dpi give 25.4.
        Return N * 25.4 / Dpi
    End Function

    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char) As Boolean
    End Function

    Public Shared Function GetInnerExceptionMessage(ByVal ex As Exception) As String
        ' Recurses down to the innermost exception and formats only its message.
        If ex.InnerException Is Nothing Then
            Return GetFormatException(ex.Message)
        ElseIf Not ex.InnerException Is Nothing Then
            Return GetInnerExceptionMessage(ex.InnerException)
        Else
            Return GetFormatException(ex.InnerException.Message)
        End If
    End Function

    Private Shared Function GetFormatException(ByVal Message As String)
        Dim Find As String = "ORA-"
        Dim Replace As String = "|"
        Dim Itemps() As String

        ' Every "ORA-" becomes a split marker. "Failed ORA-00001: unique ORA-06512: x" splits into
        ' three parts and returns "ORA-00001: unique ", dropping the leading text and any later
        ' errors. A message without "ORA-" is returned whole.
        Itemps = Message.Replace(Find, Replace).Split(New Char(0) {Replace})
        Select Case Itemps.Length
            Case 0
                Return Nothing
            Case 1
                Return Itemps(0)
            Case Else
                Return Find & Itemps(1)
        End Select
    End Function

    Public Shared Function CTypeDateString(ByVal o As Object, Optional ByVal culture As System.Globalization.CultureInfo = Nothing) As Object
        Try

            If o Is Nothing Then Return Nothing
            ' This exact blank pattern is treated as no date, just as Nothing is.
            If o.ToString().Trim() = "/  /" Then Return Nothing
            If culture Is Nothing Then
                ' The default culture reads the day before the month, and a parse failure below
                ' returns Nothing through the Catch.
                culture = New CultureInfo("es-CO", True)
            End If
            Return Date.Parse(o, culture)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Unlike the overload above, this one sets the direction and starts from DBNull. Only a
    ''' nonzero Long, Integer, Decimal or Short, a non-empty String or a Date other than MinValue
    ''' replaces it, so Double or Boolean values stay DBNull.
    ''' </summary>
    Public Shared Sub SetParameter(ByVal Comando As Oracle.DataAccess.Client.OracleCommand,
                                   ByVal ParameterName As String,
                                   ByVal ParameterDirection As ParameterDirection,
                                   ByVal OracleDbType As Oracle.DataAccess.Client.OracleDbType,
                                   Optional ByVal Value As Object = Nothing)

        Try
            Dim RuParameter As New Oracle.DataAccess.Client.OracleParameter
            RuParameter = New Oracle.DataAccess.Client.OracleParameter
            RuParameter.OracleDbType = OracleDbType
            RuParameter.Direction = ParameterDirection
            RuParameter.ParameterName = ParameterName
            RuParameter.Value = DBNull.Value

            If Not Value Is Nothing Then
                If Value.GetType() Is GetType(Long) Or Value.GetType() Is GetType(Integer) Or Value.GetType() Is GetType(Decimal) Or
                    Value.GetType() Is GetType(Short) Then

                    If Value <> 0 Then RuParameter.Value = Value
                End If
                If Value.GetType() Is GetType(String) Then
                    If Not String.IsNullOrEmpty(Value) Then RuParameter.Value = Value
                End If

                If Value.GetType() Is GetType(Date) Then
                    If Not (Value = Date.MinValue) Then RuParameter.Value = Value
                End If
            End If
            ' The parameter is added even when it holds DBNull, so output parameters still get
            ' their slot.
            Comando.Parameters.Add(RuParameter)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
