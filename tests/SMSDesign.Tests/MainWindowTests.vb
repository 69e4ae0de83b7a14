''' <summary>
''' The main window's jobs, reached from the login as its user reaches them. What the window shows is
''' noted while it is open and checked once the steps end.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Each test instance gets its own contacts database; Login writes its connection string into
    ''' the Contactos profile, and the editable-profile test queries it directly afterwards.
    ''' </summary>
    Private ReadOnly db As String = NewContactsDatabase()
    ''' <summary>
    ''' Values noted by the main-window steps while the window is open; each test compares the whole
    ''' list after Login has returned.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)
    ''' <summary>
    ''' A step that does nothing with the window it is given, for a window the test only has to let
    ''' through.
    ''' </summary>
    Private Shared ReadOnly Nada As New Action(Of Form)(Sub(f)
                                                         End Sub)

    ''' <summary>Starts the program with a contacts profile and a saved message beside it, and logs in as ana.</summary>
    Private Function Login(ByVal ui As UiRun, Optional ByVal editavel As String = "0", Optional ByVal vezes As Integer = 1, Optional ByVal depois As Action(Of SMS_Design.splash) = Nothing) As SMS_Design.splash
        ' Set inside ui.Run so the login window can still be returned after the run ends.
        Dim s As SMS_Design.splash = Nothing
        ui.Run(Sub()
                   s = StartProgram()
                   ' The profile holds the connection string, the query and the editable flag,
                   ' joined by [SEPARADOR]; the opening test expects a copy of it under
                   ' calvedex/valrevo/config once the main window opens.
                   IO.File.WriteAllText("Contactos.cfg", db & "[SEPARADOR]SELECT id, nome, telemovel FROM contactos[SEPARADOR]" & editavel)
                   IO.File.WriteAllText("Ola.sms", "Bom dia")
                   ' Logs in vezes times with the same credentials, all within one run.
                   For i As Integer = 1 To vezes
                       Entrar(s, "ana", "segredo")
                   Next
                   ' depois receives the login window after the logins and still inside the run;
                   ' the switch-user test uses it to inspect the login window after the main
                   ' window has gone.
                   If depois IsNot Nothing Then depois(s)
               End Sub)
        Return s
    End Function

    Private Shared Sub Chamar(ByVal alvo As Object, ByVal metodo As String, ByVal ParamArray args() As Object)
        ' Calls a non-public instance method by name, which lets a test raise events such as
        ' OnTick, OnKeyDown or OnMouseClick as the framework would; a misspelt name makes
        ' GetMethod return Nothing, and the call then fails with a null reference.
        alvo.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(alvo, args)
    End Sub

    Private Shared Function Grelha(ByVal main As SMS_Design.form_principal) As DataGridView
        ' Reaches the DataGridView behind RadGridView1 through that control's non-public Grid
        ' property, so that clicks, NewRowIndex and CurrentCell act on the real grid.
        Return DirectCast(main.RadGridView1.GetType().GetProperty("Grid", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main.RadGridView1), DataGridView)
    End Function

    ''' <summary>A click on a row's cell, its name unless another column is given, as the mouse gives it.</summary>
    Private Shared Sub Clicar(ByVal g As DataGridView, ByVal row As Integer, Optional ByVal coluna As String = "nome")
        ' With cutOverflow False this is the whole cell even when it is partly hidden; a cell
        ' scrolled out of view gives an empty rectangle, and the click then lands at the grid's
        ' corner.
        Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(g.Columns(coluna).Index, row, False)
        ' Aims at the centre of the cell, in screen coordinates because the pointer moves over the
        ' whole display; for example, a cell at (40, 22) that is 100 by 22 is clicked at client
        ' point (90, 33).
        Dim p As Drawing.Point = g.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        ' The command uses xdotool's syntax: move the pointer, then click button 1.
        Xdo(String.Format("mousemove {0} {1} click 1", p.X, p.Y))
    End Sub

    Private Shared Function Itens(ByVal c As ToolStripComboBox) As String
        ' Items are sorted by their text so the expected strings do not depend on load order; the
        ' empty item sorts first, which is why the expected lists start with a comma.
        Return String.Join(",", c.Items.Cast(Of Object).OrderBy(Function(o) o.ToString()))
    End Function

    <Fact>
    Public Sub OpeningCopiesTheDefaultsAndShowsBalanceSuspensionAndUnreadMessages()
        ' A user with 10 sms's and the extra True flag, plus one message addressed to id_user 1;
        ' the test expects the suspension notice to be shown first and then that message.
        ServiceState(UserRow(1, "ana", "segredo", 10, True) & "<mensagens><id>1</id><id_user>1</id_user><cmp_valor2>Título</cmp_valor2><cmp_valor31>Texto</cmp_valor31></mensagens>")
        Dim passos As Action(Of Form) = InMainWindow(
            Sub(main)
                ' Both files that Login wrote must be found under calvedex/valrevo once the window
                ' is open, noted as "True True".
                seen.Add(IO.File.Exists(IO.Path.Combine("calvedex", "valrevo", "config", "Contactos.cfg")) & " " & IO.File.Exists(IO.Path.Combine("calvedex", "valrevo", "mensagens", "Ola.sms")))
                ' The title is split on "-" and the text after the first dash is kept, so a title
                ' ending " - ana (10 sms's)" gives " ana (10 sms's)"; btEnviar is expected to be
                ' disabled while no message is written.
                seen.AddRange({Itens(main.ComboBox1), Itens(main.ToolStripComboBox1), main.Text.Split("-"c)(1), main.btEnviar.Enabled.ToString()})
            End Sub)
        ' Answers are given in the order the windows appear: OK for each of the two message boxes,
        ' then the steps for the main window.
        Dim ui As New UiRun(DialogResult.OK, DialogResult.OK, passos)
        Login(ui)
        Assert.Equal({"Serviço suspenso...: O seu serviço foi suspenso", "Título: Texto"}, ui.Shown.Take(2))
        Assert.Equal({"True True", ",Contactos", ",Ola", " ana (10 sms's)", "False"}, seen)
        ' The shown message is marked as read, which leaves one row in the service's lidas table.
        Assert.Equal(1, ServiceData().Tables("lidas").Rows.Count)
    End Sub

    <Fact>
    Public Sub AProfileLoadsItsContactsAndAnEditableOneWritesAValidatedRowBack()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        ' The "1" passed as editavel at the end marks the profile as editable, which is what lets
        ' grid edits reach the database.
        Login(New UiRun(InMainWindow(
            Sub(main)
                ' Choosing the profile loads it; the check below expects the "All" tick column
                ' before the query's three columns, and two rows.
                main.ComboBox1.SelectedIndex = 1
                Dim g As DataGridView = Grelha(main)
                seen.Add(String.Join(",", main.RadGridView1.Columns.Select(Function(c) c.HeaderText)) & " " & main.RadGridView1.RowCount)
                ' The last row ticked, then the new-row line visited, adds none.
                Clicar(g, 1, "Select")
                Clicar(g, g.NewRowIndex)
                Clicar(g, 0)
                g.CurrentCell = g.Rows(0).Cells("nome")
                ' The value is set on the RadGridView cell and committed when the current cell
                ' moves to the other row, which is how "Ana Maria" reaches the table.
                main.RadGridView1.Rows(0).Cells("nome").Value = "Ana Maria"
                g.CurrentCell = g.Rows(1).Cells("nome")
                ' A name and a number typed on the new-row line add one row; the line visited, or reached
                ' with Enter after an edit, adds none.
                Clicar(g, g.NewRowIndex)
                Xdo("type Ze")
                Clicar(g, g.NewRowIndex, "telemovel")
                Xdo("type 7")
                Clicar(g, 0)
                Clicar(g, g.NewRowIndex)
                Clicar(g, 0)
                Clicar(g, 1)
                ' "Rita" replaces the second row's name and Enter commits it; the expected result
                ' keeps that row's number 12345 under the new name.
                Xdo("type Rita", "key Return")
                Clicar(g, 0)
            End Sub)), "1")
        Assert.Equal("All,id,nome,telemovel 2", seen(0))
        ' Reads the rows straight from the database, writing "-" for a null field.
        Using c As New Odbc.OdbcConnection(db), cmd As New Odbc.OdbcCommand("SELECT group_concat(ifnull(nome, '-') || ':' || ifnull(telemovel, '-'), ',') FROM contactos", c)
            c.Open()
            ' Exactly three rows with no "-" field means that visiting the new-row line, and
            ' reaching it with Enter, added no empty row.
            Assert.Equal("Ana Maria:912345678,Rita:12345,Ze:7", cmd.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub TickedContactsAreCountedOneByOneOrAll()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Login(New UiRun(InMainWindow(
            Sub(main)
                ' Setting the profile by its text loads it just as choosing it by index does.
                main.ComboBox1.Text = "Contactos"
                seen.Add(main.ToolStripStatusLabel1.Text)
                ' Ticking a single row switches the label to the singular "1 Contato
                ' Seleccionado".
                main.RadGridView1.Rows(1).Cells(0).Value = True
                seen.Add(main.ToolStripStatusLabel1.Text)
                ' A left click on column 0's header (row index -1) ticks every row, giving 2 of 2.
                Chamar(Grelha(main), "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(0, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                seen.Add(main.ToolStripStatusLabel1.Text)
            End Sub)))
        Assert.Equal({"2 Contatos - 0 Contatos Seleccionados", "2 Contatos - 1 Contato Seleccionado", "2 Contatos - 2 Contatos Seleccionados"}, seen)
    End Sub

    <Fact>
    Public Sub TheCounterUsesTheSpecialLimitAndAnnouncesTheEnd()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim ui As New UiRun(InMainWindow(
            Sub(main)
                ' 161 plain characters count as 2 sms's.
                main.tb_mensagem.Text = New String("a"c, 161)
                seen.Add(main.Label4.Text)
                ' A "ç" followed by 70 more characters, 71 in all, also counts as 2, so the limit
                ' per sms with such a character is below 71.
                main.tb_mensagem.Text = "ç" & New String("a"c, 70)
                seen.Add(main.Label4.Text)
                ' Typed on a line that wraps: the 160th character goes in, the next key is announced.
                main.tb_mensagem.Text = New String("a"c, 158)
                main.tb_mensagem.SelectionStart = 158
                Teclar(main.tb_mensagem, "bcd")
                ' Substring(156) of a 160-character text is "aabc": b and c went in, and d was
                ' refused with the warning.
                seen.Add(main.tb_mensagem.Text.Substring(156))
            End Sub))
        Login(ui)
        Assert.Equal({"161 (2 sms's)", "71 (2 sms's)", "aabc"}, seen)
        Assert.Equal("Aviso: Não é possível adicionar mais do que 160!", ui.Shown.Last())
    End Sub

    <Fact>
    Public Sub ATagGoesInAtTheCaretAndNoneChosenIsAnError()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim ui As New UiRun(InMainWindow(
            Sub(main)
                ' No tag is chosen yet, so this press gives the warning; no later step shows
                ' anything, so it is still the last entry.
                main.Button7.PerformClick()
                main.tb_mensagem.Text = "Ola mundo"
                main.tb_mensagem.SelectionStart = 3
                ' The click takes caret position 3, just after "Ola", as the place where the tag
                ' goes in.
                Chamar(main.tb_mensagem, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                main.ComboBox9.Text = "[DIA]"
                main.Button7.PerformClick()
                ' A second tag, with no click in between, goes in after the first.
                main.Button7.PerformClick()
                ' A space goes before the tag only when the character before the caret is not a
                ' space, and one always follows: "Ola" gets " [DIA] ", the caret then sits after
                ' that space, so the second press adds "[DIA] ", giving "Ola [DIA] [DIA]  mundo".
                seen.Add(main.tb_mensagem.Text)
                ' After typing, the tag goes in at the caret too.
                For Each texto As String In {"Ola ", "O"}
                    main.tb_mensagem.Text = ""
                    Teclar(main.tb_mensagem, texto)
                    main.Button7.PerformClick()
                    seen.Add(main.tb_mensagem.Text)
                Next
            End Sub))
        Login(ui)
        Assert.Equal("Aviso: Tem de seleccionar primeiro uma TAG.", ui.Shown.Last())
        Assert.Equal({"Ola [DIA] [DIA]  mundo", "Ola [DIA] ", "O [DIA] "}, seen)
    End Sub

    <Fact>
    Public Sub MessagesAreSavedReplacedRenamedLoadedAndDeleted()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        ' Builds an answer for the NomeMensagem window that types the given name and presses save.
        Dim nome As Func(Of String, Action(Of Form)) = Function(n) Sub(f)
                                                                    DirectCast(f, SMS_Design.NomeMensagem).tb_nome.Text = n
                                                                    DirectCast(f, SMS_Design.NomeMensagem).bt_gravar.PerformClick()
                                                                End Sub
        ' In order, the answers save Um as Aviso, try Dois as Aviso, refuse replacing it, accept a
        ' new name and save Dois as "Outra 2.0", then save Tres as Aviso and accept replacing it,
        ' and finally confirm the deletion.
        Dim ui As New UiRun(InMainWindow(
            Sub(main)
                For Each texto As String In {"Um", "Dois", "Tres"}
                    main.tb_mensagem.Text = texto
                    main.ToolStripButton3.PerformClick()
                Next
                ' Choosing Aviso loads its text into the message box; "Tres" shows that the second
                ' replace took effect.
                main.ToolStripComboBox1.SelectedItem = "Aviso"
                seen.AddRange({Itens(main.ToolStripComboBox1), main.tb_mensagem.Text})
                ' Deletes the chosen message once the last Yes is given, leaving only Ola and
                ' "Outra 2.0".
                main.ToolStripMenuItem2.PerformClick()
                seen.Add(Itens(main.ToolStripComboBox1))
            End Sub), nome("Aviso"), nome("Aviso"), DialogResult.No, DialogResult.Yes, nome("Outra 2.0"), nome("Aviso"), DialogResult.Yes, DialogResult.Yes)
        Login(ui)
        Assert.Equal({",Aviso,Ola,Outra 2.0", "Tres", ",Ola,Outra 2.0"}, seen)
        Assert.Equal({"Aviso: Já existe uma Sms guardada com o mesmo nome! Deseja substituir?", "Aviso: Deseja atribuir novo nome?"}, ui.Shown.Skip(3).Take(2))
    End Sub
    <Fact>
    Public Sub SendingChecksMessageContactsAndBalanceConfirmsAndSendsEach()
        ' A balance of 3 is exactly enough for the three messages sent below.
        ServiceState(UserRow(1, "ana", "segredo", 3))
        Dim botao As Func(Of String, Action(Of Form)) = Function(b) Sub(f) DirectCast(f.Controls.Find(b, True)(0), Button).PerformClick()
        Dim ui As New UiRun(InMainWindow(
            Sub(main)
                ' The first two presses, with no text and then with no contact, each give a
                ' warning answered with OK.
                main.btEnviar.PerformClick()
                main.tb_mensagem.Text = "Ola [nome]"
                main.btEnviar.PerformClick()
                main.ComboBox1.Text = "Contactos"
                main.RadGridView1.Rows(0).Cells(0).Value = True
                main.RadGridView1.Rows(1).Cells(0).Value = True
                ' Two numbers separated by ";" with a trailing "|"; both are sent, and the
                ' trailing character adds no message.
                main.tb_outros_contactos.Text = "913000000; 914000000|"
                ' The confirmation window answered with Button2 declines, giving the "Optou por
                ' não enviar" notice; the next press is confirmed with Button1.
                main.btEnviar.PerformClick()
                main.btEnviar.PerformClick()
                seen.Add(main.Text.Split("-"c)(1))
                ' With the balance now 0, this press is refused because the same selection needs 3
                ' sms's.
                main.btEnviar.PerformClick()
            End Sub), DialogResult.OK, DialogResult.OK, botao("Button2"), DialogResult.OK, botao("Button1"), Nada)
        Login(ui)
        Assert.Equal({"Aviso...: Não é permitido enviar mensagens em branco!", "Aviso...: Tem de seleccionar pelo menos um contacto para enviar!",
                      "Informação...: Optou por não enviar a(s) Mensagem(ens).", "Saldo Insuficiente...: Não tem saldo suficiente para enviar as 3 sms's desejadas!" & Environment.NewLine & "Efectue um carregamento primeiro!"},
                     ui.Shown.Where(Function(m) m.Contains("!") Or m.Contains("Optou")))
        Dim sms As DataTable = ServiceData().Tables("sms")
        ' [nome] becomes the contact's name for Ana and is left empty for typed numbers, so "Ola
        ' [nome]" is sent as "Ola " to them; the second ticked row's number 12345 is not among
        ' those sent.
        Assert.Equal({"912345678 Ola Ana Enviada", "913000000 Ola  Enviada", "914000000 Ola  Enviada"}, sms.Rows.Cast(Of DataRow).Select(Function(r) r("telefone") & " " & r("mensagem") & " " & r("estado")))
        Assert.Equal("0", ServiceData().Tables("users").Rows(0)("saldo").ToString())
        Assert.Equal({" ana (0 sms's)"}, seen)
    End Sub

    <Fact>
    Public Sub ASecondSendInTheSameRunSendsToo()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        ' "A enviar" may close before it is seen: each answer confirms a send, and leaves that window be.
        Dim enviar As Action(Of Form) = Sub(f)
                                            If TypeOf f Is SMS_Design.FormTotalSMS Then DirectCast(f, SMS_Design.FormTotalSMS).Button1.PerformClick()
                                        End Sub
        Login(New UiRun(InMainWindow(
            Sub(main)
                main.tb_mensagem.Text = "Ola"
                main.tb_outros_contactos.Text = "913000000"
                main.btEnviar.PerformClick()
                main.btEnviar.PerformClick()
            End Sub), enviar, enviar, enviar, enviar))
        Assert.Equal(2, ServiceData().Tables("sms").Rows.Count)
        ' Two sends of one sms each take the balance from 10 to 8.
        Assert.Equal("8", ServiceData().Tables("users").Rows(0)("saldo").ToString())
    End Sub

    <Fact>
    Public Sub TheMainWindowIsUsableAfterTheProfilesWindowIsLeft()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Login(New UiRun(InMainWindow(
            Sub(main)
                ' Opens the profiles window, which the next answer leaves through Sair; the main
                ' window must then be enabled again.
                main.ToolStripButton2.PerformClick()
                seen.Add(main.Enabled.ToString())
            End Sub), New Action(Of Form)(Sub(f) DirectCast(f, SMS_Design.config).SairToolStripMenuItem.PerformClick())))
        Assert.Equal({"True"}, seen)
    End Sub

    <Fact>
    Public Sub TheTimersRefreshTheBalanceAndShowNewSystemMessages()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim ui As New UiRun(InMainWindow(
            Sub(main)
                ' The service now reports a balance of 7 and a system message for id_user 0, as if
                ' both had changed while the window was open.
                ServiceState(UserRow(1, "ana", "segredo", 7) & "<mensagens><id_user>0</id_user><cmp_valor2>Novo</cmp_valor2><cmp_valor31>Aviso geral</cmp_valor31></mensagens>")
                ' Raises the timer's Tick directly instead of waiting for its interval.
                Chamar(main.checkSaldo, "OnTick", EventArgs.Empty)
                seen.Add(main.Text.Split("-"c)(1))
                Chamar(main.VerificarMsgSistema, "OnTick", EventArgs.Empty)
            End Sub))
        Login(ui)
        Assert.Equal({" ana (7 sms's)"}, seen)
        Assert.Equal("Novo: Aviso geral", ui.Shown.Last())
        ' The system message is marked as read once it has been shown.
        Assert.Equal(1, ServiceData().Tables("lidas").Rows.Count)
    End Sub

    <Fact>
    Public Sub CtrlLShowsAndHidesTheLogs()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Login(New UiRun(InMainWindow(
            Sub(main)
                For i As Integer = 1 To 2
                    ' Raised on the main window itself; the first press shows the logs form and
                    ' the second hides it.
                    Chamar(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.L))
                    seen.Add(SMS_Design.My.MyProject.Forms.logs.Visible.ToString())
                Next
            End Sub)))
        Assert.Equal({"True", "False"}, seen)
    End Sub

    <Fact>
    Public Sub SwitchingUserGoesBackToTheLogin()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim main As SMS_Design.form_principal = Nothing
        ' main is captured by the window step, so depois can check that it is disposed while the
        ' login window is visible, enabled and has an empty password box.
        Login(New UiRun(InMainWindow(Sub(m) main = m)), depois:=Sub(s) seen.AddRange({s.Visible.ToString(), s.Enabled.ToString(), main.IsDisposed.ToString(), s.tb_pwd.Text}))
        Assert.Equal({"True", "True", "True", ""}, seen)
    End Sub
End Class
