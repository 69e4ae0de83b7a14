''' <summary>
''' The log window: splash and form_principal write to log, Ctrl+L in the main window shows it.
''' </summary>
Public Class logs
End Class
