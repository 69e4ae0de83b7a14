''' <summary>
''' What only shows in a process of the program's own: Sair ends the whole program, and the settings
''' reach the next run. The program runs from a folder of the test's own, with its configuration and
''' a folder for its saved settings, on the same display, and is driven as a user drives it.
''' </summary>
Public Class OwnProcessTests
    ''' <summary>
    ''' Each test instance gets a new folder under the temp path, named by a GUID, so runs never
    ''' share program files or saved settings.
    ''' </summary>
    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-" & Guid.NewGuid().ToString("N"))).FullName

    Private Function StartOwnProcess() As Process
        For Each f As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            ' Copies every .dll and SMSDesign.exe from the tests' own output folder, so the
            ' program runs on the same assemblies that the in-process tests load.
            If f.EndsWith(".dll") OrElse f.EndsWith("SMSDesign.exe") Then IO.File.Copy(f, IO.Path.Combine(folder, IO.Path.GetFileName(f)), True)
        Next
        ' The test host's configuration file becomes the program's .config, so the separate
        ' process reads the same settings as the in-process tests.
        IO.File.Copy(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, IO.Path.Combine(folder, "SMSDesign.exe.config"), True)
        ' UseShellExecute must be False for EnvironmentVariables to apply to the started process.
        Dim start As New ProcessStartInfo("mono", "SMSDesign.exe") With {.WorkingDirectory = folder, .UseShellExecute = False}
        ' Saved settings go under folder/data, which is where the settings test then looks for
        ' user.config.
        start.EnvironmentVariables("XDG_DATA_HOME") = IO.Path.Combine(folder, "data")
        Return Process.Start(start)
    End Function

    ''' <summary>The middle of a control, from its window's corner.</summary>
    Private Shared Function Place(ByVal window As Form, ByVal c As Control) As Drawing.Point
        ' Takes the control's centre to screen coordinates and back into the window's client area;
        ' for example, a 100 by 20 button at client point (10, 40) gives (60, 50).
        Return window.PointToClient(c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2)))
    End Function

    ''' <summary>Waits for the window whose title fits (ignoring case), and for it to settle.</summary>
    Private Function Window(ByVal title As String) As String
        ' --sync waits until a matching window exists; the search prints one window id per line,
        ' and only the first is kept.
        Dim found As String = XDoTool("search --sync --onlyvisible --name """ & title & """").Split(CChar(vbLf))(0)
        ' A fixed pause so the window has settled before any input is sent.
        Threading.Thread.Sleep(2000)
        Return found
    End Function

    Private Sub ClickIn(ByVal window As String, ByVal p As Drawing.Point)
        ' With --shell the output lines read WINDOW=, X=, Y=…; the second and third lines, with
        ' their two-character prefix cut off, give the corner that p is added to.
        Dim corner As String() = XDoTool("getwindowgeometry --shell " & window).Split(CChar(vbLf))
        XDoTool(String.Format("mousemove --sync {0} {1} click 1", Integer.Parse(corner(1).Substring(2)) + p.X, Integer.Parse(corner(2).Substring(2)) + p.Y))
    End Sub

    <Fact>
    Public Sub SairEndsTheProgram()
        ServiceState("")
        Dim sair As Drawing.Point
        Dim ui As New UiRun()
        ui.Run(Sub()
                   Dim login As SMS_Design.splash = StartProgram()
                   ' The Sair button's place is measured on an in-process login window and reused
                   ' on the program's own window, so both must be laid out alike.
                   sair = Place(login, login.bt_sair)
               End Sub)

        Dim program As Process = StartOwnProcess()
        Try
            ClickIn(Window("^valrevo$"), sair)
            ' The program must end on its own within 20 seconds, with exit code 0.
            Assert.True(program.WaitForExit(20000), "Not ended after a click on Sair")
            Assert.Equal(0, program.ExitCode)
        Finally
            ' Killing in Finally means a failed check leaves no program running.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub TheUserWindowSizeAndSenderAreSavedForTheNextRun()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim user, sender As Drawing.Point
        Dim size As Drawing.Size
        Dim ui As New UiRun(InMainWindow(Sub(main)
                                             main.ClientSize = New Drawing.Size(1100, 750)
                                             ' ClientSize is set, and the outer Size that results
                                             ' is noted, because janelaWidth and janelaHeight are
                                             ' compared with that outer size.
                                             size = main.Size
                                             sender = Place(main, main.tb_nome_envio.Control)
                                         End Sub))
        ui.Run(Sub()
                   Dim login As SMS_Design.splash = StartProgram()
                   user = Place(login, login.tb_user)
                   Entrar(login, "ana", "segredo")
               End Sub)

        Dim program As Process = StartOwnProcess()
        Try
            ClickIn(Window("^valrevo$"), user)
            XDoTool("type ana")
            XDoTool("key Tab")
            XDoTool("type segredo")
            XDoTool("key Return")
            Dim main As String = Window("^VALREVO [(]")
            ' The real window gets the same 1100 by 750 size, so the sender box is where the point
            ' measured in process says it is.
            XDoTool("windowsize --sync " & main & " 1100 750")
            Threading.Thread.Sleep(1000)
            ClickIn(main, sender)
            ' Clears the last three characters before typing, so the expected remetente is exactly
            ' "Loja".
            XDoTool("key End BackSpace BackSpace BackSpace")
            XDoTool("type Loja")
            Threading.Thread.Sleep(1000)
        Finally
            ' The program is killed rather than closed, so the checks below need the settings to
            ' have been saved before this point.
            If Not program.HasExited Then program.Kill()
        End Try

        Dim saved As New Xml.XmlDocument()
        ' Single requires exactly one user.config anywhere under the data folder.
        saved.Load(IO.Directory.GetFiles(IO.Path.Combine(folder, "data"), "user.config", IO.SearchOption.AllDirectories).Single())
        ' ?. gives Nothing for a setting that is missing, so the comparison fails instead of
        ' throwing.
        Assert.Equal({"ana", size.Width.ToString(), size.Height.ToString(), "Loja"}, {"username", "janelaWidth", "janelaHeight", "remetente"}.Select(Function(n) saved.SelectSingleNode("//setting[@name='" & n & "']/value")?.InnerText))
    End Sub
End Class
