''' <summary>
''' The owner's carriers for the report filters, read through the reports context.
''' </summary>
Public Class TmtCarriersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder entry first (id 0), then the owner's undeleted carriers by name.
    ''' </summary>
    Public Function GetCList(OwnerId As Long) As List(Of TMT_CARRIERS_VL)
        Dim list As New List(Of TMT_CARRIERS_VL)
        list.Add(New TMT_CARRIERS_VL With {.CRR_NAME = DropDownListFirstValue()(0), .CRR_ID = CLng(DropDownListFirstValue()(1))})
        list.AddRange(From o In Context.TMT_CARRIERS
                      Where o.CRR_OWNER_ID = OwnerId AndAlso o.CRR_DELETED = "N"
                      Order By o.CRR_NAME
                      Select New TMT_CARRIERS_VL With {.CRR_ID = o.CRR_ID, .CRR_NAME = o.CRR_NAME})
        Return list
    End Function
End Class
