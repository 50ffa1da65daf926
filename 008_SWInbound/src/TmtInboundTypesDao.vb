''' <summary>
''' Inbound types of an owner and depot, on ContextInbound.
''' </summary>
Public Class TmtInboundTypesDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The undeleted, active types by description, after a first entry with id 0 that stands for
    ''' no type.
    ''' </summary>
    Public Function GetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL)
        Dim l As New List(Of TMT_INBOUND_TYPES_VL) From {New TMT_INBOUND_TYPES_VL With {.IBT_ID = 0, .IBT_DESCRIPTION = "-"}}
        l.AddRange(From o In Context.TMT_INBOUND_TYPES
                   Where o.IBT_DELETED = "N" AndAlso o.IBT_STATE <> "I" AndAlso o.IBT_OWNER_ID = OwnerId AndAlso o.IBT_DEPOT_ID = DepotId
                   Order By o.IBT_DESCRIPTION
                   Select New TMT_INBOUND_TYPES_VL With {.IBT_ID = o.IBT_ID, .IBT_DESCRIPTION = o.IBT_DESCRIPTION})
        Return l
    End Function

    ''' <summary>
    ''' The undeleted type of the owner and depot with that id, with its lot, expiry, created-date
    ''' and serial flags; Nothing when there is none.
    ''' </summary>
    Public Function GetCList3(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Id As Long) As TMT_INBOUND_TYPES
        Return (From o In Context.TMT_INBOUND_TYPES
                Where o.IBT_DELETED = "N" AndAlso o.IBT_OWNER_ID = OwnerId AndAlso o.IBT_DEPOT_ID = DepotId AndAlso o.IBT_ID = Id).FirstOrDefault
    End Function
End Class
