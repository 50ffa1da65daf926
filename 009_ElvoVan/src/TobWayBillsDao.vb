''' <summary>
''' Reads and writes TOB_WAYBILLS through the caller's ContextOutbound. Nothing here saves: the caller
''' commits with Context.SaveChanges, so several changes go to the database together.
''' </summary>
Public Class TobWayBillsDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>Next waybill id, from sequence TOB_WAYBILLS_SEQ (also used for the waybill's lines).</summary>
    Function GetUID() As Long
        Return Util.GetSequence("TOB_WAYBILLS_SEQ", Context)
    End Function

    ''' <summary>The serial to suggest for a new waybill of the owner and depot: one past the highest
    ''' serial they have used, or 1 for the first.</summary>
    Function GetSerial(OwnerId As Long, DepotId As Long) As Long
        Dim last = (From w In Context.TOB_WAYBILLS
                    Where w.WAY_OWNER_ID = OwnerId AndAlso w.WAY_DEPOT_ID = DepotId AndAlso w.WAY_SERIAL IsNot Nothing
                    Select w.WAY_SERIAL).Max()
        Return If(last, 0) + 1
    End Function

    Function GetById(Id As Long) As TOB_WAYBILLS
        Return Context.TOB_WAYBILLS.Find(Id)
    End Function

    Sub Create(o As TOB_WAYBILLS, UName As String)
        o.WAY_CREATED_BY = UName
        o.WAY_CREATED_ON = Now
        o.WAY_MODIFIED_BY = UName
        o.WAY_MODIFIED_ON = o.WAY_CREATED_ON
        o.WAY_VERSION = 1
        o.WAY_DELETED = "N"
        Context.TOB_WAYBILLS.Add(o)
    End Sub

    ''' <summary>Takes the values of o into the stored waybill of the same id. o may be a new object
    ''' that the form filled: the creation stamps and the deleted flag then stay as stored.</summary>
    Sub Update(o As TOB_WAYBILLS, UName As String)
        Dim current = Context.TOB_WAYBILLS.Find(o.WAY_ID)
        If current Is Nothing Then Throw New InvalidOperationException("La guía " & o.WAY_ID & " no existe.")
        If current IsNot o Then
            o.WAY_CREATED_BY = current.WAY_CREATED_BY
            o.WAY_CREATED_ON = current.WAY_CREATED_ON
            o.WAY_VERSION = current.WAY_VERSION
            o.WAY_DELETED = current.WAY_DELETED
            Context.Entry(current).CurrentValues.SetValues(o)
        End If
        current.WAY_MODIFIED_BY = UName
        current.WAY_MODIFIED_ON = Now
        current.WAY_VERSION += 1
    End Sub

    ''' <summary>Marks the waybill deleted (it stays in the table with WAY_DELETED = "Y").</summary>
    Sub Delete(Id As Long, UName As String)
        Dim o = Context.TOB_WAYBILLS.Find(Id)
        If o Is Nothing Then Return
        o.WAY_DELETED = "Y"
        Update(o, UName)
    End Sub

    ''' <summary>The waybills of the owner and depot that are not deleted; a filter of 0 is not applied.
    ''' WaybillId, PackingSlipId and CustomerId narrow the list.</summary>
    Function GetByFilter(OwnerId As Long, DepotId As Long, WaybillId As Long, PackingSlipId As Long, CustomerId As Long) As List(Of VOB_WAYBILLS_VO1)
        Dim ps As String = PackingSlipId.ToString()
        Return (From w In Context.VOB_WAYBILLS_VO1
                Where w.WAY_OWNER_ID = OwnerId AndAlso w.WAY_DEPOT_ID = DepotId AndAlso w.WAY_DELETED = "N" AndAlso
                      (WaybillId = 0 OrElse w.WAY_ID = WaybillId) AndAlso
                      (CustomerId = 0 OrElse w.WAY_CUSTOMER_ID = CustomerId) AndAlso
                      (PackingSlipId = 0 OrElse w.WPS_PACKINGSLIP_ID.Contains(ps))
                Order By w.WAY_ID Descending
                Select w).ToList()
    End Function

End Class
