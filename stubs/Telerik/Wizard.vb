' Stand-in for Telerik UI for WinForms, written from the project's callers: RadWizard, which shows
' the content area of its selected page over a bar of Help, Back, Next, Finish and Cancel buttons.
Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' Shows one wizard page at a time. UpdateView runs when SelectedPage is set, when visibility
    ''' changes and at EndInit; it falls back to the first of Pages when none is selected, shows
    ''' only the selected page's ContentArea, puts its Title in the top label and refreshes the
    ''' button texts from the current localization provider. Back and Next step by position in Pages
    ''' unless their handler cancels, and Finish takes Next's place only on CompletionPage.
    ''' </summary>
    Public Enum WizardMode
        Aero
    End Enum

    Public Class WizardCancelEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class WizardPage
        Public Property Name As String
        Public Property Title As String
        Public Property Header As String
        Public Property ContentArea As Panel
        Public Property CustomizePageHeader As Boolean
        Public Property HeaderVisibility As ElementVisibility
        Public Property TitleVisibility As ElementVisibility
        Public Property Visibility As ElementVisibility
    End Class

    Public Class WizardWelcomePage
        Inherits WizardPage
    End Class

    Public Class WizardCompletionPage
        Inherits WizardPage
    End Class

    Public Class WizardButton
        Inherits Button
        Public WriteOnly Property Visibility As ElementVisibility
            Set(value As ElementVisibility)
                Visible = (value = ElementVisibility.Visible)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Back and Next raise Previous and Next, and go one page back or on unless the handler cancels;
    ''' Finish, shown on the completion page, raises Finish; Cancel closes the form.
    ''' The buttons take their texts from the current RadWizardLocalizationProvider.
    ''' </summary>
    Public Class RadWizard
        Inherits Panel
        Implements ISupportInitialize
        Public Event [Next](sender As Object, e As WizardCancelEventArgs)
        Public Event Previous(sender As Object, e As WizardCancelEventArgs)
        Public Event Finish(sender As Object, e As EventArgs)
        Public ReadOnly Property Pages As New List(Of WizardPage)
        Public ReadOnly Property HelpButton As New WizardButton
        Public Property WelcomePage As WizardWelcomePage
        Public Property CompletionPage As WizardCompletionPage
        Public Property Mode As WizardMode
        Public Property PageHeaderIcon As Image
        Public Property HideCompletionImage As Boolean
        Public Property ThemeName As String
        Private ReadOnly buttonBar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(6)}
        Private ReadOnly titleLabel As New Label With {.Dock = DockStyle.Top, .Height = 42, .Padding = New Padding(12, 0, 0, 0), .TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents CancelButton, FinishButton, NextButton, BackButton As New WizardButton
        Private selected As WizardPage

        Public Sub New()
            buttonBar.Controls.AddRange({CancelButton, FinishButton, NextButton, BackButton})
            buttonBar.Controls.Add(HelpButton)
            Controls.AddRange({buttonBar, titleLabel})
        End Sub

        Public Property SelectedPage As WizardPage
            Get
                Return selected
            End Get
            Set(value As WizardPage)
                selected = value
                UpdateView()
            End Set
        End Property

        Private Sub UpdateView()
            If selected Is Nothing AndAlso Pages.Count > 0 Then selected = Pages(0)
            For Each page As WizardPage In Pages
                If page.ContentArea IsNot Nothing Then page.ContentArea.Visible = (page Is selected)
            Next
            If selected Is Nothing Then Return
            titleLabel.Text = selected.Title
            Dim texts As RadWizardLocalizationProvider = Global.Telerik.WinControls.Localization.LocalizationProvider(Of RadWizardLocalizationProvider).CurrentProvider
            BackButton.Text = RadLabel.PlainText(texts.GetLocalizedString("BackButtonText"))
            NextButton.Text = RadLabel.PlainText(texts.GetLocalizedString("NextButtonText"))
            FinishButton.Text = RadLabel.PlainText(texts.GetLocalizedString("FinishButtonText"))
            CancelButton.Text = RadLabel.PlainText(texts.GetLocalizedString("CancelButtonText"))
            HelpButton.Text = RadLabel.PlainText(texts.GetLocalizedString("HelpButtonText"))
            Dim last As Boolean = selected Is CompletionPage
            BackButton.Enabled = Pages.IndexOf(selected) > 0
            NextButton.Visible = Not last
            FinishButton.Visible = last
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            UpdateView()
        End Sub

        Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
            Dim args As New WizardCancelEventArgs()
            RaiseEvent Previous(Me, args)
            If Not args.Cancel AndAlso Pages.IndexOf(selected) > 0 Then SelectedPage = Pages(Pages.IndexOf(selected) - 1)
        End Sub

        Private Sub NextButton_Click(sender As Object, e As EventArgs) Handles NextButton.Click
            Dim args As New WizardCancelEventArgs()
            RaiseEvent [Next](Me, args)
            If Not args.Cancel AndAlso Pages.IndexOf(selected) < Pages.Count - 1 Then SelectedPage = Pages(Pages.IndexOf(selected) + 1)
        End Sub

        Private Sub FinishButton_Click(sender As Object, e As EventArgs) Handles FinishButton.Click
            RaiseEvent Finish(Me, EventArgs.Empty)
        End Sub

        Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
            FindForm()?.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateView()
        End Sub
    End Class

End Namespace
