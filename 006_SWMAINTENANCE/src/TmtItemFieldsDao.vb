''' <summary>
''' Extra fields that the items of an item type carry (a list, whether it is mandatory and its
''' default value), saved through the PK_MNTCE_ITEMS procedures. A procedure message other than
''' EXIT_SUCCESS is thrown.
''' </summary>
Public Class TmtItemFieldsDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Private Function Filter(IflOwnerId As Long, IflItemTypeId As Long, IflListId As Long, IflMandatory As String, IflDefaultValue As Long, IttDescription As String, IlsName As String, IlvDescription As String) As IQueryable(Of VMT_ITEM_FIELDS_VO1)
        ' The owner must match. An item type, list or default value of 0 drops its condition, and
        ' IflMandatory must be equal when given. The item type description, list name and list
        ' value description match as case-insensitive substrings.
        Return From o In Context.VMT_ITEM_FIELDS_VO1
               Where o.IFL_OWNER_ID = IflOwnerId _
               AndAlso (IflItemTypeId = 0 OrElse o.IFL_ITEMTYPE_ID = IflItemTypeId) _
               AndAlso (IflListId = 0 OrElse o.IFL_LIST_ID = IflListId) _
               AndAlso (String.IsNullOrEmpty(IflMandatory) OrElse o.IFL_MANDATORY = IflMandatory) _
               AndAlso (IflDefaultValue = 0 OrElse o.IFL_DEFAULT_VALUE = IflDefaultValue) _
               AndAlso (String.IsNullOrEmpty(IttDescription) OrElse o.ITT_DESCRIPTION.ToLower.Contains(IttDescription.ToLower)) _
               AndAlso (String.IsNullOrEmpty(IlsName) OrElse o.ILS_NAME.ToLower.Contains(IlsName.ToLower)) _
               AndAlso (String.IsNullOrEmpty(IlvDescription) OrElse o.ILV_DESCRIPTION.ToLower.Contains(IlvDescription.ToLower))
               Select o
    End Function

    Public Function GetList(IflOwnerId As Long, IflItemTypeId As Long, IflListId As Long, IflMandatory As String, IflDefaultValue As Long, IttDescription As String, IlsName As String, IlvDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_ITEM_FIELDS_VO1)
        Dim q = Filter(IflOwnerId, IflItemTypeId, IflListId, IflMandatory, IflDefaultValue, IttDescription, IlsName, IlvDescription)
        ' Sorted by IFL_ID unless a sort expression is given. Skip and Take both 0 return every
        ' match.
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderBy(Function(o) o.IFL_ID), q.OrderBy(SortExpression))
        If Take = 0 AndAlso Skip = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetListCount(IflOwnerId As Long, IflItemTypeId As Long, IflListId As Long, IflMandatory As String, IflDefaultValue As Long, IttDescription As String, IlsName As String, IlvDescription As String) As Integer
        ' Same Filter as GetList, so the count is the total over all pages.
        Return Filter(IflOwnerId, IflItemTypeId, IflListId, IflMandatory, IflDefaultValue, IttDescription, IlsName, IlvDescription).Count
    End Function

    Public Function GetSpecific(IflId As String) As VMT_ITEM_FIELDS_VO1
        ' The id arrives as text and is converted with CLng before the query, so text that is not
        ' a number throws before anything is read.
        Dim Id = CLng(IflId)
        ' FirstOrDefault returns Nothing when no field has that id.
        Return (From o In Context.VMT_ITEM_FIELDS_VO1 Where o.IFL_ID = Id Select o).FirstOrDefault
    End Function

    Public Sub Create(o As VMT_ITEM_FIELDS_VO1, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The argument order differs from the other creates: the user name and p_msg come before
        ' the list id and the default value, in the order the context method takes them.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_CREATE(o.IFL_OWNER_ID, o.IFL_ITEMTYPE_ID, o.IFL_MANDATORY, UName, ExecResult, o.IFL_LIST_ID, o.IFL_DEFAULT_VALUE)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub

    Public Sub Delete(IflId As Integer, UName As String)
        Dim ExecResult As New ObjectParameter("p_msg", "")
        ' The field is removed by its id, and a message other than EXIT_SUCCESS is thrown.
        Context.PK_MNTCE_ITEMS_SP_TMT_ITEM_FIELDS_DELETE(IflId, UName, ExecResult)
        If ExecResult.Value <> EXIT_SUCCESS Then Throw New Exception(ExecResult.Value)
    End Sub
End Class
