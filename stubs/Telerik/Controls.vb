' Stand-in for Telerik UI for WinForms, written from the project's callers: the plain controls,
' built on their System.Windows.Forms counterparts. Themes and looks are kept and do nothing.
Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum RadGridViewBeginEditMode
        BeginEditOnKeystrokeOrF2
    End Enum

    ''' <summary>Looks of a control's root element: kept, no effect.</summary>
    Public Class RootElement
        Public Property Padding As Padding
        Public Property StretchVertically As Boolean
        Public Property ApplyShapeToControl As Boolean
    End Class

    Public Class ThemeSource
    End Class

    Public Class RadThemeManager
        Inherits Component
        Public ReadOnly Property LoadedThemes As New List(Of ThemeSource)
    End Class

End Namespace

Namespace Telerik.WinControls.Themes
    Public Class TelerikMetroTheme
        Inherits Component
    End Class

    Public Class AquaTheme
        Inherits Component
    End Class
End Namespace

Namespace Telerik.WinControls.Enumerations
    Public Enum ToggleState
        Off
        [On]
    End Enum
End Namespace

Namespace Telerik.WinControls.UI.Data
    ''' <summary>
    ''' This stub's PositionChangedEventArgs carries no Position, unlike Telerik's, so handlers must
    ''' read the selection from the control.
    ''' </summary>
    Public Class PositionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Telerik.WinControls.UI

    Public Enum RadGroupBoxStyle
        Office
    End Enum

    ''' <summary>
    ''' This stub's StateChangedEventArgs carries no ToggleState, unlike Telerik's, so handlers must
    ''' read the button itself, for example through IsChecked.
    ''' </summary>
    Public Class StateChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property RootElement As New RootElement
        Public Property ShowItemToolTips As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property RootElement As New RootElement
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public WriteOnly Property TextAlignment As ContentAlignment
            Set(value As ContentAlignment)
                TextAlign = value
                ' Setting TextAlignment here also forces the image to the middle left, which
                ' Telerik's TextAlignment does not do.
                ImageAlign = ContentAlignment.MiddleLeft
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A label; texts in &lt;html&gt; show without their tags, a paragraph a line.</summary>
    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                ' A text starting with <html> loses its tags here, so em and strong show as plain
                ' words, while Telerik's RadLabel renders them as formatting.
                MyBase.Text = PlainText(value)
            End Set
        End Property
        Friend Shared Function PlainText(value As String) As String
            If value Is Nothing OrElse Not value.StartsWith("<html>") Then Return value
            Return System.Text.RegularExpressions.Regex.Replace(value.Replace("</p><p>", Environment.NewLine), "<[^>]*>", "")
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box whose HeaderText is its caption.</summary>
    Public Class RadGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Property RootElement As New RootElement
        Public Property GroupBoxStyle As RadGroupBoxStyle
        Public Property HeaderMargin As Padding
        Public Property HeaderImageIndex As Integer
        Public Property HeaderImageKey As String
        Public Property FooterImageIndex As Integer
        Public Property FooterImageKey As String
        ''' <summary>
        ''' In this stub HeaderText can only be set, and it sets Text; Telerik's HeaderText can also
        ''' be read.
        ''' </summary>
        Public WriteOnly Property HeaderText As String
            Set(value As String)
                Text = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property ThemeName As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A radio button; ToggleStateChanged is raised for the cleared sibling before the ticked one.</summary>
    Public Class RadRadioButton
        Inherits RadioButton
        Implements ISupportInitialize
        Public Event ToggleStateChanged(sender As Object, args As StateChangedEventArgs)
        Public Property ThemeName As String
        Public ReadOnly Property IsChecked As Boolean
            Get
                Return Checked
            End Get
        End Property
        ''' <summary>
        ''' In this stub ToggleState can only be set; Telerik's can also be read.
        ''' </summary>
        Public WriteOnly Property ToggleState As Enumerations.ToggleState
            Set(value As Enumerations.ToggleState)
                Checked = (value = Enumerations.ToggleState.On)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso Parent IsNot Nothing Then
                For Each other As RadioButton In Parent.Controls.OfType(Of RadioButton)()
                    If other IsNot Me Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs())
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize
        Public Event ToggleStateChanged(sender As Object, args As StateChangedEventArgs)
        Public Property ThemeName As String
        Public WriteOnly Property ToggleState As Enumerations.ToggleState
            Set(value As Enumerations.ToggleState)
                Checked = (value = Enumerations.ToggleState.On)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs())
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A combo box: PopupOpening comes before its list opens (a click on its button, F4 or Alt+Down), so
    ''' that items filled there show; SelectedIndexChanged comes when an item is chosen.
    ''' </summary>
    Public Class RadDropDownList
        Inherits ComboBox
        Implements ISupportInitialize
        Public Event PopupOpening(sender As Object, e As CancelEventArgs)
        Public Shadows Event SelectedIndexChanged(sender As Object, e As Data.PositionChangedEventArgs)
        Public Property ThemeName As String
        Public Property DropDownAnimationEnabled As Boolean
        Public Property ShowImageInEditorArea As Boolean
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso e.X >= ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 2 Then OnPopupOpening()
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then OnPopupOpening()
            MyBase.OnKeyDown(e)
        End Sub
        Private Sub OnPopupOpening()
            If Not DroppedDown Then RaiseEvent PopupOpening(Me, New CancelEventArgs())
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedIndex >= 0 Then RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs())
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
