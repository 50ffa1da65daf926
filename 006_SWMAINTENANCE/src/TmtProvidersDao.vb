' Loads one owner's providers from the maintenance context and returns them behind a leading
' placeholder entry with id 0 and name "-". Passing no id lists all providers of the owner.
Imports SW_MTCE_OBJECTS
Public Class TmtProvidersDao
    Private Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetListProvider(ByVal OwnerId As Long, Optional ByVal PrvId As String = Nothing) As List(Of VMT_PROVIDERS_VO1)
        Try
            Dim LsRet As Object
            If PrvId Is Nothing Then 'tìm tất cả
                LsRet = (From o In Context.VMT_PROVIDERS_VO1
                         Where o.PRV_OWNER_ID = OwnerId
                Select o).ToList
            Else
                ' The string id is compared as a number, so "0" picks the empty query and only the
                ' placeholder is returned.
                If Not PrvId = 0 Then 'tìm kiếm theo mã
                    Dim Id As Long = Convert.ToInt64(PrvId)
                    LsRet = (From o In Context.VMT_PROVIDERS_VO1
                             Where o.PRV_OWNER_ID = OwnerId And o.PRV_ID = Id
                    Select o).ToList
                Else
                    LsRet = (From o In Context.VMT_PROVIDERS_VO1
                             Where False
                    Select o).ToList
                End If
            End If
            Dim Ls As New List(Of VMT_PROVIDERS_VO1)
            ' The placeholder always comes first, so the list is never empty.
            Dim ln As New VMT_PROVIDERS_VO1
            ln.PRV_ID = 0
            ln.PRV_NAME = "-"
            Ls.Add(ln)
            For Each o In LsRet
                Ls.Add(o)
            Next
            Return Ls
        Catch ex As Exception
            ' Rethrows with the original stack trace.
            Throw
        Finally
        End Try
    End Function
End Class
