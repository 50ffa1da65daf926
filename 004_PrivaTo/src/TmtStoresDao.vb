''' <summary>
''' Stores of a customer: create and update from the store screen, and the import wizard's block
''' of ids. Nothing here saves; the caller saves the context.
''' </summary>
Public Class TmtStoresDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return Util.GetSequence("TMT_STORES_SEQ", Context)
    End Function

    ''' <summary>
    ''' Reserves Count ids of the stores sequence and returns the value just before them (the
    ''' import adds one per row before it creates the row).
    ''' </summary>
    Public Function RangeSeq(ByVal Count As Long) As Long
        Dim p_SEQ As New ObjectParameter("P_SEQ", GetType(Decimal))
        Context.PK_MAINTENANCE_SP_TMT_STORES_SEQ(Count, p_SEQ)
        Return CLng(p_SEQ.Value)
    End Function

    Public Function Create(ByRef o As TMT_STORES, ByVal UName As String) As TMT_STORES
        If o.STR_ID = 0 Then o.STR_ID = GetUID()
        o.STR_CREATED_BY = UName
        o.STR_CREATED_ON = Util.GetCurrentDate(Context)
        o.STR_MODIFIED_BY = UName
        o.STR_MODIFIED_ON = o.STR_CREATED_ON
        o.STR_VERSION = 1
        o.STR_DELETED = "N"
        Context.TMT_STORES.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Adds the store with id Seq (one of the block RangeSeq reserved) and the audit fields at CurrentDate.
    ''' </summary>
    Public Sub CreateMassive(ByRef o As TMT_STORES, ByVal UName As String, ByVal Seq As Long, ByVal CurrentDate As Date)
        o.STR_ID = Seq
        o.STR_CREATED_BY = UName
        o.STR_CREATED_ON = CurrentDate
        o.STR_MODIFIED_BY = UName
        o.STR_MODIFIED_ON = CurrentDate
        o.STR_VERSION = 1
        o.STR_DELETED = "N"
        Context.TMT_STORES.Add(o)
    End Sub

    Public Function Update(ByRef o As TMT_STORES, ByVal UName As String) As TMT_STORES
        Dim Current As TMT_STORES = Context.TMT_STORES.Find(o.STR_ID)
        Current.STR_NAME = o.STR_NAME
        Current.STR_CUSTOMER_ID = o.STR_CUSTOMER_ID
        Current.STR_CONTACT = o.STR_CONTACT
        Current.STR_CITY_ID = o.STR_CITY_ID
        Current.STR_ADDRESS = o.STR_ADDRESS
        Current.STR_PHONE1 = o.STR_PHONE1
        Current.STR_PHONE2 = o.STR_PHONE2
        Current.STR_EMAIL = o.STR_EMAIL
        Current.STR_CODE = o.STR_CODE
        Current.STR_CODE2 = o.STR_CODE2
        Current.STR_EAN13 = o.STR_EAN13
        Current.STR_STRATEGY_ID = o.STR_STRATEGY_ID
        Current.STR_MODIFIED_BY = UName
        Current.STR_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.STR_VERSION += 1
        Return Current
    End Function
End Class
