Public Class LeaveTests
    ''' <summary>
    ''' Sair ends the whole program, so the program runs in a process of its own, on the same display,
    ''' and the button is clicked as a user clicks it.
    ''' </summary>
    <Fact>
    Public Sub SairEndsTheProgram()
        ServiceState("")
        Dim folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-" & Guid.NewGuid().ToString("N"))).FullName
        For Each f As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            If f.EndsWith(".dll") OrElse f.EndsWith("SMSDesign.exe") Then IO.File.Copy(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)))
        Next
        IO.File.Copy(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, IO.Path.Combine(folder, "SMSDesign.exe.config"))

        Dim sair As Drawing.Point
        Dim ui As New UiRun()
        ui.Run(Sub()
                   Dim login As SMS_Design.splash = StartProgram()
                   sair = login.PointToClient(login.bt_sair.PointToScreen(New Drawing.Point(login.bt_sair.Width \ 2, login.bt_sair.Height \ 2)))
               End Sub)

        Dim program As Process = Process.Start(New ProcessStartInfo("mono", "SMSDesign.exe") With {.WorkingDirectory = folder, .UseShellExecute = False})
        Try
            Dim window As String = XDoTool("search --sync --onlyvisible --name ^valrevo$").Split(CChar(vbLf))(0)
            Dim place As String() = XDoTool("getwindowgeometry --shell " & window).Split(CChar(vbLf))
            Dim x As Integer = Integer.Parse(place(1).Substring(2)) + sair.X
            Dim y As Integer = Integer.Parse(place(2).Substring(2)) + sair.Y
            Threading.Thread.Sleep(2000)
            XDoTool(String.Format("mousemove --sync {0} {1} click 1", x, y))
            Assert.True(program.WaitForExit(20000), String.Format("Not ended after a click at {0},{1}", x, y))
            Assert.Equal(0, program.ExitCode)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    Private Function XDoTool(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function
End Class
