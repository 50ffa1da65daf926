''' <summary>
''' Looks up the printer marked as a user's default within a plant by joining printers to their user
''' assignments and to users by name, and excludes soft-deleted printers and assignments.
''' </summary>
Public Class TmtPrintersDao
    Private Context As ContextInventory
    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub


    Public Function GetByUser(Optional PlantId As Long = 0, Optional UName As String = Nothing) As TMT_PRINTERS
        Try
            Dim Qry = From o In Context.TMT_PRINTERS
                         Join tpu In Context.TMT_PRINTER_USERS On o.PRT_ID() Equals tpu.PRM_PRINTER_ID
                         Join usr In Context.TSC_USERS On tpu.PRM_USER_ID Equals usr.USR_ID
                         Where o.PRT_DELETED = "N" _
                                        AndAlso tpu.PRM_DEFAULT = "Y" _
                                        AndAlso tpu.PRM_DELETED = "N" _
                                        AndAlso o.PRT_PLANT_ID = PlantId _
                                        AndAlso usr.USR_NAME = UName
                         Select o
                         Order By o.PRT_ID

            ' Several default printers can match, and ordering by PRT_ID makes the lowest ID win;
            ' when nothing matches, the result is Nothing.
            Return Qry.FirstOrDefault
        Catch ex As Exception

        End Try
    End Function
End Class
