' Holds the state of a Windows form for task-management rules and their restrictions. That state
' is a security context and a maintenance context, the action the form serves, one data-access
' object per rule or restriction entity, cached lookup lists and the combo boxes that present
' them. Dispose frees the designer's component container before the base form cleans up.
Imports SW_MAINTENANCE.Util
Imports System.Data.Entity
Imports SW_MAINTENANCE.ObjetosAplicacion.TaskMng
Imports System.ComponentModel
Imports SW_MAINTENANCE.TaskMng
Imports TorreVo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateEditTmtRulesForm02
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private ctx As FensaLia.SecurityContext
    Private Context As MaintenanceContext
    Private Action As PrivaTo.Util.ActionForm

    ''' <summary>
    ''' Each restriction part has its own data-access field: conjunction, object, attribute,
    ''' operator, operand type and operand.
    ''' </summary>
    Private TmtStatesDao As TmtStatesDao
    Private TmtRulesDao As TmtRulesDao
    Private TmtTaskTypesDao As TmtTaskTypesDao
    Private TmtRestrictionsDao As TmtRestrictionsDao
    Private TmtRestrictionConjuctionsDao As TmtRestrictionConjuctionsDao
    Private TmtRestrictionObjectsDao As TmtRestrictionObjectsDao
    Private TmtRestrictionAttributesDao As TmtRestrictionAttributesDao
    Private TmtRestrictionOperatorsDao As TmtRestrictionOperatorsDao
    Private TmtRestrictionOperandTypesDao As TmtRestrictionOperandTypesDao
    Private TmtRestrictionOperandsDao As TmtRestrictionOperandsDao
    Private TmtRuleQuantityFunctionsDao As TmtRuleQuantityFunctionsDao
    Private TmtRestrictionSortCriteriaDao As TmtRestrictionSortCriteriaDao
    Private TmtRuleSortCriteriaDao As TmtRuleSortCriteriaDao
    ''' <summary>
    ''' Sort criteria are kept as view-object lists, one for restrictions and one for rules.
    ''' </summary>
    Private SortCriterias As List(Of VMT_REST_SORTCRITERIA_VO1)
    Private RuleSortCriterias As List(Of VMT_RULE_SORTCRITERIA_VO1)


    Public o As VMT_RULES_VO1

    ''' <summary>
    ''' These combo boxes are held as fields rather than designer controls.
    ''' </summary>
    Private CmbConjuctions As ComboBox
    Private CmbObjects As ComboBox
    Private CmbAttributes As ComboBox
    Private CmbOperators As ComboBox
    Private CmbOperandTypes As ComboBox
    Private CmbOperands As ComboBox

    Private CmbSortCriteriaOrder As ComboBox
    Private StateTypes As List(Of ComboItemDto)
    Private TaskTypes As List(Of TMT_TASK_TYPES)
    Private PickLabelType As List(Of VMT_PICK_LABEL_TYPES_VO1)
    Private RestrictionConjuctions As List(Of TMT_RESTRICTION_CONJUCTIONS)
    Private RestrictionObjects As List(Of TMT_RESTRICTION_OBJECTS)
    Private QuantityFunctions As List(Of TMT_RULE_QUANTITY_FUNCTIONS)

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if freeing the components throws.
        Try
            ' Components are freed only on an explicit dispose, and only when the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
