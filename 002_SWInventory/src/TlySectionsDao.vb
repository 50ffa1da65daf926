' Builds a drop-down list of one depot's sections. A placeholder entry from
' Util.DropDownListFirstValue always comes first, then the depot's undeleted sections sorted by
' lower-cased description.
Imports System.Linq
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Public Class TlySectionsDao
    Private Context As ContextInventory

    Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub


    Public Function GetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL)
        Try
            Dim Ret As List(Of TLY_SECTIONS_VL)
            ' Leaving State as Nothing turns off the state filter, so sections in every state are
            ' listed; otherwise SEC_STATE must equal State.
            Dim lstSpService = From o In Context.TLY_SECTIONS
                                Where o.SEC_DELETED = "N" And o.SEC_DEPOT_ID = DepotId And (State = Nothing Or o.SEC_STATE = State)
                                Order By o.SEC_DESCRIPTION.ToLower()
                                Select New With {.SEC_ID = o.SEC_ID, .SEC_DESCRIPTION = o.SEC_DESCRIPTION}


            Ret = New List(Of TLY_SECTIONS_VL)
            Dim X As TLY_SECTIONS_VL
            X = New TLY_SECTIONS_VL()
            ' The placeholder takes its description from element 0 and its id from element 1 of
            ' the same pair.
            X.SEC_DESCRIPTION = Util.DropDownListFirstValue()(0)
            X.SEC_ID = Util.DropDownListFirstValue()(1)
            Ret.Add(X)
            For Each o In lstSpService
                X = New TLY_SECTIONS_VL
                X.SEC_ID = o.SEC_ID
                X.SEC_DESCRIPTION = o.SEC_DESCRIPTION
                Ret.Add(X)
            Next o
            Return Ret

        Catch ex As Exception
            Throw
        End Try
    End Function


End Class
