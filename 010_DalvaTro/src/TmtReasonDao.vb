''' <summary>
''' The movement reasons offered in the stock-movement (kardex) filter.
''' </summary>
Public Class TmtReasonDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder first, with no code so that it filters nothing, then the undeleted reasons
    ''' by name; CODE is the reason as the kardex stores it (KAR_REASON).
    ''' </summary>
    Public Function ReasonGetCList() As List(Of TMT_REASON_VL)
        Dim list As New List(Of TMT_REASON_VL)
        list.Add(New TMT_REASON_VL With {.CODE = Nothing, .DESCRIPTION = DropDownListFirstValue()(0)})
        list.AddRange(From o In Context.TIN_REASONS
                      Where o.RSN_DELETED = "N"
                      Order By o.RSN_NAME
                      Select New TMT_REASON_VL With {.CODE = o.RSN_CODE, .DESCRIPTION = o.RSN_NAME})
        Return list
    End Function
End Class
