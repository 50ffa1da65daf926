Imports System.Linq.Expressions
Imports System.Reflection
Imports System.Resources
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

''' <summary>
''' Shared helpers of the maintenance forms, services and DAOs: form modes, states, sequences and
''' the database date, the language file, grid column styling and input checks.
''' </summary>
Public Class Util

    Public Enum ActionForm
        CREAR = 0
        EDITAR = 1
        QUERY = 2
        ELIMINAR = 3
    End Enum

    ''' <summary>
    ''' State codes of the maintenance tables: I (inactive, the state the forms refuse) and A.
    ''' </summary>
    Public Enum StateMaintenance
        I = 0
        A = 1
    End Enum

    ''' <summary>
    ''' What the rack position forms' owner and item buttons last did (ShowCharBtns).
    ''' </summary>
    Public Enum TlyRackPositionActions
        Owner = 1
        OwnerSupr = 2
        Item = 3
    End Enum

    ''' <summary>
    ''' Next value of the named sequence; each call uses up one number.
    ''' </summary>
    Public Shared Function GetSequence(Name As String, ByRef Context As ContextMaintenance) As Long
        If Not Regex.IsMatch(If(Name, ""), "^[A-Za-z][A-Za-z0-9_$#.]*$") Then
            Throw New ArgumentException("Invalid sequence name.", "Name")
        End If
        Dim sql = String.Format("SELECT {0}.NEXTVAL FROM DUAL", Name)
        Return Context.Database.SqlQuery(Of Long)(sql).First()
    End Function

    ''' <summary>
    ''' The date of the database session, not of the local clock.
    ''' </summary>
    Public Shared Function GetCurrentDate(ByRef Context As ContextMaintenance) As Date
        Return Context.Database.SqlQuery(Of Date)("SELECT CURRENT_DATE FROM DUAL").First()
    End Function

    ''' <summary>
    ''' True means the key is rejected: not a digit, not a control key, not the decimal separator.
    ''' </summary>
    Public Shared Function TxtOnlyNumber(ByVal KeyChar As Char, Optional DecimalChar As String = Nothing) As Boolean
        If Char.IsDigit(KeyChar) Then Return False
        If Char.IsControl(KeyChar) Then Return False
        If (Not IsNothing(DecimalChar)) AndAlso (DecimalChar = KeyChar) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' True when the text holds digits only.
    ''' </summary>
    Public Shared Function ValidateOnlyNumber(ByVal Text As String) As Boolean
        Return Regex.IsMatch(If(Text, ""), "^[0-9]+$")
    End Function

    ''' <summary>
    ''' A phone number: digits, optionally with a leading + and spaces, dashes or parentheses, 7 to
    ''' 15 digits in all.
    ''' </summary>
    Public Shared Function ValidatePhone(ByVal Phone As String) As Boolean
        If Not Regex.IsMatch(If(Phone, ""), "^\+?[0-9 ()\-]+$") Then Return False
        Dim digits = Regex.Replace(Phone, "[^0-9]", "").Length
        Return digits >= 7 AndAlso digits <= 15
    End Function

    Public Shared Function ValidateEmail(ByVal Email As String) As Boolean
        Return Regex.IsMatch(If(Email, ""), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ''' <summary>
    ''' ColumnName must name a column that already exists in the grid. A Color other than Empty
    ''' paints the column's cells.
    ''' </summary>
    Public Shared Sub ApplyCustomStyleDColumn(Dgv As DataGridView, ColumnName As String, Header As String, Width As Integer, Index As Integer, Optional IsReadOnly As Boolean = True, Optional Color As Drawing.Color = Nothing)
        Dgv.Columns.Item(ColumnName).Visible = True
        Dgv.Columns.Item(ColumnName).HeaderText = Header
        Dgv.Columns.Item(ColumnName).Width = Width
        Dgv.Columns.Item(ColumnName).DisplayIndex = Index
        TorreVo.CCLUtilidades.KeepColumnStyles(Dgv)
        Dgv.Columns.Item(ColumnName).ReadOnly = IsReadOnly
        If Not Color.IsEmpty Then Dgv.Columns.Item(ColumnName).DefaultCellStyle.BackColor = Color
    End Sub

    Public Shared Function GetResxMessage(Key As String) As String
        Using Messages = New ResXResourceSet(My.Resources.langFile)
            Return Messages.GetString(Key)
        End Using
    End Function

    ''' <summary>
    ''' Index 0 holds the first entry's text and index 1 its value.
    ''' </summary>
    Public Shared Function DropDownListFirstValue() As String()
        Dim Items(2) As String
        Items(0) = GetResxMessage("DdlFirstValueName")
        Items(1) = GetResxMessage("DdlFirstValueId")
        Return Items
    End Function

    ''' <summary>
    ''' Sorts by a property named at runtime, e.g. "INA_NAME desc".
    ''' </summary>
    Public Shared Function OrderBy(Of T)(ByVal source As IQueryable(Of T), ByVal sortExpression As String) As IQueryable(Of T)
        If String.IsNullOrWhiteSpace(sortExpression) Then Return source
        Dim parts As String() = sortExpression.Trim.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim isDescending As Boolean = parts.Length > 1 AndAlso parts(1).ToLower().Contains("esc")
        Dim tType As Type = GetType(T)
        Dim prop As PropertyInfo = tType.GetProperty(parts(0))
        If prop Is Nothing Then
            Throw New ArgumentException(String.Format("No property '{0}' on type '{1}'", parts(0), tType.Name))
        End If
        Dim parameter As ParameterExpression = Expression.Parameter(tType)
        Dim sortLambda = Expression.Lambda(Expression.[Property](parameter, prop), parameter)
        Dim sorter As MethodInfo = GetType(Queryable).GetMethods().First(Function(x) x.Name = If(isDescending, "OrderByDescending", "OrderBy") AndAlso x.GetParameters().Length = 2).MakeGenericMethod(tType, prop.PropertyType)
        Return DirectCast(sorter.Invoke(Nothing, New Object() {source, sortLambda}), IQueryable(Of T))
    End Function

    ''' <summary>
    ''' The innermost exception's message, cut to its first Oracle error.
    ''' </summary>
    Public Shared Function GetInnerExceptionMessage(ex As Exception) As String
        If ex.InnerException Is Nothing Then Return GetFormatException(ex.Message)
        Return GetInnerExceptionMessage(ex.InnerException)
    End Function

    ''' <summary>
    ''' The innermost exception's whole message (the delete errors of the query forms).
    ''' </summary>
    Public Shared Function GetInnerExceptionMessage2(ex As Exception) As String
        Do While ex.InnerException IsNot Nothing
            ex = ex.InnerException
        Loop
        Return ex.Message
    End Function

    ''' <summary>
    ''' Keeps only the first Oracle error: "X ORA-00001: a ORA-06512: b" gives "ORA-00001: a ".
    ''' </summary>
    Private Shared Function GetFormatException(Message As String) As String
        Dim lstr As String() = Message.Replace("ORA-", "|").Split("|"c)
        If lstr.Length = 1 Then Return lstr(0)
        Return "ORA-" & lstr(1)
    End Function

End Class
