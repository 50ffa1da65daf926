''' <summary>
''' The depot's warehouse sections, for the location filters of the reports.
''' </summary>
Public Class TlySectionsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder first (id 0), then the depot's undeleted sections by description; a State of
    ''' Nothing takes every state.
    ''' </summary>
    Public Function GetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL)
        Dim list As New List(Of TLY_SECTIONS_VL)
        list.Add(New TLY_SECTIONS_VL With {.SEC_DESCRIPTION = DropDownListFirstValue()(0), .SEC_ID = CLng(DropDownListFirstValue()(1))})
        Dim AnyState As Boolean = State Is Nothing
        list.AddRange(From o In Context.TLY_SECTIONS
                      Where o.SEC_DEPOT_ID = DepotId AndAlso o.SEC_DELETED = "N" AndAlso (AnyState OrElse o.SEC_STATE = State)
                      Order By o.SEC_DESCRIPTION
                      Select New TLY_SECTIONS_VL With {.SEC_ID = o.SEC_ID, .SEC_DESCRIPTION = o.SEC_DESCRIPTION})
        Return list
    End Function
End Class
