Imports System.Linq
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Public Class TlyTrafficAreasDao
    Private Context As ContextInventory

    Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub


    Public Function GetByCode(DepotId As Long, Code As String) As TLY_TRAFFIC_AREAS

        Try
            Dim Ret As TLY_TRAFFIC_AREAS
            ' Depot is reached only through the section, so areas without a matching section never
            ' match. Code must match whole, ignoring case.
            Dim lstSpService = From o In Context.TLY_TRAFFIC_AREAS
                               Join sec In Context.TLY_SECTIONS On sec.SEC_ID Equals o.TRA_SECTION_ID
                                Where o.TRA_CODE.ToUpper() = Code.ToUpper() And o.TRA_DELETED = "N" And sec.SEC_DEPOT_ID = DepotId
                                Select o

            ' With several matches and no Order By, which comes back is not fixed. Nothing when
            ' none.
            Ret = lstSpService.FirstOrDefault()
            Return Ret

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
