' Renumbers the sort criteria of a rule in two passes over RuleSortCriterias and saves each item
' through TmtRuleSortCriteriaDao. Each item's position in the list sets its RLS_ORDEN, and its
' deleted flag comes from the entity found in Context.
Imports System.Data.Entity
Imports TorreVo
Imports MRG.Controls.UI
Imports SW_MTCE_OBJECTS
Imports FensaLia

Partial Public Class CreateEditTmtRulesForm02
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Row only seeds the first lookup, and that result is overwritten in the loop.
    ''' </summary>
    Private Sub UpdateOrder(Row As DataRow)
        Try
            Dim CurrentRow As TMT_RULE_SORTCRITERIA = Context.TMT_RULE_SORTCRITERIA.Find(Row("RLS_ID"))
            For Sub1 = 0 To RuleSortCriterias.Count - 1
                ' This is the temporary order: three items become 1000, 1001 and 1002 before the
                ' final pass.
                RuleSortCriterias(Sub1).RLS_ORDEN = Sub1 + 1000
                CurrentRow = Context.TMT_RULE_SORTCRITERIA.Find(RuleSortCriterias(Sub1).RLS_ID)
                'evitando error de CurrentRow nulo
                If Not CurrentRow Is Nothing Then
                    CurrentRow.RLS_ORDEN -= 1
                    ' A new object carries the list values to the update and keeps RLS_DELETED as
                    ' stored.
                    Dim ItemRow As TMT_RULE_SORTCRITERIA = New TMT_RULE_SORTCRITERIA With {.RLS_ID = RuleSortCriterias(Sub1).RLS_ID, .RLS_RULE_ID = RuleSortCriterias(Sub1).RLS_RULE_ID, .RLS_ATTRIBUTE_ID = RuleSortCriterias(Sub1).RLS_ATTRIBUTE_ID, .RLS_ORDEN = RuleSortCriterias(Sub1).RLS_ORDEN, .RLS_DELETED = CurrentRow.RLS_DELETED, .RLS_SORT_TYPE = RuleSortCriterias(Sub1).RLS_SORT_TYPE}
                    TmtRuleSortCriteriaDao.Update(ItemRow, ctx.UserName)
                End If
            Next

            CurrentRow = Context.TMT_RULE_SORTCRITERIA.Find(Row("RLS_ID"))

            For Sub1 = 0 To RuleSortCriterias.Count - 1
                ' This is the final order, starting at 1: the same three items become 1, 2 and 3.
                RuleSortCriterias(Sub1).RLS_ORDEN = Sub1 + 1
                CurrentRow = Context.TMT_RULE_SORTCRITERIA.Find(RuleSortCriterias(Sub1).RLS_ID)
                'evitando error de CurrentRow nulo
                If Not CurrentRow Is Nothing Then
                    CurrentRow.RLS_ORDEN -= 1
                    Dim ItemRow As TMT_RULE_SORTCRITERIA = New TMT_RULE_SORTCRITERIA With {.RLS_ID = RuleSortCriterias(Sub1).RLS_ID, .RLS_RULE_ID = RuleSortCriterias(Sub1).RLS_RULE_ID, .RLS_ATTRIBUTE_ID = RuleSortCriterias(Sub1).RLS_ATTRIBUTE_ID, .RLS_ORDEN = RuleSortCriterias(Sub1).RLS_ORDEN, .RLS_DELETED = CurrentRow.RLS_DELETED, .RLS_SORT_TYPE = RuleSortCriterias(Sub1).RLS_SORT_TYPE}
                    TmtRuleSortCriteriaDao.Update(ItemRow, ctx.UserName)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
