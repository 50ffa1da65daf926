''' <summary>
''' Provides data access for inbound types through a ContextMaintenance supplied by the caller. It
''' covers lookup lists, filtered and paged listings with a matching count, lookup by code, and
''' create, update and soft delete. The write methods only change entities tracked by the context
''' and never save it, so the caller must persist the changes. EnabledToDeleted checks whether any
''' inbound order still uses a type, which a caller can do before calling Delete.
''' </summary>
Public Class TmtInboundTypesDao
  ''' <summary>
  ''' Shared with the caller, which owns it and decides when the changes made here are saved.
  ''' </summary>
  Private Context As ContextMaintenance

  Public Sub New(ByVal Context As ContextMaintenance)
    Me.Context = Context
  End Sub

  Public Function GetByCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
    Try
      ' A zero OwnerId or DepotId turns that filter off. For example, OwnerId 0 with DepotId 5
      ' returns the undeleted types of depot 5 whose state is not "I", for every owner.
      Dim query = From o In Context.TMT_INBOUND_TYPES
                  Where o.IBT_DELETED = "N" AndAlso o.IBT_STATE <> "I" AndAlso (o.IBT_OWNER_ID = OwnerId Or OwnerId = 0) AndAlso (o.IBT_DEPOT_ID = DepotId Or DepotId = 0)
                  Order By o.IBT_DESCRIPTION
                  Select New With {.IBT_ID = o.IBT_ID, .IBT_DESCRIPTION = o.IBT_DESCRIPTION}

      ' The query projects only the id and description, so each row is copied into a
      ' TMT_INBOUND_TYPES_VL as it is enumerated.
      Dim queryList = New List(Of TMT_INBOUND_TYPES_VL)
      For Each Item In query
        Dim menudetail As New TMT_INBOUND_TYPES_VL With {.IBT_ID = Item.IBT_ID, .IBT_DESCRIPTION = Item.IBT_DESCRIPTION}
        queryList.Add(menudetail)
      Next

      Return queryList
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function GetByFilter(Optional ByVal Description As String = Nothing, Optional ByVal State As String = Nothing, Optional ByVal OwnerId As Long = 0, Optional ByVal DepotId As Long = 0, Optional ByVal Skip As Long = 0, Optional ByVal Take As Long = 0, Optional ByVal SortExpression As String = Nothing) As List(Of VMT_INBOUND_TYPES_VO1)
    Try
      ' Description matches as a case-insensitive substring. A State of Nothing and zero ids skip
      ' their filters, and the rows are ordered by lowercased description by default.
      Dim query = From o In Context.VMT_INBOUND_TYPES_VO1
                  Where (o.IBT_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description = Nothing) AndAlso (o.IBT_STATE = State Or State = Nothing) AndAlso (o.IBT_OWNER_ID = OwnerId Or OwnerId = 0) AndAlso (o.IBT_DEPOT_ID = DepotId Or DepotId = 0)
                  Select o
                  Order By o.IBT_DESCRIPTION.ToLower

      ' When a sort expression is given, the query is passed through Util.OrderBy with it.
      If SortExpression IsNot Nothing Then query = Util.OrderBy(Of VMT_INBOUND_TYPES_VO1)(query, SortExpression)
      ' Paging is used only when Skip or Take is nonzero. For example, Skip 20 with Take 10
      ' returns rows 21 to 30, while Skip 20 with Take 0 reaches Take(0) and returns no rows.
      If Take = 0 AndAlso Skip = 0 Then
        Return query.ToList
      Else
        Return query.Skip(Skip).Take(Take).ToList
      End If
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function GetByFilterCount(Optional ByVal Description As String = Nothing, Optional ByVal State As String = Nothing, Optional ByVal OwnerId As Long = 0, Optional ByVal DepotId As Long = 0) As Long
    Try
      ' Uses the same filter as GetByFilter but no paging, so the result is the total that the
      ' pages are drawn from.
      Dim query = From o In Context.VMT_INBOUND_TYPES_VO1
                  Where (o.IBT_DESCRIPTION.ToLower.Contains(Description.ToLower) Or Description = Nothing) AndAlso (o.IBT_STATE = State Or State = Nothing) AndAlso (o.IBT_OWNER_ID = OwnerId Or OwnerId = 0) AndAlso (o.IBT_DEPOT_ID = DepotId Or DepotId = 0)
                  Select o
                  Order By o.IBT_DESCRIPTION.ToLower

      Return query.Count
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function GetByCodeAndOwner(ByVal Code As String, ByVal OwnerId As Long, ByVal DepotId As Long) As TMT_INBOUND_TYPES
    Try
      ' The code is compared without regard to case. Owner and depot must match exactly, so zero
      ' is not a wildcard here. It returns the first undeleted match, or Nothing.
      Dim query = From o In Context.TMT_INBOUND_TYPES
                  Where (o.IBT_CODE.ToLower = Code.ToLower AndAlso o.IBT_OWNER_ID = OwnerId AndAlso o.IBT_DEPOT_ID = DepotId) AndAlso o.IBT_DELETED = "N"
                  Select o

      Return query.FirstOrDefault
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function Create(ByRef o As TMT_INBOUND_TYPES, ByVal UName As String) As TMT_INBOUND_TYPES
    Try
      ' The new id comes from the named sequence. The created and modified stamps share one
      ' timestamp and the version starts at 1, and the entity is only added to the context.
      o.IBT_ID = Util.GetSequence("TMT_INBOUND_TYPES_SEQ", Context)
      o.IBT_CREATED_BY = UName
      o.IBT_CREATED_ON = Util.GetCurrentDate(Context)
      o.IBT_MODIFIED_BY = UName
      o.IBT_MODIFIED_ON = o.IBT_CREATED_ON
      o.IBT_VERSION = 1
      o.IBT_DELETED = "N"
      Context.TMT_INBOUND_TYPES.Add(o)
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function Update(ByRef o As TMT_INBOUND_TYPES, ByVal UName As String) As TMT_INBOUND_TYPES
    Dim Current As TMT_INBOUND_TYPES

    Try
      ' Find returns the tracked row for the id. Only the fields listed below are copied from o,
      ' so the creation audit fields and the deleted flag keep their stored values.
      Current = Context.TMT_INBOUND_TYPES.Find(o.IBT_ID)

      Current.IBT_DESCRIPTION = o.IBT_DESCRIPTION
      Current.IBT_CODE = o.IBT_CODE
      Current.IBT_OWNER_ID = o.IBT_OWNER_ID
      Current.IBT_DEPOT_ID = o.IBT_DEPOT_ID
      Current.IBT_STATE = o.IBT_STATE
      Current.IBT_CREATED_DATE = o.IBT_CREATED_DATE
      Current.IBT_EXPIRY_DATE = o.IBT_EXPIRY_DATE
      Current.IBT_LOT = o.IBT_LOT
      Current.IBT_SERIAL = o.IBT_SERIAL
      Current.IBT_DEFAULT_QA_STATE_ID = o.IBT_DEFAULT_QA_STATE_ID

      Current.IBT_MODIFIED_BY = UName
      Current.IBT_MODIFIED_ON = Util.GetCurrentDate(Context)
      ' The version counts modifications: it goes up by one on each update and on delete.
      Current.IBT_VERSION += 1

      Return Current
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function EnabledToDeleted(ByVal InboundTypesId As Long) As Boolean
    Try
      ' The result is True only when no undeleted inbound order refers to this type.
      Dim order = From o In Context.TIB_INBOUND_ORDERS
                  Where o.IBO_INBOUNDTYPE_ID = InboundTypesId AndAlso o.IBO_DELETED = "N"
                  Select o

      If order.Count = 0 Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      Throw
    End Try
  End Function

  Public Function Delete(ByVal InboundTypeId As Long, ByVal UName As String)
    Try
      Dim Current As TMT_INBOUND_TYPES = Context.TMT_INBOUND_TYPES.Find(InboundTypeId)
      ' This is a soft delete. The "Y" flag hides the row from GetByCList and GetByCodeAndOwner,
      ' which both require "N".
      Current.IBT_DELETED = "Y"
      Current.IBT_MODIFIED_BY = UName
      Current.IBT_MODIFIED_ON = Util.GetCurrentDate(Context)
      Current.IBT_VERSION += 1
    Catch ex As Exception
      Throw
    End Try
  End Function
End Class
