' Asks a stored procedure, through the ContextOutbound given to the constructor, for the
' packing-list label text of a process and returns it as a string. The result comes back through
' an output parameter, not as a return value.
Imports ElvoVan.Helper
Public Class PrintersDao

    Private Context As ContextOutbound

    Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Public Function sp_label_packinglist(ByVal p_process_id As Integer,
                                         ByVal p_tpk_id As Integer?,
                                         ByVal p_tpl_id As Integer?,
                                         ByVal p_username As String) As String

        Dim r_label_packinglist As String
        Try


            ' p_LABELS is passed as an output parameter that starts as the text "NULL". Whatever
            ' value it holds after the call becomes the method's result.
            Dim r_label_packinglistSql = New ObjectParameter("p_LABELS", "NULL")

            Context.PK_TSPL_SP_LABEL_PACKINGLIST(p_process_id, p_tpk_id, p_tpl_id, r_label_packinglistSql)
            r_label_packinglist = r_label_packinglistSql.Value.ToString


        Catch ex As Exception
            Throw ex
        End Try
        Return r_label_packinglist
    End Function


End Class
