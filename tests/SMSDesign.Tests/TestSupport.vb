Imports System.Data.Odbc

''' <summary>
''' What the tests share: a contacts database of their own, a SQLite file reached through ODBC.
''' </summary>
Public Module TestSupport
    Public Function NewContactsDatabase() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-" & Guid.NewGuid().ToString("N") & ".db")
        Dim conn As String = "Driver=SQLite3;Database=" & path
        Using c As New OdbcConnection(conn)
            c.Open()
            For Each sql As String In {"CREATE TABLE contactos (id INTEGER PRIMARY KEY, nome TEXT, telemovel TEXT)",
                                       "INSERT INTO contactos VALUES (1, 'Ana', '912345678')",
                                       "INSERT INTO contactos VALUES (2, 'Rui', '12345')"}
                Using cmd As New OdbcCommand(sql, c)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return conn
    End Function
End Module

''' <summary>
''' Runs a test's steps on a thread of their own, as the program's UI thread, and answers the
''' message boxes and dialogs that open meanwhile: each one is recorded as "caption: text" and
''' handed to the next answer (for a message box, the button to press; for another window, what to
''' do with it). With no answer left, a message box gets OK and a dialog is closed.
''' </summary>
Public Class UiRun
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private ReadOnly seen As New HashSet(Of Form)

    Public Sub New(ByVal ParamArray answers() As Object)
        For Each a As Object In answers
            Me.answers.Enqueue(a)
        Next
    End Sub

    Public Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(
            Sub()
                WindowsFormsSynchronizationContext.AutoInstall = False
                Dim timer As New Timer() With {.Interval = 100}
                AddHandler timer.Tick, AddressOf Answer
                timer.Start()
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                End Try
                timer.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        If Not t.Join(120000) Then Throw New TimeoutException("The window steps did not end: " & String.Join(" | ", Shown))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString() & Environment.NewLine & "Shown: " & String.Join(" | ", Shown), failure)
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the top window takes input: a window under a message box waits for it.
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
        If f IsNot Nothing AndAlso Not seen.Contains(f) Then
            seen.Add(f)
            AddHandler f.VisibleChanged, Sub() seen.Remove(f)
            Dim isMessageBox As Boolean = f.GetType().Name = "MessageBoxForm"
            Dim text As String = If(isMessageBox, CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)), f.Name)
            Shown.Add(f.Text & ": " & text)
            Dim a As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
            If TypeOf a Is Action(Of Form) Then
                ' Run outside the timer's Tick, so the windows that the steps open are answered too.
                f.BeginInvoke(a, f)
            Else
                f.DialogResult = If(a Is Nothing, If(isMessageBox, DialogResult.OK, DialogResult.Cancel), DirectCast(a, DialogResult))
            End If
        End If
    End Sub
End Class

''' <summary>
''' The service's stand-in, started once for the tests at the address of their app.config. Each test
''' writes the whole state it needs into the stand-in's data file, which it reads at every call.
''' </summary>
Public Module ServiceStandIn
    Private service As Process
    Private ReadOnly dataFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-service-" & Guid.NewGuid().ToString("N") & ".xml")

    Public Sub ServiceState(ByVal rows As String, Optional ByVal settings As String = "")
        Dim address As String = New SMS_Design.ValrevoWebService.valrevoSoapClient().Endpoint.Address.ToString()
        IO.File.WriteAllText(dataFile, String.Format("<valrevo><settings><endereco>{0}</endereco>{1}</settings>{2}</valrevo>", address, settings, rows))
        If service Is Nothing Then
            Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ValrevoService.exe")
            service = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}""", exe, dataFile)) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
            service.StandardOutput.ReadLine()
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() service.Kill()
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() service.Kill()
        End If
    End Sub

    ''' <summary>A user of the stand-in; an empty password means one must be set first.</summary>
    Public Function UserRow(ByVal id As Integer, ByVal username As String, ByVal pwd As String, ByVal saldo As Integer, Optional ByVal suspenso As Boolean = False) As String
        Return String.Format("<users><id>{0}</id><nome>Nome {1}</nome><username>{1}</username><pwd>{2}</pwd><saldo>{3}</saldo><preco>0.06</preco><char_sms>160</char_sms><suspenso>{4}</suspenso></users>", id, username, pwd, saldo, suspenso.ToString().ToLower())
    End Function

    Public Function ServiceData() As DataSet
        Dim d As New DataSet()
        d.ReadXml(dataFile)
        Return d
    End Function
End Module

''' <summary>
''' The program as its user starts it: the login window (the main form), in a folder of the test's
''' own, since the program keeps its user folders under the current one.
''' </summary>
Public Module Program
    Public Function StartProgram() As SMS_Design.splash
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-" & Guid.NewGuid().ToString("N"))).FullName
        Dim login As SMS_Design.splash = SMS_Design.My.MyProject.Forms.splash
        login.Show()
        Return login
    End Function

    Public Sub Entrar(ByVal login As SMS_Design.splash, ByVal user As String, ByVal pwd As String)
        login.tb_user.Text = user
        login.tb_pwd.Text = pwd
        login.bt_login.PerformClick()
    End Sub

    ''' <summary>The answer that works in the main window once the login opens it, then switches user.</summary>
    Public Function InMainWindow(ByVal steps As Action(Of SMS_Design.form_principal)) As Action(Of Form)
        Return Sub(f)
                   Dim main As SMS_Design.form_principal = DirectCast(f, SMS_Design.form_principal)
                   Try
                       steps(main)
                   Finally
                       main.MudarDeUtilizadorToolStripMenuItem.PerformClick()
                   End Try
               End Sub
    End Function

    ''' <summary>Runs xdotool, which drives the display's mouse and keys, and gives what it prints.</summary>
    Public Function XDoTool(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>
    ''' Runs xdotool from the window's thread, which then handles the mouse and keys given; keys go
    ''' to the window under the pointer.
    ''' </summary>
    Public Sub Xdo(ByVal ParamArray args() As String)
        For Each a As String In args
            XDoTool(a)
        Next
        For i As Integer = 1 To 30
            Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Types into a control as the keyboard does.</summary>
    Public Sub Teclar(ByVal c As Control, ByVal texto As String)
        Dim p As Drawing.Point = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        c.Focus()
        Xdo(String.Format("mousemove {0} {1}", p.X, p.Y), "type --delay 50 """ & texto & """")
    End Sub
End Module
