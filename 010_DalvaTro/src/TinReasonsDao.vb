''' <summary>
''' Reads reason rows through the given ContextReports, keeping only rows whose RSN_DELETED is "N"
''' and ordering them by RSN_NAME; when nothing matches, the list is empty.
''' </summary>
Public Class TinReasonsDao

    Private Context As ContextReports

#Region "Constructor"

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

#End Region


    Public Function GetList() As List(Of TIN_REASONS)

        Try

            Dim Reasons = From l In Context.TIN_REASONS
                        Where l.RSN_DELETED = "N"
                        Order By l.RSN_NAME
                        Select l

            Return Reasons.ToList

        Catch ex As Exception

            Throw ex

        End Try

    End Function

End Class
