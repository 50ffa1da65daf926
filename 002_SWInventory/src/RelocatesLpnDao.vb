''' <summary>
''' Wraps two relocation stored procedures of the context. Validate returns the procedure's message
''' unchecked for the caller to inspect. Create turns any message other than EXIT_SUCCESS into an
''' exception.
''' </summary>
Public Class RelocatesLpnDao
    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Sub Create(ByVal pLpnId As Long, ByVal pOwnerId As Long, ByVal pDepotId As Long, ByVal pLocationType As String, _
                        ByVal pLocationId As Long, ByVal pReason As String, ByVal pUser As String)
        Try

            Dim P_MSG As New ObjectParameter("P_MSG", "RT")

            Me.Context.PK_INVENTORY_SP_RELOCATE(pLpnId, pOwnerId, pDepotId, pLocationType, pLocationId, pReason, pUser, P_MSG)

            ' Any other returned message, including the initial "RT" if the procedure leaves it
            ' unchanged, becomes the exception text.
            If P_MSG.Value <> "EXIT_SUCCESS" Then
                Throw New System.Exception(P_MSG.Value)
            End If


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function Validate(ByVal p_LpnType As String, p_LpnId As Long, ByVal p_LocationType As String, _
                          ByVal p_LocationId As Long) As Object

        Dim oParam As New ObjectParameter("p_Msg", "RLC")
        Me.Context.PK_INVENTORY_SP_VALIDATE_RELOCATION(p_LpnType, p_LpnId, p_LocationType, p_LocationId, oParam)

        ' Returned as Object, exactly as the procedure set it.
        Validate = oParam.Value

    End Function


End Class
