' Stand-in for Telerik UI for WinForms, written from the project's callers: the localization
' providers that give the grid's and the wizard's texts, with English defaults.
Namespace Telerik.WinControls.Localization
    ''' <summary>Keeps the provider of type T in use.</summary>
    Public NotInheritable Class LocalizationProvider(Of T As New)
        Public Shared Property CurrentProvider As T = New T()
    End Class
End Namespace

Namespace Telerik.WinControls.UI.Localization
    Public Class RadGridLocalizationProvider
        Public Overridable Function GetLocalizedString(id As String) As String
            Return If(id = "NoDataText", "No data to display", id)
        End Function
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    Public Class RadWizardLocalizationProvider
        Public Overridable Function GetLocalizedString(id As String) As String
            Select Case id
                Case "BackButtonText" : Return "< Back"
                Case "NextButtonText" : Return "Next >"
                Case "FinishButtonText" : Return "Finish"
                Case "CancelButtonText" : Return "Cancel"
                Case "HelpButtonText" : Return "Help"
            End Select
            Return id
        End Function
    End Class
End Namespace
