''' <summary>
''' Runs the startup and login window: on load it asks the shared web service client for version,
''' service state and a notice, shows any notice, and either closes when the service is off or
''' offers an update dialog before showing the login panel. Login sends the encrypted credentials to
''' the service and branches on the code it returns. On success it hands the same client, the SMS
''' character limits and the user fields to the main form, which it shows modally. The alterarTexto
''' flag keeps the username setting from being overwritten while the load handler fills the box
''' itself.
''' </summary>
Public Class splash

    ''' <summary>
    ''' Created with the form and never read in the shown code.
    ''' </summary>
    Dim smsClass As New IteSmsClass
    ''' <summary>
    ''' One client instance for the window's life; it is passed to the password, main and
    ''' user-creation forms so they all reuse it.
    ''' </summary>
    Dim ifsmsws As New ValrevoWebService.valrevoSoapClient
    ''' <summary>
    ''' When True, every edit of tb_user is saved to My.Settings.username; the load handler turns it
    ''' off while it fills the box from that setting.
    ''' </summary>
    Dim alterarTexto As Boolean = True

#Region "Funções Texto"
    Private Function ReplaceOnStr(ByVal strTextToReplace As String, ByVal oldTxtRep As String, ByVal newTxtRep As String) As String
        Return strTextToReplace.Replace(oldTxtRep, newTxtRep)
    End Function
    Private Function RightEX(ByVal param As String, ByVal length As Integer) As String
        ' Returns the last length characters and throws if param is shorter, so callers pad with
        ' "0000" first; RightEX("00003", 2) gives "03".
        Return param.Substring(param.Length - length, length)
    End Function
#End Region


    Private Sub splash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Não alterar user e pass automaticamente
        alterarTexto = False

        Try
            ' Removes the old executable, if present, that an earlier update may have left; any IO
            ' error is ignored so startup goes on.
            If (System.IO.File.Exists("VALREVO_OLD.exe")) Then
                System.IO.File.Delete("VALREVO_OLD.exe")
            End If
        Catch

        End Try

        ifsmsws.HelloWorld()

        Dim versaoText As String = ifsmsws.Valrevo_version_2_0
        Dim estadoVALREVO As String = ifsmsws.Valrevo_isActivo
        Dim estadoIFSMSmsg As String = ifsmsws.Valrevo_isMsgActivo
        Dim mensagemSMS As String = ifsmsws.Valrevo_mensagem
        ' The version reply is "###"-separated: version, download URL, description, new version
        ' and update message, in that order.
        Dim parts() As String = versaoText.Split(New String() {"###"}, StringSplitOptions.None)

        Dim urlDownload As String = ""
        Dim descVersion As String = ""
        Dim updateMsg As String = ""
        Dim newVersion As String = ""

        ' With fewer than five parts the IndexOutOfRange is swallowed: fields already read keep
        ' their values and the rest stay empty, and parts(0) always exists after Split.
        Try
            versaoText = parts(0)
            urlDownload = parts(1)
            descVersion = parts(2)
            newVersion = parts(3)
            updateMsg = parts(4)
        Catch ex As Exception

        End Try

        Dim newVersionNumber As String = ReplaceOnStr(versaoText, ".", "")
        ' The server version must be digits and dots only, or Integer.Parse throws; "1.02.04.0000"
        ' becomes 102040000.
        Dim newVersionNumberINT As Integer = Integer.Parse(newVersionNumber)

        Dim oldVersionNumber As String = My.Application.Info.Version.ToString
        oldVersionNumber = String.Format("{0}.{1}.{2}.{3}", oldVersionNumber.Split("."c)(0), RightEX("0000" & oldVersionNumber.Split("."c)(1), 2), RightEX("0000" & oldVersionNumber.Split("."c)(2), 2), RightEX("0000" & oldVersionNumber.Split("."c)(3), 4))
        Dim oldVersionNumberNumber As String = ReplaceOnStr(oldVersionNumber, ".", "")
        Dim oldVersionNumberINT As Integer = Integer.Parse(oldVersionNumberNumber)

        ' The service counts as active only when its state string is exactly "1"; any other value
        ' takes the close path below.
        If (estadoVALREVO.Equals("1")) Then
            If (estadoIFSMSmsg.Equals("1") AndAlso mensagemSMS.Length > 0) Then
                MsgBox(mensagemSMS, MsgBoxStyle.Information, "Mensagem do Serviço...")
            End If

            Label1.Text = "v. " & oldVersionNumber
            ' Runs while alterarTexto is False, so filling the box does not save the setting back.
            tb_user.Text = My.Settings.username

            Try
                ' Testar Servidor
                r_Logs(ifsmsws.HelloWorld())
            Catch ex As Exception
                r_Logs(ex.Message)
            End Try

            pValrevo.Hide()
            PLoading.Visible = True
            PLoading.Hide()
            ' pValrevo and PLoading take turns in the same cell, column 0 row 2, and each switch
            ' re-adds and docks the panel shown.
            TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
            pValrevo.Dock = DockStyle.Fill
            pValrevo.Show()


            ' Alterar user e pass automaticamente
            alterarTexto = True

            ' With the example values, 102030004 < 102040000, so the update dialog opens modally
            ' before the image form appears.
            If (oldVersionNumberINT < newVersionNumberINT) Then
                ' Existe nova versão disponível parar o update da versão.
                RadFormUpdate.oldVersion = oldVersionNumber
                RadFormUpdate.newVersion = versaoText
                RadFormUpdate.descVersion = updateMsg
                RadFormUpdate.urlDownload = urlDownload
                RadFormUpdate.ShowDialog()
            End If
            ImageForm.Show(Me)

            ' Places the image form 301 pixels right and 2 down from this window's corner.
            ImageForm.Location = New Point(MyBase.Location.X + 301, MyBase.Location.Y + 2)
            Application.DoEvents()
        Else
            ' The service notice is added to the inactive message only when the message flag is
            ' "1" and the notice is not empty.
            If (mensagemSMS.Length > 0) Then
                If (estadoIFSMSmsg.Equals("1")) Then
                    MsgBox(String.Format("O serviço valrevo não se encontra activo neste momento.{0}Pedimos desculpas pelo o incomodo causado!{0}{0}Mensagem do Sistema:{0}{0}{1}", Environment.NewLine, mensagemSMS), MsgBoxStyle.Information, "Serviço Inactivo...")
                Else
                    MsgBox(String.Format("O serviço valrevo não se encontra activo neste momento.{0}Pedimos desculpas pelo o incomodo causado!", Environment.NewLine), MsgBoxStyle.Information, "Serviço Inactivo...")
                End If

            Else
                MsgBox(String.Format("O serviço valrevo não se encontra activo neste momento.{0}Pedimos desculpas pelo o incomodo causado!", Environment.NewLine), MsgBoxStyle.Information, "Serviço Inactivo...")
            End If
            Me.Close()
        End If
        ' Focus goes to the username box first, then the password box, which is cleared.
        tb_user.Focus()
        tb_pwd.Focus()
        tb_pwd.Text = ""
    End Sub


    Private Sub rb_servLocal_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub


    Private Sub rb_valrevo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
        pValrevo.Dock = DockStyle.Fill
        pValrevo.Show()
    End Sub

    Private Sub bt_login_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_login.Click
        makeLogin()
    End Sub
    Private Sub r_Logs(ByVal msg As String)
        Dim currText As String
        ' Puts the newest entry first: each message is added above the old log text with its
        ' timestamp.
        currText = logs.log.Text
        logs.log.Text = ""
        currText = DateTime.Now & " - " & msg & Environment.NewLine & currText
        logs.log.Text = currText
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        End
        Application.Exit()
        Application.ExitThread()
    End Sub

    Private Sub tb_user_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tb_user.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            tb_pwd.Focus()

        End If
    End Sub

    Private Sub tb_pwd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles tb_pwd.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            makeLogin()
        End If

    End Sub
    Private Sub makeLogin()
        Dim userAuthResult As String

        pValrevo.Hide()
        ' Shows the loading panel, and DoEvents paints it before the blocking web calls below.
        TableLayoutPanel2.Controls.Add(PLoading, 0, 2)
        PLoading.Dock = DockStyle.Fill
        PLoading.Show()
        Application.DoEvents()

        ' The service replies "normal#special"; "160#70" sets 160 and 70, and a missing part keeps
        ' its default.
        Dim splitSms() As String = ifsmsws.GetTotalSmsChar.Split(New Char() {"#"c})
        Dim totalSMS As String = "160"
        Try
            totalSMS = splitSms(0)
        Catch
            totalSMS = "160"
        End Try

        Dim totalSMSespecial As String = "70"
        Try
            totalSMSespecial = splitSms(1)
        Catch
            totalSMSespecial = "70"
        End Try
        userAuthResult = ""

        If Not tb_user.Text = "" Then
            Try

                ' The password is lowercased and joined with the username and today's date as
                ' dd-MM-yyyy before encryption.
                userAuthResult = ifsmsws.UserAuth(Encrypt.getTextEncrypted(tb_user.Text, tb_pwd.Text.ToLower, DateTime.Now.ToString("dd-MM-yyyy")))
                If (userAuthResult = "0x0") Then
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    MessageBox.Show("O utilizador está mal escrito ou não existe!", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf (userAuthResult = "0x1") Then
                    ' Shares the client and user with the password form; the password it returns
                    ' goes into tb_pwd, so the user must log in again.
                    Password.ifsmsws = ifsmsws
                    Password.user = tb_user.Text
                    Password.ShowDialog()
                    tb_pwd.Text = Password.pwd
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                ElseIf (userAuthResult = "0x2") Then
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    MessageBox.Show("Credenciais Inválidas!", "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf (userAuthResult.Contains("0x3")) Then

                    ' The success reply is "||"-separated with empties removed; the fields at
                    ' positions 1, 3, 4, 5, 6 and 7 feed the main form, and fewer fields throw
                    ' into the Catch below.
                    Dim split() As String = userAuthResult.Split(New String() {"||"}, StringSplitOptions.RemoveEmptyEntries)

                    Dim list As List(Of String) = New List(Of String)(ifsmsws.GetListStrings())
                    form_principal.listOfStrings = list
                    form_principal.totalChar = Integer.Parse(totalSMS)
                    form_principal.totalCharSpecial = Integer.Parse(totalSMSespecial)
                    form_principal.ifsmsws = ifsmsws
                    form_principal.idUser = Integer.Parse(split(1))
                    form_principal.user = split(3)
                    form_principal.nSms = split(4)
                    ' Parsed with the en-US culture and a decimal point only, so "0.25" reads as
                    ' 0.25 under any system culture.
                    form_principal.cSms = Double.Parse(split(5), Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                    ' Replaces the total read from GetTotalSmsChar with the value from the reply.
                    form_principal.totalChar = Integer.Parse(split(6))
                    form_principal.servicoSuspenso = split(7)

                    form_principal.Size = New Size(Integer.Parse(My.Settings.janelaWidth.ToString), Integer.Parse(My.Settings.janelaHeight.ToString))

                    Me.Hide()
                    ImageForm.Hide()

                    ' Modal, so this handler waits here until the main form closes or hides.
                    form_principal.ShowDialog()
                    ' Under Mono the main window, hidden rather than closed when the user switches,
                    ' leaves this window disabled.
                    Me.Enabled = True

                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    ' When the user asked to switch accounts, the default main form instance is
                    ' disposed so the next login starts with a fresh one; otherwise this window
                    ' closes.
                    If (form_principal.muda_user) Then
                        form_principal.Dispose()
                        tb_pwd.Text = ""
                    Else
                        Me.Close()
                    End If

                ElseIf (userAuthResult.Contains("0x4")) Then
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    MsgBox("Ocorreu um erro na autenticação. Por favor contacte a Calvedex!", MsgBoxStyle.Critical, "Error...")
                ElseIf (userAuthResult.Contains("0x5")) Then
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    MsgBox("Utilizador/Password Inválidos!", MsgBoxStyle.Critical, "Error...")
                Else
                    PLoading.Hide()
                    TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
                    pValrevo.Dock = DockStyle.Fill
                    pValrevo.Show()
                    MsgBox("Erro desconhecido. Contacte a Calvedex!", MsgBoxStyle.Critical, "Error...")
                End If
            Catch ex As Exception
                ' Any exception in the login calls is logged, shown, and then ends the
                ' application.
                r_Logs(ex.Message)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error...")
                Application.Exit()
            End Try
        Else
            PLoading.Hide()
            TableLayoutPanel2.Controls.Add(pValrevo, 0, 2)
            pValrevo.Dock = DockStyle.Fill
            pValrevo.Show()
            MsgBox("Tem de indicar um utilizador", MsgBoxStyle.Critical, "Error...")
        End If

    End Sub
    Private Sub splash_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        tb_pwd.Focus()
    End Sub

    Private Sub GroupBox2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GroupBox2.TextChanged

    End Sub

    Private Sub tb_user_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tb_user.TextChanged
        ' alterar o user consoante o que foi alterado, caso esteja com a opção salvar user e pass.
        If (alterarTexto) Then
            ' Saves the username on every keystroke once the load handler has set alterarTexto to
            ' True.
            My.Settings.username = tb_user.Text
            My.Settings.Save()
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        ' The user-creation form gets the shared client; its username and password fill the login
        ' boxes, and Dispose makes the next open start with a fresh default instance.
        CriarUser.ifsmsws = ifsmsws
        CriarUser.ShowDialog()
        tb_user.Text = CriarUser.usernameText
        tb_pwd.Text = CriarUser.passwordText
        CriarUser.Dispose()


    End Sub
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
