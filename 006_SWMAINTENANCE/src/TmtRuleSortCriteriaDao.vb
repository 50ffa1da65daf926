' Data access for rule sort criteria over a shared MaintenanceContext: reads use the
' VMT_RULE_SORTCRITERIA_VO1 view or the TMT_RULE_SORTCRITERIA table, and writes only change
' tracked entities. Create, Update and Delete stamp the user name and the database time, and keep
' a version counter. Delete flags a row instead of removing it. Nothing here saves, so callers
' save the context after writing.
Imports SW_MAINTENANCE
Imports System.Data.Entity
Imports System.Linq
Public Class TmtRuleSortCriteriaDao

    ''' <summary>
    ''' The caller's context, shared by every method, so changes from several calls stay pending
    ''' together until one save.
    ''' </summary>
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Try
            ' Next value of the named database sequence, read through this context.
            Return GetSequence("TMT_RULE_SORTCRITERIA_SEQ", Context)

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Zero, the Nothing default for Long, turns a filter off, so GetByFilter(TaskTypeId:=5)
    ''' returns every view row with task type 5, whatever its object and attribute.
    ''' </summary>
    Public Function GetByFilter(Optional TaskTypeId As Long = Nothing, Optional ObjectId As Long = Nothing, Optional AttributeId As Long = Nothing) As List(Of VMT_RULE_SORTCRITERIA_VO1)
        Dim results As IQueryable(Of VMT_RULE_SORTCRITERIA_VO1)
        Try
            Dim query = From o In Context.VMT_RULE_SORTCRITERIA_VO1
                      Where ((o.RSO_TASK_TYPE_ID = TaskTypeId Or TaskTypeId = Nothing) AndAlso
                        (o.RSO_ID = ObjectId Or ObjectId = Nothing)) AndAlso
                        (o.RLS_ATTRIBUTE_ID = AttributeId Or AttributeId = Nothing)

            results = From o In query Select o

            Return results.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function GetByRuleAndAttribute(RuleId As Long, AttributeId As Long)
        Dim result As IQueryable(Of TMT_RULE_SORTCRITERIA)
        Try
            Dim query = From o In Context.TMT_RULE_SORTCRITERIA
                        Where (o.RLS_RULE_ID = RuleId AndAlso o.RLS_ATTRIBUTE_ID = AttributeId)

            result = From o In query Select o
            ' First matching row or Nothing; any further matches are ignored.
            Return result.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetSorting() As List(Of ComboBoxItem)
        Try
            Try
                Dim list As New List(Of ComboBoxItem)
                Dim ItemA As New ComboBoxItem
                ' Fixed two-item list, "A" then "D", with display texts from resources.
                ItemA.ValueMember = "A"
                ItemA.DisplayMember = GetResxMessage("TmtRestrictionSortCriteriaAValue")
                list.Add(ItemA)

                Dim ItemD As New ComboBoxItem
                ItemD.ValueMember = "D"
                ItemD.DisplayMember = GetResxMessage("TmtRestrictionSortCriteriaDValue")
                list.Add(ItemD)

                Return list
            Catch ex As Exception
                Throw
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function Create(ByRef o As TMT_RULE_SORTCRITERIA, UName As String) As TMT_RULE_SORTCRITERIA
        Try
            ' Only an id of 0 gets a sequence value; a preset id is kept.
            If o.RLS_ID = Nothing Then o.RLS_ID = GetUID()

            o.RLS_CREATED_BY = UName
            o.RLS_CREATED_ON = GetCurrentDate(Context)
            o.RLS_MODIFIED_BY = UName
            ' Both stamps hold one database time, so a new row's created and modified values
            ' match.
            o.RLS_MODIFIED_ON = o.RLS_CREATED_ON
            o.RLS_VERSION = 1
            o.RLS_DELETED = "N"

            ' Add only tracks the entity; the insert happens when the context is saved.
            Context.TMT_RULE_SORTCRITERIA.Add(o)
            Return o
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function Update(ByRef o As TMT_RULE_SORTCRITERIA, UName As String) As TMT_RULE_SORTCRITERIA
        Dim udt As TMT_RULE_SORTCRITERIA
        Try
            ' If no row has this id, udt is Nothing and the next assignment throws.
            udt = Context.TMT_RULE_SORTCRITERIA.Find(o.RLS_ID)

            ' Only these five fields come from o; the creation stamps and version of the stored
            ' row are kept.
            udt.RLS_ATTRIBUTE_ID = o.RLS_ATTRIBUTE_ID
            udt.RLS_ORDEN = o.RLS_ORDEN
            udt.RLS_RULE_ID = o.RLS_RULE_ID
            udt.RLS_SORT_TYPE = o.RLS_SORT_TYPE
            udt.RLS_DELETED = o.RLS_DELETED

            udt.RLS_MODIFIED_BY = UName
            udt.RLS_MODIFIED_ON = GetCurrentDate(Context)
            ' A row created at version 1 is at version 2 after its first Update.
            udt.RLS_VERSION += 1
            Return udt
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function Delete(ByRef Id As Long, UName As String)
        Dim o As TMT_RULE_SORTCRITERIA
        Try
            o = Context.TMT_RULE_SORTCRITERIA.Find(Id)

            ' The row stays, flagged "Y", with the same modified stamps and version step as
            ' Update.
            o.RLS_DELETED = "Y"
            o.RLS_MODIFIED_BY = UName
            o.RLS_MODIFIED_ON = GetCurrentDate(Context)
            o.RLS_VERSION += 1
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetByRuleId(RuleId As Long) As List(Of VMT_RULE_SORTCRITERIA_VO1)
        Dim query As IQueryable(Of VMT_RULE_SORTCRITERIA_VO1)
        Dim o As IOrderedQueryable(Of VMT_RULE_SORTCRITERIA_VO1)
        Try
            query = From t In Context.VMT_RULE_SORTCRITERIA_VO1
                    Where t.RLS_RULE_ID = RuleId
            ' Ascending RLS_ORDEN gives the criteria in their stored position order.
            o = From t In query Select t Order By t.RLS_ORDEN
            Return o.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function



End Class
