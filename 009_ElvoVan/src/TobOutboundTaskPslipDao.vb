''' <summary>
''' Stamps audit fields on TOB_OUTBOUNDTASK_PSLIPS rows and tracks them in the shared
''' ContextOutbound. Neither method saves, so changes persist only when the context is saved. Delete
''' marks rows as deleted instead of removing them.
''' </summary>
Public Class TobOutboundTaskPslipDao
    Dim Context As ContextOutbound

    Public Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Try
            Return Util.GetSequence("TOB_OUTBOUNDTASK_PSLIPS_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Create(o As TOB_OUTBOUNDTASK_PSLIPS, UName As String) As TOB_OUTBOUNDTASK_PSLIPS
        Try
            ' A zero OTP_ID means the row has no key yet, so one is drawn from the sequence; a
            ' nonzero ID is kept.
            If o.OTP_ID = 0 Then o.OTP_ID = GetUID()
            o.OTP_CREATED_BY = UName
            o.OTP_CREATED_ON = Util.GetCurrentDate(Context)
            o.OTP_MODIFIED_BY = UName
            ' Copies the created date so both stamps match exactly.
            o.OTP_MODIFIED_ON = o.OTP_CREATED_ON
            o.OTP_VERSION = 1
            o.OTP_DELETED = "N"

            Context.TOB_OUTBOUNDTASK_PSLIPS.Add(o)

            Return o
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Sub Delete(ByRef o As TOB_OUTBOUNDTASK_PSLIPS, UName As String)
        Try
            ' Only o's key is used; the changes go to the entity that Find returns.
            Dim res As TOB_OUTBOUNDTASK_PSLIPS = Context.TOB_OUTBOUNDTASK_PSLIPS.Find(o.OTP_ID)
            res.OTP_DELETED = "Y"
            res.OTP_MODIFIED_BY = UName
            res.OTP_MODIFIED_ON = Util.GetCurrentDate(Context)
            ' Version goes up by one, so a row at 1 after Create becomes 2.
            res.OTP_VERSION += 1

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
