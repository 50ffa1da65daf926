''' <summary>
''' Cities read through the maintenance context (the customer import checks codes against them).
''' </summary>
Public Class TmtCitiesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Every city not deleted, with its code, for lookups of many rows at once.
    ''' </summary>
    Public Function GetCListMassive() As List(Of TMT_CITIES)
        Return (From o In Context.TMT_CITIES Where o.CIT_DELETED = "N" Order By o.CIT_CODE Select o).ToList
    End Function
End Class
