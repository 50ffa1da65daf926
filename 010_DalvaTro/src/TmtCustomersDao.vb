''' <summary>
''' The customer search of the reports, over VMT_CUSTOMERS_VO1.
''' </summary>
Public Class TmtCustomersDao
    ''' <summary>
    ''' The reports context every query here reads, set once by the constructor; nothing in this
    ''' class creates or disposes it.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Shared by GetByFilter and GetCountByFilter, so a page and its total always see the same
    ''' rows; an empty or Nothing filter adds no condition, Name and Contact match
    ''' case-insensitively anywhere in the text (Name "ana" finds "MARIANA"), Uid and State match
    ''' exactly.
    ''' </summary>
    Private Function Query(Name As String, Contact As String, Uid As String, State As String) As IQueryable(Of VMT_CUSTOMERS_VO1)
        Dim AnyName As Boolean = String.IsNullOrEmpty(Name), AnyContact As Boolean = String.IsNullOrEmpty(Contact)
        Dim AnyUid As Boolean = String.IsNullOrEmpty(Uid), AnyState As Boolean = String.IsNullOrEmpty(State)
        ' If(…, "") keeps ToUpper off Nothing; the result is then unused because the matching Any
        ' flag is True.
        Dim NameUp As String = If(Name, "").ToUpper(), ContactUp As String = If(Contact, "").ToUpper()
        Return From o In Context.VMT_CUSTOMERS_VO1
               Where (AnyName OrElse o.CST_NAME.ToUpper().IndexOf(NameUp) >= 0) AndAlso (AnyContact OrElse o.CST_CONTACT.ToUpper().IndexOf(ContactUp) >= 0) _
                   AndAlso (AnyUid OrElse o.CST_UID = Uid) AndAlso (AnyState OrElse o.CST_STATE = State)
    End Function

    ''' <summary>
    ''' One page (Skip, Take; Take 0 takes all) of the matching customers, by name or by
    ''' SortExpression ("COLUMN [ASC|DESC]").
    ''' </summary>
    Public Function GetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)
        Dim q = Query(Name, Contact, Uid, State).OrderBy(Function(o) o.CST_NAME).AsQueryable()
        ' Name order is the default, and only a non-empty SortExpression passes the query through
        ' Util.OrderBy.
        If Not String.IsNullOrEmpty(SortExpression) Then q = Util.OrderBy(q, SortExpression)
        ' Take 0 returns every matching row and ignores Skip.
        If Take = 0 Then Return q.ToList()
        ' Skip 20 and Take 10 give rows 21 to 30; CInt throws OverflowException for values outside
        ' the Int32 range.
        Return q.Skip(CInt(Skip)).Take(CInt(Take)).ToList()
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
        Return Query(Name, Contact, Uid, State).LongCount()
    End Function
End Class
