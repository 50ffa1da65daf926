''' <summary>
''' Owners through the maintenance context. Nothing here saves; the caller saves the context.
''' </summary>
Public Class TmtOwnersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return Util.GetSequence("TMT_OWNERS_SEQ", Context)
    End Function

    ''' <summary>
    ''' The owner not deleted with that UID, or Nothing.
    ''' </summary>
    Public Function GetByUid(ByVal Uid As String) As TMT_OWNERS
        Return (From o In Context.TMT_OWNERS Where o.OWN_UID = Uid AndAlso o.OWN_DELETED = "N" Select o).FirstOrDefault
    End Function

    Public Function GetList() As List(Of TMT_OWNERS)
        Return (From o In Context.TMT_OWNERS Where o.OWN_DELETED = "N" Order By o.OWN_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Owners not deleted whose name holds Name, any case.
    ''' </summary>
    Public Function GetListByName(ByVal Name As String) As List(Of TMT_OWNERS)
        Dim n = If(Name, "").ToLower
        Return (From o In Context.TMT_OWNERS Where o.OWN_DELETED = "N" AndAlso o.OWN_NAME.ToLower.Contains(n) Order By o.OWN_NAME Select o).ToList
    End Function

    ''' <summary>
    ''' Adds the owner (its id set by the caller from GetUID, or taken here) with the audit fields.
    ''' </summary>
    Public Function Create(ByRef o As TMT_OWNERS, ByVal UName As String) As TMT_OWNERS
        If o.OWN_ID = 0 Then o.OWN_ID = GetUID()
        o.OWN_CREATED_BY = UName
        o.OWN_CREATED_ON = Util.GetCurrentDate(Context)
        o.OWN_MODIFIED_BY = UName
        o.OWN_MODIFIED_ON = o.OWN_CREATED_ON
        o.OWN_VERSION = 1
        o.OWN_DELETED = "N"
        Context.TMT_OWNERS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_OWNERS, ByVal UName As String) As TMT_OWNERS
        Dim Current As TMT_OWNERS = Context.TMT_OWNERS.Find(o.OWN_ID)
        Current.OWN_UID = o.OWN_UID
        Current.OWN_NAME = o.OWN_NAME
        Current.OWN_CONTACT = o.OWN_CONTACT
        Current.OWN_ADDRESS = o.OWN_ADDRESS
        Current.OWN_CITY_ID = o.OWN_CITY_ID
        Current.OWN_PHONE1 = o.OWN_PHONE1
        Current.OWN_PHONE2 = o.OWN_PHONE2
        Current.OWN_EMAIL = o.OWN_EMAIL
        Current.OWN_STATE = o.OWN_STATE
        Current.OWN_MODIFIED_BY = UName
        Current.OWN_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.OWN_VERSION += 1
        Return Current
    End Function
End Class
