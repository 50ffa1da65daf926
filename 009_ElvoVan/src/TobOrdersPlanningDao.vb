''' <summary>
''' Reads and changes order-planning records for one outbound context. GetList and GetListCount run
''' the same owner, depot, name and type filter over VOB_ORDERS_PLANNING_VO1, so a page and its
''' total agree. Create, Update and Delete pass a record's fields to stored procedures and turn any
''' p_msg other than "EXIT_SUCCESS" into an exception. GetUID takes the next sequence value through
''' Util.GetSequence.
''' </summary>
Public Class TobOrdersPlanningDao

  Private Context As ContextOutbound

  Sub New(Context As ContextOutbound)
    Me.Context = Context
  End Sub
  Function GetUID() As Long
    Try
      Return Util.GetSequence("TOB_ORDERS_PLANNING_SEQ", Context)
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function GetList(OwnerId As Long, DepotId As Long, Name As String, OrderPlanningType As Long, Optional Skip As Long = 0, Optional Take As Long = 0, Optional SortExpression As String = Nothing) As List(Of VOB_ORDERS_PLANNING_VO1)
    Dim exp As IQueryable(Of VOB_ORDERS_PLANNING_VO1)
    ' A null name becomes empty, and Contains("") matches every name, so the name test then passes
    ' all rows.
    If Name Is Nothing Then Name = ""
    Try
      With Context
        ' An OrderPlanningType of 0 switches the type filter off, returning every type for the
        ' owner and depot.
        exp = From o In .VOB_ORDERS_PLANNING_VO1 _
        Where o.OPN_OWNER_ID = OwnerId And o.OPN_DEPOT_ID = DepotId AndAlso (o.OPN_NAME.ToLower.Contains(Name.ToLower) Or Name = Nothing) _
        AndAlso (o.OPN_ORDERPLANNING_TYPE_ID = OrderPlanningType Or OrderPlanningType = 0) _
        Select o
        If SortExpression IsNot Nothing Then
          exp = Util.OrderBy(exp, SortExpression)
        Else
          exp = exp.OrderBy(Function(o) o.OPN_NAME)
        End If
        ' For Long, Nothing is 0, so only Skip=0 and Take=0 give the whole list; Skip 20, Take 10
        ' gives rows 21–30, while Skip 5 with Take 0 gives an empty list.
        If Take = Nothing AndAlso Skip = Nothing Then
          Return exp.ToList
        Else
          Return exp.Skip(Skip).Take(Take).ToList 'return data with paging
        End If
      End With
    Catch ex As Exception
      Throw
    End Try
  End Function

  Function GetListCount(OwnerId As Long, DepotId As Long, Name As String, OrderPlanningType As Long) As Long
    If Name Is Nothing Then Name = ""
    Try
      With Context
        ' OrderPlanningType = Nothing is a test against 0 here.
        Dim exp = From o In .VOB_ORDERS_PLANNING_VO1 _
          Where o.OPN_OWNER_ID = OwnerId And o.OPN_DEPOT_ID = DepotId AndAlso (o.OPN_NAME.ToLower.Contains(Name.ToLower) Or Name = Nothing) _
          AndAlso (o.OPN_ORDERPLANNING_TYPE_ID = OrderPlanningType Or OrderPlanningType = Nothing) _
          Select o
        Return exp.Count
      End With
    Catch ex As Exception
      Throw
    End Try
  End Function

#Region "CRUD"

  Public Function Create(o As TOB_ORDERS_PLANNING, UName As String)
    Try
      Dim msg As New ObjectParameter("p_msg", "")
      ' The procedure fills this output parameter with the new record's id, which is returned on
      ' success.
      Dim p_OPN_ID As New ObjectParameter("p_OPN_ID", "")
      With o
        Context.PK_OUTB_MAIN_SP_ORDERS_PLANNING_CREATE(.OPN_OWNER_ID, .OPN_DEPOT_ID, .OPN_NAME, .OPN_ORDERPLANNING_TYPE_ID, .OPN_DESCRIPTION, UName, msg, p_OPN_ID)
      End With
      ' The procedure reports its outcome only through p_msg, whose text becomes the exception
      ' message.
      If msg.Value <> "EXIT_SUCCESS" Then
        Throw New Exception(msg.Value)
      Else
        Return p_OPN_ID.Value
      End If
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Sub Update(o As TOB_ORDERS_PLANNING, UName As String)
    Dim msg As ObjectParameter
    Try

      msg = New ObjectParameter("p_msg", "")
      With o
        Context.PK_OUTB_MAIN_SP_ORDERS_PLANNING_UPDATE(.OPN_ID, .OPN_NAME, .OPN_ORDERPLANNING_TYPE_ID, .OPN_DESCRIPTION, UName, msg)
      End With

      If msg.Value <> "EXIT_SUCCESS" Then
        Throw New Exception(msg.Value)
      End If
    Catch ex As Exception
      Throw
    End Try
  End Sub

  Public Sub Delete(Id As Integer, UName As String)
    Try
      Dim msg As New ObjectParameter("p_msg", "")
      Context.PK_OUTB_MAIN_SP_ORDERS_PLANNING_DELETE(Id, UName, msg)
      If msg.Value <> "EXIT_SUCCESS" Then
        Throw New Exception(msg.Value)
      End If
    Catch ex As Exception
      Throw
    End Try
  End Sub
#End Region


End Class
