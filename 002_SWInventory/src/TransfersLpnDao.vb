' Wraps the inventory transfer and move-validation stored procedures exposed by the shared
' context, and each procedure reports its outcome through an output message parameter rather than
' a result set. Both transfer methods turn any message other than EXIT_SUCCESS into an exception,
' while validation hands the raw message back to the caller.
Imports System.Data.Objects

Public Class TransfersLpnDao
    Private Context As ContextInventory

    Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Sub Create(pOwnerId As Long, pDepotId As Long, pSrcLpnId As Long, pSrcLpnItemId As Long, pDstLpnId As Long, pQty As Decimal, pUser As String)
        Try
            ' "RT" is only the starting value; the procedure overwrites it, and that message
            ' becomes the exception text on failure.
            Dim p_msg As ObjectParameter = New ObjectParameter("p_MSG", "RT")
            Me.Context.PK_INVENTORY_SP_TRANSFER(pOwnerId, pDepotId, pSrcLpnId, pSrcLpnItemId, pDstLpnId, pQty, pUser, p_msg)
            If p_msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_msg.Value)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub CreateTransfer(pOwnerId As Long, pDepotId As Long, pSrcLpnItemId As String, pDstLpnId As Long, pUser As String)
        Try
            Dim p_msg As ObjectParameter = New ObjectParameter("p_MSG", "RT")
            Me.Context.PK_INVENTORY_SP_TRANSFER2(pOwnerId, pDepotId, pSrcLpnItemId, pDstLpnId, pUser, p_msg)
            If p_msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(p_msg.Value)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function Validate(p_SrcId As Long, p_SrcType As String, p_DstId As Long, p_DstType As String, p_Quantity As Long, p_User As String) As Object
        Dim p_msg As ObjectParameter = New ObjectParameter("p_Msg", "RT")
        ' The message is not checked here, so callers must inspect the returned value themselves
        ' to decide whether the move is allowed.
        Me.Context.SP_VALIDATE_MOVES(p_SrcId, p_SrcType, p_DstId, p_DstType, p_Quantity, p_User, p_msg)
        Return p_msg.Value
    End Function

End Class
