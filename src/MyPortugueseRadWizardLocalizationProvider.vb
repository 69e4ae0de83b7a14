' Gives RadWizard's navigation buttons Portuguese captions, returning fixed text for five button
' IDs and passing every other ID to the base provider.
Imports Telerik.WinControls.UI

Public Class MyPortugueseRadWizardLocalizationProvider
	Inherits RadWizardLocalizationProvider
#Region "Overrides"

	Public Overrides Function GetLocalizedString(ByVal id As String) As String
		Select Case id
			Case "BackButtonText"
				Return "< Voltar"

			Case "CancelButtonText"
				Return "Cancelar"

			Case "FinishButtonText"
				Return "Terminar"

			Case "HelpButtonText"
				' The <html> wrapper uses Telerik's HTML-like text formatting, so the caption
				' renders underlined instead of showing the tags.
				Return "<html><u>Ajuda</u></html>"

			Case "NextButtonText"
				Return "Seguinte >"
			' The empty Case Else drops out of the Select to the shared base call below.
			Case Else

		End Select

		Return MyBase.GetLocalizedString(id)
	End Function

#End Region
End Class
