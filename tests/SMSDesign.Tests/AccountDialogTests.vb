''' <summary>
''' Drives the account dialogs of the main window against the service data file: each test seeds the
''' file with ServiceState, logs ana in through Abrir, clicks one toolbar button or menu item and
''' answers the dialog it opens. It then checks the titles and messages recorded in Shown and the
''' rows written back, read with ServiceData. The first entry of Shown comes before the dialog under
''' test, which is why most tests skip it.
''' </summary>
Public Class AccountDialogTests
    ''' <summary>Logs ana in, acts in the main window with open, then gives the answers.</summary>
    Private Shared Function Abrir(ByVal open As Action(Of SMS_Design.form_principal), ByVal ParamArray answers() As Object) As List(Of String)
        ' Each answer is used, in order, for the next window or message that appears, and Shown
        ' records each one as title and text; InMainWindow(open) goes first so the click happens
        ' in the main window before any dialog answer is needed.
        Dim ui As New UiRun(New Object() {InMainWindow(open)}.Concat(answers).ToArray())
        ui.Run(Sub() Entrar(StartProgram(), "ana", "segredo"))
        Return ui.Shown
    End Function

    ''' <summary>
    ''' Reads one column of every grid row as strings, in grid order; the tests compare whole
    ''' arrays, so row order matters.
    ''' </summary>
    Private Shared Function Linhas(ByVal g As DataGridView, ByVal col As String) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(col).Value)).ToArray()
    End Function

    <Fact>
    Public Sub BuyingSmsRecordsAnUnpaidTopUpAndShowsHowToPay()
        ' Ana starts with balance 10 and one unpaid top-up of 20 SMS, so the grid lists one
        ' reference before anything is bought.
        ServiceState(UserRow(1, "ana", "segredo", 10) & "<carregamentos><id>1</id><id_user>1</id_user><username>ana</username><referencia>390000100</referencia><valor>1.20</valor><n_sms>20</n_sms><pago>false</pago><creditado>false</creditado></carregamentos>")
        Dim preco As String = Nothing, antes As String() = Nothing, depois As String() = Nothing
        Dim shown = Abrir(Sub(main) main.ToolStripButton4.PerformClick(),
                          New Action(Of Form)(Sub(f)
                                                  Dim c As SMS_Design.CarregarSms = DirectCast(f, SMS_Design.CarregarSms)
                                                  antes = Linhas(c.DataGridView1, "referencia")
                                                  ' 250 SMS for 15.00 € is 0.06 per SMS; the label and
                                                  ' the stored valor must both show that total.
                                                  c.nud_sms.Value = 250
                                                  preco = c.lbl_preco.Text
                                                  c.bt_carregar.PerformClick()
                                                  depois = Linhas(c.DataGridView1, "valor")
                                                  c.Close()
                                              End Sub))
        Assert.Equal({"390000100"}, antes)
        Assert.Equal(String.Format("Preço: {0:0.00} €", 15D), preco)
        Dim row As DataRow = ServiceData().Tables("carregamentos").Select("id_user = 1 AND n_sms = 250").Single()
        Assert.Equal("15.00", row("valor"))
        Assert.Equal("false", row("pago").ToString().ToLower())
        ' Sub-entity 390, ID 0001 and the check digits of 10559 390 0001 00001500.
        Assert.Equal("390000149", row("referencia"))
        ' shown(2) is the message raised by bt_carregar, after the first entry and the dialog's
        ' own title; the reference is shown in groups of three digits.
        Assert.Equal(String.Format("Carregar SMS: Pagamento por Multibanco:{0}{0}Entidade: 10559{0}Referência: 390 000 149{0}Valor: {1:0.00} €", Environment.NewLine, 15D), shown(2))
        ' The grid is reloaded after the purchase and lists both top-ups, the older one first.
        Assert.Equal({"1.20", "15.00"}, depois)
        ' The balance stays 10 because the service credits a top-up only once its row is marked
        ' pago.
        Assert.Equal("10", ServiceData().Tables("users").Rows(0)("saldo").ToString())
    End Sub

    <Fact>
    Public Sub ChangingThePasswordChecksTheCurrentOneAndTheRepeatedOne()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim shown = Abrir(Sub(main) main.AlterarPasswordToolStripMenuItem.PerformClick(),
                          New Action(Of Form)(Sub(f)
                                                  Dim a As SMS_Design.AlterarPassword = DirectCast(f, SMS_Design.AlterarPassword)
                                                  ' First attempt: a wrong current password with
                                                  ' matching new ones must be rejected.
                                                  a.tb_actual.Text = "errada"
                                                  a.tb_pwd.Text = "nova"
                                                  a.tb_rpwd.Text = "nova"
                                                  a.bt_gravar.PerformClick()
                                                  ' Second attempt: the current password is right but
                                                  ' the repeat differs; tb_pwd still holds nova from
                                                  ' before.
                                                  a.tb_actual.Text = "segredo"
                                                  a.tb_rpwd.Text = "outra"
                                                  a.bt_gravar.PerformClick()
                                                  ' Third attempt: everything matches, so this click
                                                  ' is the one that stores nova.
                                                  a.tb_rpwd.Text = "nova"
                                                  a.bt_gravar.PerformClick()
                                              End Sub))
        Assert.Equal({"Alterar Password: AlterarPassword",
                      "Erro: A password actual não está correcta.",
                      "Erro: As passwords novas não são iguais.",
                      "Sucesso: Password alterada com sucesso."}, shown.Skip(1))
        Assert.Equal("nova", ServiceData().Tables("users").Rows(0)("pwd"))
    End Sub

    <Fact>
    Public Sub TheHistoriesListTheUsersSmsAndMessages()
        ' Rui's SMS and his private message must not appear for ana; message 1, with id_user 0,
        ' reaches every user, and the lidas row marking it read by ana does not hide it from the
        ' history.
        ServiceState(UserRow(1, "ana", "segredo", 10) & UserRow(2, "rui", "x", 0) &
                     "<sms><id>1</id><id_user>1</id_user><telefone>912345678</telefone><mensagem>Olá</mensagem><n_sms>1</n_sms></sms>" &
                     "<sms><id>2</id><id_user>2</id_user><telefone>934567890</telefone><mensagem>Do rui</mensagem><n_sms>1</n_sms></sms>" &
                     "<mensagens><id>1</id><id_user>0</id_user><cmp_valor2>Aviso</cmp_valor2><cmp_valor31>Para todos</cmp_valor31></mensagens>" &
                     "<mensagens><id>2</id><id_user>2</id_user><cmp_valor2>Rui</cmp_valor2><cmp_valor31>Só do rui</cmp_valor31></mensagens>" &
                     "<lidas><id_mensagem>1</id_mensagem><id_user>1</id_user></lidas>")
        Dim sms As String() = Nothing, msg As String() = Nothing
        ' Builds an answer that reads one column of the form's DataGridView1, hands the values to
        ' setter and closes the form; the two answers follow the order in which the two menu
        ' clicks open their forms.
        Dim ver = Function(col As String, setter As Action(Of String())) New Action(Of Form)(
            Sub(f)
                setter(Linhas(CType(f.Controls("DataGridView1"), DataGridView), col))
                f.Close()
            End Sub)
        Dim shown = Abrir(Sub(main)
                              main.HistóricoDeSMSToolStripMenuItem.PerformClick()
                              main.MensagensToolStripMenuItem.PerformClick()
                          End Sub, ver("mensagem", Sub(v) sms = v), ver("cmp_valor31", Sub(v) msg = v))
        Assert.Equal({"Histórico de SMS: HistoricoSMS", "Histórico de Mensagens: HistoricoMSG"}, shown.Skip(1))
        Assert.Equal({"Olá"}, sms)
        Assert.Equal({"Para todos"}, msg)
    End Sub

    <Fact>
    Public Sub ASuggestionMustHaveTextAndIsStored()
        ServiceState(UserRow(1, "ana", "segredo", 10))
        Dim shown = Abrir(Sub(main) main.ToolStripButton5.PerformClick(),
                          New Action(Of Form)(Sub(f)
                                                  Dim s As SMS_Design.FormSugestao = DirectCast(f, SMS_Design.FormSugestao)
                                                  ' Text made only of spaces counts as empty and must
                                                  ' only raise the warning.
                                                  s.tb_sugestao.Text = "   "
                                                  s.bt_enviar.PerformClick()
                                                  s.tb_sugestao.Text = "Mais cores"
                                                  s.bt_enviar.PerformClick()
                                              End Sub))
        Assert.Equal({"Enviar Sugestão: FormSugestao",
                      "Aviso...: Escreva a sua sugestão antes de enviar.",
                      "Sucesso: Obrigado! A sua sugestão foi enviada."}, shown.Skip(1))
        ' Exactly one row must match, tying the suggestion to ana's id and username.
        Assert.Equal(1, ServiceData().Tables("sugestoes").Select("id_user = 1 AND username = 'ana' AND texto = 'Mais cores'").Length)
    End Sub
End Class
