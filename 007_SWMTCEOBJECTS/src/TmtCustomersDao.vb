Imports System.Linq.Expressions

''' <summary>
''' Customer search over VMT_CUSTOMERS_VO1. GetByFilter and GetCountByFilter apply the same
''' filters: the owner always, and name, contact, UID (contained, any case) and state when given.
''' </summary>
Public Class TmtCustomersDao
    Private Context As MtceObjectsContext

    Public Sub New(Context As MtceObjectsContext)
        Me.Context = Context
    End Sub

    Private Function Filter(OwnerId As Long, Name As String, Contact As String, Uid As String, State As String) As IQueryable(Of VMT_CUSTOMERS_VO1)
        Dim q = From o In Context.VMT_CUSTOMERS_VO1 Where o.CST_OWNER_ID = OwnerId
        If Not String.IsNullOrEmpty(Name) Then
            Dim s = Name.ToLower()
            q = q.Where(Function(o) o.CST_NAME.ToLower().IndexOf(s) >= 0)
        End If
        If Not String.IsNullOrEmpty(Contact) Then
            Dim s = Contact.ToLower()
            q = q.Where(Function(o) o.CST_CONTACT.ToLower().IndexOf(s) >= 0)
        End If
        If Not String.IsNullOrEmpty(Uid) Then
            Dim s = Uid.ToLower()
            q = q.Where(Function(o) o.CST_UID.ToLower().IndexOf(s) >= 0)
        End If
        If Not String.IsNullOrEmpty(State) Then
            q = q.Where(Function(o) o.CST_STATE = State)
        End If
        Return q
    End Function

    ''' <summary>
    ''' One page (Skip, Take) sorted by SortExpression ("CST_NAME Asc", "CST_UID Desc"); without a
    ''' SortExpression the page is sorted by name. Take 0 returns every row from Skip on.
    ''' </summary>
    Public Function GetByFilter(Skip As Long, Take As Long, SortExpression As String, OwnerId As Long, Name As String, Contact As String, Uid As String, State As String) As List(Of VMT_CUSTOMERS_VO1)
        Dim q = Filter(OwnerId, Name, Contact, Uid, State)
        If String.IsNullOrWhiteSpace(SortExpression) Then SortExpression = "CST_NAME Asc"
        Dim parts = SortExpression.Trim().Split(" "c)
        Dim p = Expression.Parameter(GetType(VMT_CUSTOMERS_VO1), "o")
        Dim member = Expression.Property(p, parts(0))
        Dim method = If(parts.Length > 1 AndAlso parts(1).ToLower().StartsWith("desc"), "OrderByDescending", "OrderBy")
        Dim sorted = q.Provider.CreateQuery(Of VMT_CUSTOMERS_VO1)(Expression.Call(GetType(Queryable), method,
            {GetType(VMT_CUSTOMERS_VO1), member.Type}, q.Expression, Expression.Quote(Expression.Lambda(member, p))))
        sorted = sorted.Skip(CInt(Skip))
        If Take > 0 AndAlso Take < Integer.MaxValue Then sorted = sorted.Take(CInt(Take))
        Return sorted.ToList()
    End Function

    Public Function GetCountByFilter(OwnerId As Long, Name As String, Contact As String, Uid As String, State As String) As Long
        Return Filter(OwnerId, Name, Contact, Uid, State).LongCount()
    End Function
End Class
