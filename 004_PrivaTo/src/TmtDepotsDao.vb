''' <summary>
''' Depots through the maintenance context (the security forms' depot lists).
''' </summary>
Public Class TmtDepotsDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of TMT_DEPOTS)
        Return (From o In Context.TMT_DEPOTS Where o.DPT_DELETED = "N" Order By o.DPT_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Depots not deleted whose name holds Name, any case.
    ''' </summary>
    Public Function GetListByName(ByVal Name As String) As List(Of TMT_DEPOTS)
        Dim n = If(Name, "").ToLower
        Return (From o In Context.TMT_DEPOTS Where o.DPT_DELETED = "N" AndAlso o.DPT_NAME.ToLower.Contains(n) Order By o.DPT_NAME Select o).ToList
    End Function
End Class
