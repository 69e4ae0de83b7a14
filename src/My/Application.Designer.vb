Namespace My
    ''' <summary>
    ''' The program starts at the login window, splash, and ends when it closes.
    ''' </summary>
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
            ' Under Mono a service call made from the window's thread can wait for ever for an answer
            ' posted back to that same thread: the windows' thread keeps no context to post to.
            Global.System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = False
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SMS_Design.splash
        End Sub
    End Class
End Namespace
