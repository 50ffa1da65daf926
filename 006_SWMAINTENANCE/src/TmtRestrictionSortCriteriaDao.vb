''' <summary>
''' Sort criteria of the restrictions of a rule (TMT_RESTRICTION_SORTCRITERIA): an attribute, its
''' order and direction. Create, Update and Delete only change the tracked rows; the caller saves.
''' </summary>
Public Class TmtRestrictionSortCriteriaDao
    ''' <summary>
    ''' The caller's context; changes made here wait for the caller to save it.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Ids come from TMT_RESTRICTION_SORTCRITERIA_SEQ; Create uses this only when the id is 0.
    ''' </summary>
    Public Function GetUID() As Long
        Return GetSequence("TMT_RESTRICTION_SORTCRITERIA_SEQ", Context)
    End Function

    ''' <summary>The sort criteria of a task type, object and attribute (0 matches any).</summary>
    Public Function GetByFilter(Optional TaskTypeId As Long = 0, Optional ObjectId As Long = 0, Optional AttributeId As Long = 0) As List(Of VMT_REST_SORTCRITERIA_VO1)
        ' Reads the VMT_REST_SORTCRITERIA_VO1 view and leaves out deleted criteria; ordering by
        ' RSC_ORDEN returns the criteria in their set sequence.
        Return (From o In Context.VMT_REST_SORTCRITERIA_VO1
                Where o.RSC_DELETED = "N" _
                AndAlso (TaskTypeId = 0 OrElse o.RSO_TASK_TYPE_ID = TaskTypeId) _
                AndAlso (ObjectId = 0 OrElse o.RSO_ID = ObjectId) _
                AndAlso (AttributeId = 0 OrElse o.RSC_ATTRIBUTE_ID = AttributeId)
                Order By o.RSC_ORDEN
                Select o).ToList
    End Function

    Public Function GetByRuleAndAttribute(RuleId As Long, AttributeId As Long) As TMT_RESTRICTION_SORTCRITERIA
        ' Only a criterion not deleted is found. The result is Nothing when the rule has none for
        ' this attribute, and the first match if there are several.
        Return (From o In Context.TMT_RESTRICTION_SORTCRITERIA Where o.RSC_RULE_ID = RuleId AndAlso o.RSC_ATTRIBUTE_ID = AttributeId AndAlso o.RSC_DELETED = "N" Select o).FirstOrDefault
    End Function

    ''' <summary>The sort criteria of a rule, in their order.</summary>
    Public Function GetByRuleId(RuleId As Long) As List(Of VMT_REST_SORTCRITERIA_VO1)
        Return (From o In Context.VMT_REST_SORTCRITERIA_VO1 Where o.RSC_RULE_ID = RuleId AndAlso o.RSC_DELETED = "N" Order By o.RSC_ORDEN Select o).ToList
    End Function

    ''' <summary>The two sort directions, ascending (A) and descending (D), with their texts.</summary>
    Public Function GetSorting() As List(Of ComboBoxItem)
        Dim list As New List(Of ComboBoxItem)
        ' Display texts are read from resources under these keys on each call.
        list.Add(New ComboBoxItem With {.ValueMember = "A", .DisplayMember = GetResxMessage("TmtRestrictionSortCriteriaAValue")})
        list.Add(New ComboBoxItem With {.ValueMember = "D", .DisplayMember = GetResxMessage("TmtRestrictionSortCriteriaDValue")})
        Return list
    End Function

    Public Function Create(ByRef o As TMT_RESTRICTION_SORTCRITERIA, UName As String) As TMT_RESTRICTION_SORTCRITERIA
        ' A caller-set id is kept.
        If o.RSC_ID = 0 Then o.RSC_ID = GetUID()
        o.RSC_CREATED_BY = UName
        o.RSC_CREATED_ON = GetCurrentDate(Context)
        o.RSC_MODIFIED_BY = UName
        ' Created and modified begin equal.
        o.RSC_MODIFIED_ON = o.RSC_CREATED_ON
        o.RSC_VERSION = 1
        o.RSC_DELETED = "N"
        Context.TMT_RESTRICTION_SORTCRITERIA.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_RESTRICTION_SORTCRITERIA, UName As String) As TMT_RESTRICTION_SORTCRITERIA
        ' An unknown id makes Find return Nothing, and the following lines then throw.
        Dim udt = Context.TMT_RESTRICTION_SORTCRITERIA.Find(o.RSC_ID)
        ' Attribute, order, rule and sort type are all overwritten from o, so o must carry every
        ' one of them.
        udt.RSC_ATTRIBUTE_ID = o.RSC_ATTRIBUTE_ID
        udt.RSC_ORDEN = o.RSC_ORDEN
        udt.RSC_RULE_ID = o.RSC_RULE_ID
        udt.RSC_SORT_TYPE = o.RSC_SORT_TYPE
        ' A Nothing RSC_DELETED in o keeps the stored flag; any other value, "Y" included,
        ' replaces it, so Update can also soft-delete.
        udt.RSC_DELETED = If(o.RSC_DELETED, udt.RSC_DELETED)
        udt.RSC_MODIFIED_BY = UName
        udt.RSC_MODIFIED_ON = GetCurrentDate(Context)
        udt.RSC_VERSION += 1
        Return udt
    End Function

    Public Sub Delete(ByRef Id As Long, UName As String)
        Dim o = Context.TMT_RESTRICTION_SORTCRITERIA.Find(Id)
        ' The row stays, and the queries here skip it from then on.
        o.RSC_DELETED = "Y"
        o.RSC_MODIFIED_BY = UName
        o.RSC_MODIFIED_ON = GetCurrentDate(Context)
        ' Version is 1 at creation, plus 1 for each Update or Delete.
        o.RSC_VERSION += 1
    End Sub
End Class
