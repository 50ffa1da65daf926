''' <summary>
''' Country-level lists of the store screen; the strategies combo of an owner and depot.
''' </summary>
Public Class TmtCountriesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's strategies in the depot that are not deleted, by name, after the first
    ''' "select" entry of the language file.
    ''' </summary>
    Public Function StrategiesGetCmbList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_STRATEGIES)
        Dim lst As New List(Of TMT_STRATEGIES)
        lst.Add(New TMT_STRATEGIES With {.STR_NAME = Util.DropDownListFirstValue()(0), .STR_ID = CLng(Util.DropDownListFirstValue()(1))})
        lst.AddRange(From o In Context.TMT_STRATEGIES
                     Where o.STR_OWNER_ID = OwnerId AndAlso o.STR_DEPOT_ID = DepotId AndAlso o.STR_DELETED = "N"
                     Order By o.STR_NAME
                     Select o)
        Return lst
    End Function
End Class
