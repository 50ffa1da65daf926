Namespace My.Resources

    Partial Friend Class MaintenanceLang

        Friend Shared ReadOnly Property TmtRestOperandTypesIsConstantYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesIsConstantYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesIsContantLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesIsContantLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesStateDataTypeInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesStateDataTypeInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperandTypesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperandTypesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsHasOperandLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsHasOperandLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperantorsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperantorsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsHasOperandLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsHasOperandLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsHasOperandNoLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsHasOperandNoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsHasOperandYesLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsHasOperandYesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOperatorsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestOperatorsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOwnerDepotsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOwnerDepotsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOwnerDepotsPckStrategyAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOwnerDepotsPckStrategyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOwnerDepotsPtwIntervalAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOwnerDepotsPtwIntervalAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOwnerDepotsPtwStrategyAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOwnerDepotsPtwStrategyAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestOwnerDepotsWaitMinutesAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestOwnerDepotsWaitMinutesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionAttributeLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionAttributeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionAttributesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionAttributesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionAttributeStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionAttributeStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionAttributesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionAttributesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionConjuctionNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionConjuctionNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionGroupLLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionGroupLLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionGroupRLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionGroupRLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsAliasAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsAliasAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsAliasLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsAliasLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsNameDuplicatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsNameDuplicatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsStateInactiveAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsStateInactiveAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsTaskTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsTaskTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsTaskTypeLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsTaskTypeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionObjectsTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionObjectsTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionOperandsLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionOperandsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionOperandTypesLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionOperandTypesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionOperatorsLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionOperatorsLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSequenceLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSequenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionsGroupLDgvAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionsGroupLDgvAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionsGroupRDgvAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionsGroupRDgvAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionsMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionsMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaAValue() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaAValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaDValue() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaDValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaOrdenLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaOrdenLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaOrderLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaOrderLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionSortCriteriaPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionSortCriteriaPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionsSequenceAlert() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionsSequenceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRestrictionValueLbl() As String
            Get
                Return ResourceManager.GetString("TmtRestrictionValueLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRuleNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRuleNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesCloneSussesfully() As String
            Get
                Return ResourceManager.GetString("TmtRulesCloneSussesfully", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDelRestrictionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDelRestrictionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDescriptionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDescriptionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDescriptionLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesDescriptionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvAttributeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvAttributeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvConjuctionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvConjuctionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvObjectAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvObjectAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvOperandTypeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvOperandTypeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvOperatorAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvOperatorAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvSequenceAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvSequenceAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesDgvValueAndOperandAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesDgvValueAndOperandAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesEditedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesEditedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRuleSequenceLbl() As String
            Get
                Return ResourceManager.GetString("TmtRuleSequenceLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesFindLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesFindLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesGeneralDataGrp() As String
            Get
                Return ResourceManager.GetString("TmtRulesGeneralDataGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesGrp() As String
            Get
                Return ResourceManager.GetString("TmtRulesGrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxConfirm2Alert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxConfirm2Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxConfirmAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxConfirmAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxConfirmCloneAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxConfirmCloneAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxConfirmDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxConfirmDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxDeletedAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxDeletedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesNameAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesNameAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtRulesNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesNumberLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesNumberLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesPopulationLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesPopulationLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesQuantityFunctionAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesQuantityFunctionAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesQuantityFunctionLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesQuantityFunctionLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesRestrictionsAddRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesRestrictionsAddRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesRestrictionsDelRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesRestrictionsDelRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesRestrictionsTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesRestrictionsTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesRestrictionsValidateRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesRestrictionsValidateRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesRuleTypesChangeAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesRuleTypesChangeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSintaxLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesSintaxLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulessMsgBoxConfirm1Alert() As String
            Get
                Return ResourceManager.GetString("TmtRulessMsgBoxConfirm1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSortCriteriaAddRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesSortCriteriaAddRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSortCriteriaDelRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesSortCriteriaDelRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSortCriteriaDownRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesSortCriteriaDownRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSortCriteriaTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesSortCriteriaTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesSortCriteriaUpRowTab() As String
            Get
                Return ResourceManager.GetString("TmtRulesSortCriteriaUpRowTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulessPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulessPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesStateAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesStateAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesStateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesStateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesTaskTypesAlert() As String
            Get
                Return ResourceManager.GetString("TmtRulesTaskTypesAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesTitleCreateLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesTitleCreateLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesTitleEditLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesTitleEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRulesTitleQueryLbl() As String
            Get
                Return ResourceManager.GetString("TmtRulesTitleQueryLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtRuleTypeNameLbl() As String
            Get
                Return ResourceManager.GetString("TmtRuleTypeNameLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSelectGroupFrm() As String
            Get
                Return ResourceManager.GetString("TmtSelectGroupFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSelectUserFrm() As String
            Get
                Return ResourceManager.GetString("TmtSelectUserFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesFrm() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesFromBeginAlert() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesFromBeginAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesFromLbl() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesFromLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesLbl() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesMsg1Alert() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesMsg1Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesMsgBoxNotValidAlert() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesMsgBoxNotValidAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesPathMenuLbl() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesPathMenuLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtSrEffectiveDatesToLbl() As String
            Get
                Return ResourceManager.GetString("TmtSrEffectiveDatesToLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesAcValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesAcValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesCeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesCeValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesInValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesInValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesNoValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesNoValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesPeValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesPeValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesTrValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesTrValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStateTypesYesValue() As String
            Get
                Return ResourceManager.GetString("TmtStateTypesYesValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoreNameFrm() As String
            Get
                Return ResourceManager.GetString("TmtStoreNameFrm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresAddressAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresAddressAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresAddressLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresAddressLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCityAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresCityAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCode2Lbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresCode2Lbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCodeAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresCodeAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCodeLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresCodeLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresContactAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresContactAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresContactLbl() As String
            Get
                Return ResourceManager.GetString("TmtStoresContactLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCountryAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresCountryAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCreatedAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresCreatedAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TmtStoresCustomerAlert() As String
            Get
                Return ResourceManager.GetString("TmtStoresCustomerAlert", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
