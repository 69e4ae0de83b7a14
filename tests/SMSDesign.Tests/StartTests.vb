''' <summary>
''' Drives the login window from start-up and checks what it shows: an inactive service closing the
''' login, an active service with its message, the saved user and a newer version, each kind of
''' login reply, and creating an account. Each test first sets the service's replies with
''' ServiceState, then runs StartProgram inside ui.Run, answering the windows in the order they
''' appear. ui.Shown collects each shown window and message as "title: text", and ServiceData is
''' read back to see what reached the service.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub AnInactiveServiceShowsItsMessageAndClosesTheLoginWindow()
        ' activo 0 with msg_activo 1 puts the service's own text at the end of the inactive
        ' notice.
        ServiceState("", "<activo>0</activo><msg_activo>1</msg_activo><mensagem>Em manutenção</mensagem>")
        Dim login As SMS_Design.splash = Nothing
        Dim ui As New UiRun()
        ui.Run(Sub() login = StartProgram())
        Assert.Single(ui.Shown)
        Assert.StartsWith("Serviço Inactivo...: O serviço valrevo não se encontra activo", ui.Shown(0))
        Assert.EndsWith("Em manutenção", ui.Shown(0))
        ' The login window is disposed by the program, not by the test.
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub AnActiveServiceShowsItsMessageTheSavedUserAndTheNewerVersion()
        ServiceState("", "<msg_activo>1</msg_activo><mensagem>Bem-vindo</mensagem><versao>1.00.00.0001</versao><url_download>http://127.0.0.1:9/valrevo.exe</url_download><msg_update>Correcções</msg_update>")
        ' The saved username is expected in tb_user at start.
        SMS_Design.My.MySettings.Default.username = "ana"
        Dim update As String = Nothing
        Dim ui As New UiRun(DialogResult.OK, New Action(Of Form)(
            Sub(f)
                Dim u As SMS_Design.RadFormUpdate = DirectCast(f, SMS_Design.RadFormUpdate)
                update = u.Label1.Text & " | " & u.Label2.Text
                u.bt_fechar.PerformClick()
            End Sub))
        ui.Run(Sub()
                   Dim login As SMS_Design.splash = StartProgram()
                   Assert.Equal("ana", login.tb_user.Text)
                   ' The running version is older than the service's 1.00.00.0001, and the update
                   ' window then appears and is answered by the second step.
                   Assert.Equal("v. 1.00.00.0000", login.Label1.Text)
                   Assert.True(SMS_Design.My.MyProject.Forms.ImageForm.Visible)
                   ' The image window sits 300 to 302 pixels to the right of the login window.
                   Assert.InRange(SMS_Design.My.MyProject.Forms.ImageForm.Left - login.Left, 300, 302)
               End Sub)
        Assert.Equal("Mensagem do Serviço...: Bem-vindo", ui.Shown(0))
        ' Label1 holds the current and new versions on two lines, and Label2 holds the service's
        ' update text.
        Assert.Equal("Versão actual: 1.00.00.0000" & Environment.NewLine & "Nova versão: 1.00.00.0001 | Correcções", update)
    End Sub

    <Fact>
    Public Sub EachLoginReplyHasItsOwnOutcome()
        ' rui has an empty password, which makes the login ask for a new one.
        ServiceState(UserRow(1, "ana", "segredo", 10) & UserRow(2, "rui", "", 0))
        Dim title As String = Nothing
        Dim ui As New UiRun(DialogResult.OK, DialogResult.OK, DialogResult.OK,
                            New Action(Of Form)(Sub(f)
                                                    Dim p As SMS_Design.Password = DirectCast(f, SMS_Design.Password)
                                                    p.tb_pwd.Text = "Nova"
                                                    p.tb_rpwd.Text = "Nova"
                                                    p.bt_gravar.PerformClick()
                                                End Sub),
                            DialogResult.OK,
                            InMainWindow(Sub(main) title = main.Text))
        ui.Run(Sub()
                   Dim login As SMS_Design.splash = StartProgram()
                   ' An empty user, an unknown user and a wrong password each give one error,
                   ' answered by the first three OKs.
                   Entrar(login, "", "x")
                   Entrar(login, "ninguem", "x")
                   Entrar(login, "ana", "errada")
                   ' rui's Password window sets "Nova", and the login's password box is then
                   ' filled with it.
                   Entrar(login, "rui", "")
                   Assert.Equal("Nova", login.tb_pwd.Text)
                   ' "SEGREDO" logs ana in, so the password is matched regardless of case, and the
                   ' login window stays visible.
                   Entrar(login, "ana", "SEGREDO")
                   Assert.True(login.Visible)
               End Sub)
        ' Only the text between the first and second ":" is compared, so " Credenciais Inválidas!"
        ' must match, while the titles may differ.
        Assert.Equal({"Error...: Tem de indicar um utilizador",
                      "Erro: O utilizador está mal escrito ou não existe!",
                      "Erro: Credenciais Inválidas!",
                      "Definir Password: Password",
                      "Sucesso: Password definida com sucesso.",
                      " - ana (10 sms's): form_principal"}.Select(Function(s) s.Split(":"c)(1)), ui.Shown.Select(Function(s) s.Split(":"c)(1)))
        Assert.EndsWith(" - ana (10 sms's)", title)
    End Sub

    <Fact>
    Public Sub CreatingAnAccountChecksItsFieldsAndFillsTheLogin()
        ServiceState(UserRow(1, "ana", "segredo", 0))
        Dim ui As New UiRun(New Action(Of Form)(
            Sub(f)
                Dim c As SMS_Design.CriarUser = DirectCast(f, SMS_Design.CriarUser)
                ' Pressed with every field empty, giving the required-fields error.
                c.Button1.PerformClick()
                c.tb_nome.Text = "Nova Conta"
                c.tb_morada.Text = "Rua 1"
                c.tb_email.Text = "nova@exemplo.pt"
                ' The last one in full-width digits.
                For Each nif As String In {"123456780", "12345678A", "１２３４５６７８９"}
                    c.tb_nif.Text = nif
                    ' Focus moving from tb_nif to tb_user triggers the NIF check, so each of the
                    ' three values gives its own error.
                    c.tb_nif.Focus()
                    c.tb_user.Focus()
                Next
                c.tb_nif.Text = "123456789"
                c.tb_user.Text = "ana"
                c.tb_pwd.Text = "a"
                c.tb_rpwd.Text = "b"
                ' The passwords differ, then match; with them matching, "ana" is refused as an
                ' existing user, and "nova" is created.
                c.Button1.PerformClick()
                c.tb_rpwd.Text = "a"
                c.Button1.PerformClick()
                c.tb_user.Text = "nova"
                c.Button1.PerformClick()
            End Sub))
        Dim login As SMS_Design.splash = Nothing
        ui.Run(Sub()
                   login = StartProgram()
                   ' Opens the account window; after it succeeds, the new user and password fill
                   ' the login boxes.
                   login.Button1.PerformClick()
                   Assert.Equal("nova", login.tb_user.Text)
                   Assert.Equal("a", login.tb_pwd.Text)
               End Sub)
        ' Skip(1) leaves out the first entry, which comes before the account window's messages.
        Assert.Equal({"Erro: Os campos marcados com (*) são de preenchimento obrigatório.",
                      "NIF Inválido: O NIF (número de identificação fiscal - vulgar número de contribuinte) não é válido!",
                      "NIF Inválido: O NIF (número de identificação fiscal - vulgar número de contribuinte) não é válido!",
                      "NIF Inválido: O NIF (número de identificação fiscal - vulgar número de contribuinte) não é válido!",
                      "Erro: As passwords não são iguais.",
                      "Aviso...: O utilizador escolhido já existe. Por favor insira outro.",
                      "Sucesso: Utilizador criado com sucesso com sucesso. Por favor realize o login!"}, ui.Shown.Skip(1))
        ' Exactly one new user with the name and NIF that were typed.
        Assert.Equal(1, ServiceData().Tables("users").Select("username = 'nova' AND nif = '123456789'").Length)
    End Sub
End Class
