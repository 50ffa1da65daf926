''' <summary>
''' Printers of a plant that a user has been given (TMT_PRINTER_USERS).
''' </summary>
Public Class TmtPrintersDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Private Function ByUser(PlantId As Long, UName As String, DefaultOnly As Boolean) As IQueryable(Of TMT_PRINTERS)
        Return From o In Context.TMT_PRINTERS
               Join tpu In Context.TMT_PRINTER_USERS On o.PRT_ID Equals tpu.PRM_PRINTER_ID
               Join usr In Context.TSC_USERS On tpu.PRM_USER_ID Equals usr.USR_ID
               Where o.PRT_DELETED = "N" AndAlso tpu.PRM_DELETED = "N" AndAlso o.PRT_PLANT_ID = PlantId AndAlso usr.USR_NAME = UName _
               AndAlso (Not DefaultOnly OrElse tpu.PRM_DEFAULT = "Y")
               Select o
    End Function

    ''' <summary>The user's default printer in the plant (the lowest id if several are marked).</summary>
    Public Function GetByUser(PlantId As Long, UName As String) As TMT_PRINTERS
        Return ByUser(PlantId, UName, True).OrderBy(Function(o) o.PRT_ID).FirstOrDefault
    End Function

    ''' <summary>The user's printers in the plant whose name contains Name (all when Name is empty),
    ''' by name.</summary>
    Public Function GetListByUser(PlantId As Long, UName As String, Name As String) As List(Of TMT_PRINTERS)
        Return ByUser(PlantId, UName, False).Where(Function(o) String.IsNullOrEmpty(Name) OrElse o.PRT_NAME.ToLower.Contains(Name.ToLower)) _
                                            .Distinct.OrderBy(Function(o) o.PRT_NAME).ToList
    End Function
End Class
