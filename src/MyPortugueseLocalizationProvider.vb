' Translates RadGridView's built-in interface strings into Portuguese by overriding the grid
' localization provider's single string lookup. Each call maps one resource ID through one Select
' Case. A listed ID returns its fixed Portuguese text, an unlisted ID goes to the base provider so
' its text still appears, and one ID produces an empty string. No state is kept between calls, so
' lookups can happen in any order and any number of times.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Localization

''' <summary>
''' Derives from RadGridLocalizationProvider and replaces only the lookup, so all other provider
''' behaviour comes from the base class.
''' </summary>
Public Class MyPortugueseLocalizationProvider
	Inherits RadGridLocalizationProvider
	''' <summary>
	''' The result depends only on id. Matching is by the exact ID string against the case labels,
	''' and the first matching Case returns. No label appears twice, so the order of the cases does
	''' not change any result.
	''' </summary>
	Public Overrides Function GetLocalizedString(ByVal id As String) As String
		Select Case id
			Case "AddNewRowString"
				Return "Adicionar nova linha"

			Case "BestFitMenuItem"
				Return "Melhor ajuste de colunas"

			Case "ClearSortingMenuItem"
				Return "Limpar Ordenação de colunas"

			Case "ClearValueMenuItem"
				Return "Limpar valor de colunas"

			Case "ColumnChooserFormMessage"
				Return "Arraste um cabeçalho de uma coluna para aqui para a remover da presente vista"

			Case "ColumnChooserMenuItem"
				Return "Seleccionador de colunas"
			' Exit Select leaves the Select without returning, so control reaches the trailing
			' Return "" at the end of the function. This ID therefore yields an empty string
			' rather than the base provider's text.
			Case "CompositeFilterFormErrorCaption"
				Exit Select
			Case "ConditionalFormattingBtnAdd"
				Return "Adicionar"

			Case "ConditionalFormattingBtnApply"
				Return "Aplicar"

			Case "ConditionalFormattingBtnCancel"
				Return "Cancelar"

			Case "ConditionalFormattingBtnOK"
				Return "Ok"

			Case "ConditionalFormattingBtnRemove"
				Return "Remover"

			Case "ConditionalFormattingCaption"
				Return "Personalizar filtros"

			Case "ConditionalFormattingChkApplyOnSelectedRows"
				Return "Aplicar filtros nas linhas seleccionadas"

			Case "ConditionalFormattingChkApplyToRow"
				Return "Aplicar filtro à linha"

			Case "[Choose one]"
				Return "Escolher um"

			' These IDs are the English condition phrases themselves, including their
			' [Value1]/[Value2] placeholders, so they must match character for character. The
			' Portuguese text returned carries no placeholder tokens.
			Case "contains [Value1]"
				Return "Contem"

			Case "does not contain [Value1]"
				Return "Não Contem"

			Case "ends with [Value1]"
				Return "Termina com"

			Case "equals to [Value1]"
				Return "Igual a"

			Case "ConditionalFormattingGrpConditions"
				Return "Condições"

			Case "ConditionalFormattingGrpProperties"
				Return "Propriedades"

			Case "is between [Value1] and [Value2]"
				Return "Está entre"

			Case "is greater than [Value1]"
				Return "Maior que"

			Case "is greater than or equal [Value1]"
				Return "Maior ou Igual que"

			Case "is less than [Value1]"
				Return "Menor que"

			Case "is less than or equal to [Value1]"
				Return "Menor ou Igual que"

			Case "is not between [Value1] and [Value2]"
				Return "Não está entre"

			Case "is not equal to [Value1]"
				Return "Não é igual a"

			Case "ConditionalFormattingLblColumn"
				Return "Coluna"

			Case "ConditionalFormattingLblFormat"
				Return "Formatação"

			Case "ConditionalFormattingLblName"
				Return "Nome"

			Case "ConditionalFormattingLblType"
				Return "Tipo"

			Case "ConditionalFormattingLblValue1"
				Return "Valor 1"

			Case "ConditionalFormattingLblValue2"
				Return "Valor 2"

			Case "ConditionalFormattingMenuItem"
				Return "Formatar"

			' The key keeps its trailing colon, so a lookup of "Rule applies on" without the colon
			' would miss this case and fall through to the base provider.
			Case "Rule applies on:"
				Return "Regra aplica-se em"

			Case "starts with [Value1]"
				Return "Começa com"

			' From here on, the IDs are plain resource names rather than English phrases.
			Case "CopyMenuItem"
				Return "Copiar"

			Case "CustomFilterDialogBtnCancel"
				Return "Cancelar"

			Case "CustomFilterDialogBtnOk"
				Return "Ok"

			Case "CustomFilterDialogCaption"
				Return "Personalizar Filtros"

			Case "CustomFilterDialogCheckBoxNot"
				Return "Não"

			Case "CustomFilterDialogFalse"
				Return "Falso"

			Case "CustomFilterDialogLabel"
				Return "Mostrar registros onde:"

			Case "CustomFilterDialogRbAnd"
				Return "E"

			Case "CustomFilterDialogRbOr"
				Return "Ou"

			Case "CustomFilterDialogTrue"
				Return "Verdade"

			Case "DeleteRowMenuItem"
				Return "Apagar"

			Case "EditMenuItem"
				Return "Editar"

			Case "ExpressionFormCancelButton"
				Return "Cancelar"

			Case "ExpressionFormConstants"
				Return "Constantes"

			Case "ExpressionFormDescription"
				Return "Descrição"

			Case "ExpressionFormFields"
				Return "Campos"

			Case "ExpressionFormFunctions"
				Return "Funções"

			Case "ExpressionFormFunctionsAggregate"
				Return "Agregar"

			Case "ExpressionFormFunctionsDateTime"
				Return "Data/Hora"

			Case "ExpressionFormFunctionsLogical"
				Return "Lógica"

			Case "ExpressionFormFunctionsMath"
				Return "Corresponde"

			Case "ExpressionFormFunctionsOther"
				Return "Outros"

			Case "ExpressionFormFunctionsText"
				Return "Texto"

			Case "ExpressionFormOKButton"
				Return "Ok"

			' The FilterFunction and FilterOperator groups largely share wording. For example,
			' both GreaterThanOrEqualTo IDs return "Maior ou Igual que", so keeping the two groups
			' consistent means editing both.
			Case "FilterFunctionsBetween"
				Return "Entre"

			Case "FilterFunctionContains"
				Return "Contem"

			Case "FilterFunctionsCustom"
				Return "Personalizar"

			Case "FilterFunctionDoesNotContain"
				Return "Não Contem"

			Case "FilterFunctionEndsWith"
				Return "Termina com"

			Case "FilterFunctionEqualTo"
				Return "Igual a"

			Case "FilterFunctionGreaterThan"
				Return "Maior que"

			Case "FilterFunctionGreaterThanOrEqualTo"
				Return "Maior ou Igual que"

			Case "FilterFunctionIsEmpty"
				Return "É Vazio"

			Case "FilterFunctionIsNull"
				Return "É Nulo"

			Case "FilterFunctionLessThan"
				Return "Menor que"

			Case "FilterFunctionLessThanOrEqualTo"
				Return "Menor ou Igual que"

			Case "FilterFunctionNoFilter"
				Return "Sem filtro"

			Case "FilterFunctionNotBetween"
				Return "Não se encontra entre"

			Case "FilterFunctionNotEqualTo"
				Return "Não é igual a"

			Case "FilterFunctionNotIsEmpty"
				Return "Não é vazio"

			Case "FilterFunctionNotIsNull"
				Return "Não é nulo"

			Case "FilterFunctionStartsWith"
				Return "Começa com"

			Case "FilterLogicalOperatorAnd"
				Return "E"

			Case "FilterLogicalOperatorOr"
				Return "Ou"

			Case "FilterMenuAvailableFilters"
				Return "Filtros Disponíveis"

			Case "FilterMenuButtonCancel"
				Return "Cancelar"

			Case "FilterMenuButtonOK"
				Return "Ok"

			Case "FilterMenuClearFilters"
				Return "Limpar Filtros"

			Case "FilterMenuSearchBoxText"
				Return "Pesquisar"

			Case "FilterMenuSelectionAll"
				Return "Seleccionar todos"

			Case "FilterMenuSelectionAllSearched"
				Return "Seleccionar todos da pesquisa"

			Case "FilterMenuSelectionNotNull"
				Return "Seleccionar não nulos"

			Case "FilterMenuSelectionNull"
				Return "Seleccionar nulos"

			' Each ID's spelling must match exactly as written, because any mismatch silently
			' falls through to Case Else.
			Case "FilterOperatorBetween"
				Return "Entre"

			Case "FilterOperatorContains"
				Return "Contem"

			Case "FilterOperatorCustom"
				Return "Personalizar"

			Case "FilterOperatorDoesNotContain"
				Return "Não Contem"

			Case "FilterOperatorEndsWith"
				Return "Termina com"

			Case "FilterOperatorEqualTo"
				Return "Igual a"

			Case "FilterOperatorGreaterThan"
				Return "Maior que"

			Case "FilterOperatorGreaterThanOrEqualTo"
				Return "Maior ou Igual que"

			Case "FilterOperatorIsContainedIn"
				Return "Contido em"

			Case "FilterOperatorIsEmpty"
				Return "É vazio"

			Case "FilterOperatorIsLike"
				Return "É igual"

			Case "FilterOperatorIsNull"
				Return "É nulo"

			Case "FilterOperatorLessThan"
				Return "Menor que"

			Case "FilterOperatorLessThanOrEqualTo"
				Return "Menor ou Igual que"

			Case "FilterOperatorNoFilter"
				Return "Sem filtro"

			Case "FilterOperatorNotBetween"
				Return "Não está entre"

			Case "FilterOperatorNotEqualTo"
				Return "Não é igual a"

			Case "FilterOperatorNotIsContainedIn"
				Return "Não está contido em"

			Case "FilterOperatorNotIsEmpty"
				Return "Não é vazio"

			Case "FilterOperatorNotIsLike"
				Return "Não é Igual"

			Case "FilterOperatorNotIsNull"
				Return "Não é nulo"

			Case "FilterOperatorStartsWith"
				Return "Começar por"

			Case "GroupByThisColumnMenuItem"
				Return "Agrupar por esta coluna"

			Case "GroupingPanelDefaultMessage"
				Return "Arraste para aqui uma coluna para odernar"

			Case "HideMenuItem"
				Return "Esconder"

			Case "NoDataText"
				Return "Sem dados"

			Case "PasteMenuItem"
				Return "Colar"

			Case "PinAtBottomMenuItem"
				Return "Colocar na base"

			Case "PinAtLeftMenuItem"
				Return "Colocar à esquerda"

			Case "PinAtRightMenuItem"
				Return "Colocar à direita"

			Case "PinAtTopMenuItem"
				Return "Colocar no Topo"

			Case "SortAscendingMenuItem"
				Return "Ordenar ascendente"

			Case "SortDescendingMenuItem"
				Return "Ordenar descendente"

			Case "UngroupThisColumn"
				Return "Desagrupar"
			' Any ID not listed above, including an empty one, is passed to the base provider, so
			' grid strings without a case here still get the base text.
			Case Else
				Return MyBase.GetLocalizedString(id)
		End Select
		' Reached only through the Exit Select above, because every other branch returns from
		' inside the Select.
		Return ""
	End Function

End Class
