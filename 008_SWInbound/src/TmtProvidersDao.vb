''' <summary>
''' Suppliers of an owner, on ContextInbound.
''' </summary>
Public Class TmtProvidersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's active, undeleted suppliers by name.
    ''' </summary>
    Public Function GetCList(ByVal OwnerId As Long) As List(Of TMT_PROVIDERS_VL)
        Return (From o In Context.TMT_PROVIDERS
                Where o.PRV_OWNER_ID = OwnerId AndAlso o.PRV_DELETED = "N" AndAlso o.PRV_STATE = "A"
                Order By o.PRV_NAME
                Select New TMT_PROVIDERS_VL With {.PRV_ID = o.PRV_ID, .PRV_NAME = o.PRV_NAME}).ToList
    End Function

    Public Function GetListByKey(ByVal Id As Long) As TMT_PROVIDERS
        Return Context.TMT_PROVIDERS.Find(Id)
    End Function

    ''' <summary>
    ''' The owner's undeleted suppliers whose NIT and name contain the given texts, by name.
    ''' </summary>
    Public Function GetList(ByVal OwnerId As Long, ByVal Uid As String, ByVal Name As String) As List(Of VMT_PROVIDERS_VO1)
        Uid = If(Uid, "") : Name = If(Name, "").ToUpper
        Return (From o In Context.VMT_PROVIDERS_VO1
                Where o.PRV_OWNER_ID = OwnerId AndAlso o.PRV_DELETED = "N" AndAlso
                      o.PRV_UID.IndexOf(Uid) >= 0 AndAlso o.PRV_NAME.ToUpper.IndexOf(Name) >= 0
                Order By o.PRV_NAME).ToList
    End Function
End Class
