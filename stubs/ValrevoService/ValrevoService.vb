' Stand-in for the SMS service (valrevoSoap, ValrevoWebService/valrevoSoap.vb): a console program
' that hosts the contract with ServiceHost and BasicHttpBinding and keeps its settings and state in
' one data file of its own.
'
' Usage: mono ValrevoService.exe [dataFile]. The data file defaults to ValrevoService.xml beside the
' exe and is made with default settings when missing. It listens at settings.endereco (default
' http://127.0.0.1:8731/valrevo.asmx) until killed, or until Enter when there is a console.
'
' The data file is the DataSet "valrevo" written as XML with its schema. It is read at every call
' and written after every change, so it may be edited while the service runs:
'   settings (one row): endereco, versao (Valrevo_version; "1.00.00.0000"), url_download, descricao,
'     nova_versao, msg_update, activo ("1" active), msg_activo ("1" shows mensagem), mensagem,
'     sms_char ("normal#special"), especiais (the strings that make a message use the special limit,
'     separated by spaces), preco_sms and char_sms (given to new users), ifmb (GetIFMB).
'     splash offers an update when versao without its dots is above the program's version written
'     as 1.00.00.0000 (for 1.0.0.0): versao 1.00.00.0001 offers one.
'   users: id, nome, morada, telefone, tlm, fax, email, nif, username, pwd (empty: a password must be
'     set first), saldo, preco, char_sms, suspenso.
'   sms: id, id_user, data, telefone, remetente, mensagem, n_sms, tipo, estado.
'   carregamentos (top-ups): id, id_user, username, data, referencia, valor, n_sms, pago, creditado.
'     No call sets pago: a row marked pago by hand is credited once (n_sms onto the user's saldo,
'     creditado set) when the file is next read.
'   mensagens (system messages): id, id_user (0 for every user), data, cmp_valor2 (title),
'     cmp_valor31 (text). lidas: id_mensagem, id_user, data (when that user read it).
'   sugestoes: id, id_user, username, data, texto.
'
' Token (Encrypt.getTextEncrypted): each part UTF-8 then Base64, the parts joined with ".".
' Replies (passwords compare lower-cased):
'   CriarUser(nome|#|morada|#|telefone|#|tlm|#|fax|#|email|#|nif|#|user|#|pwd): 0x0 created,
'     0x1 login taken, 0x2 malformed (not nine fields), 0x3 not stored.
'   UserAuth(user, password, today as dd-MM-yyyy): 0x0 unknown user, 0x1 no password yet, 0x2 wrong
'     password, 0x5 malformed token or another date;
'     success: 0x3||id||nome||user||saldo||price per SMS (en-US)||characters per SMS||SIM or NAO.
'   UserSetPassword(user, new): 0x0 set, 0x1 unknown user, 0x2 the user has a password already.
'   VerifyActualUserPassword(user, password): 0x0 right, 0x1 wrong.
'   UserChangePassword(user, current, new): 0x0 changed, 0x1 wrong password or unknown user.
'   enviar(token of user and id, ...): Enviada, Token inválido, Serviço suspenso, Saldo insuficiente.
'   SetSaldo: 0x0 recorded unpaid, 0x1 unknown user. SetSugestao: 0x0 stored, 0x1 empty text.
Module Programa
    Public Ficheiro As String
    Private ReadOnly Trava As New Object

    Sub Main(ByVal args As String())
        Ficheiro = Path.GetFullPath(If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ValrevoService.xml")))
        Dim endereco As String = Fazer(Function(d) S(d, "endereco").ToString)
        Dim host As New ServiceHost(GetType(Servico), New Uri(endereco))
        host.AddServiceEndpoint(GetType(ValrevoWebService.valrevoSoap), New BasicHttpBinding(), "")
        host.Open()
        Console.WriteLine("A escutar em " & endereco & " (dados: " & Ficheiro & ")")
        ' Enter ends it; with stdin closed ReadLine gives Nothing at once, so it runs until killed.
        If Console.ReadLine() Is Nothing Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
        host.Close()
    End Sub

    Function Fazer(Of T)(ByVal f As Func(Of DataSet, T)) As T
        SyncLock Trava
            Return f(Carregar())
        End SyncLock
    End Function

    ' Pairs of column name and default value; a Type gives a column with no default; "id" counts.
    Private Sub Tabela(ByVal d As DataSet, ByVal nome As String, ByVal ParamArray c() As Object)
        Dim t = d.Tables.Add(nome)
        For i = 0 To c.Length - 1 Step 2
            Dim col = t.Columns.Add(c(i), If(TypeOf c(i + 1) Is Type, c(i + 1), c(i + 1).GetType))
            col.AutoIncrement = c(i) = "id"
            col.AutoIncrementSeed = 1
            If Not TypeOf c(i + 1) Is Type Then col.DefaultValue = c(i + 1)
        Next
    End Sub

    Private Function Carregar() As DataSet
        Dim d As New DataSet("valrevo"), data = GetType(Date), id = GetType(Integer)
        Tabela(d, "settings", "endereco", "http://127.0.0.1:8731/valrevo.asmx", "versao", "1.00.00.0000", "url_download", "", "descricao", "",
               "nova_versao", "1.00.00.0000", "msg_update", "", "activo", "1", "msg_activo", "0", "mensagem", "", "sms_char", "160#70",
               "especiais", "ç á â ã ê í ó ô õ ú Ç Á À Â Ã Ê Í Ó Ô Õ Ú €", "preco_sms", 0.06D, "char_sms", 160, "ifmb", "10559#390")
        Tabela(d, "users", "id", id, "nome", "", "morada", "", "telefone", "", "tlm", "", "fax", "", "email", "", "nif", "", "username", "",
               "pwd", "", "saldo", 0, "preco", 0D, "char_sms", 160, "suspenso", False)
        Tabela(d, "sms", "id", id, "id_user", 0, "data", data, "telefone", "", "remetente", "", "mensagem", "", "n_sms", 0, "tipo", 0, "estado", "")
        Tabela(d, "carregamentos", "id", id, "id_user", 0, "username", "", "data", data, "referencia", "", "valor", "", "n_sms", 0, "pago", False, "creditado", False)
        Tabela(d, "mensagens", "id", id, "id_user", 0, "data", data, "cmp_valor2", "", "cmp_valor31", "")
        Tabela(d, "lidas", "id_mensagem", 0, "id_user", 0, "data", data)
        Tabela(d, "sugestoes", "id", id, "id_user", 0, "username", "", "data", data, "texto", "")
        If File.Exists(Ficheiro) Then d.ReadXml(Ficheiro, XmlReadMode.IgnoreSchema)
        Dim mudou As Boolean = d.Tables("settings").Rows.Count = 0
        If mudou Then d.Tables("settings").Rows.Add(d.Tables("settings").NewRow)
        ' A value left out by a hand edit takes its default.
        For Each t As DataTable In d.Tables
            For Each r As DataRow In t.Rows
                For Each c As DataColumn In t.Columns
                    If r.IsNull(c) AndAlso Not IsDBNull(c.DefaultValue) Then r(c) = c.DefaultValue
                Next
            Next
        Next
        For Each c As DataRow In d.Tables("carregamentos").Rows
            Dim u = Utilizador(d, "id", c("id_user"))
            If c("pago") AndAlso Not c("creditado") AndAlso u IsNot Nothing Then
                u("saldo") += c("n_sms")
                c("creditado") = True
                mudou = True
            End If
        Next
        If mudou Then Gravar(d)
        Return d
    End Function

    Sub Gravar(ByVal d As DataSet)
        d.WriteXml(Ficheiro, XmlWriteMode.WriteSchema)
    End Sub

    Function S(ByVal d As DataSet, ByVal nome As String) As Object
        Return d.Tables("settings").Rows(0)(nome)
    End Function

    Function Linhas(ByVal d As DataSet, ByVal tabela As String, ByVal col As String, ByVal valor As Object) As List(Of DataRow)
        Return d.Tables(tabela).Rows.Cast(Of DataRow).Where(Function(r) r(col).ToString = valor.ToString).ToList
    End Function

    Function Utilizador(ByVal d As DataSet, ByVal col As String, ByVal valor As Object) As DataRow
        Return Linhas(d, "users", col, If(valor, "")).FirstOrDefault
    End Function

    ' The token's parts decoded, or Nothing when it is not n Base64 parts.
    Function Partes(ByVal token As String, ByVal n As Integer) As String()
        Try
            Dim p = token.Split("."c).Select(Function(x) Text.Encoding.UTF8.GetString(Convert.FromBase64String(x))).ToArray
            Return If(p.Length = n, p, Nothing)
        Catch
            Return Nothing
        End Try
    End Function

    Function Dono(ByVal d As DataSet, ByVal token As String, ByVal n As Integer, ByRef p As String()) As DataRow
        p = Partes(token, n)
        Return If(p Is Nothing, Nothing, Utilizador(d, "username", p(0)))
    End Function

    Function Igual(ByVal pwd As Object, ByVal dada As String) As Boolean
        Return pwd.ToString.ToLower = dada.ToLower
    End Function

    Function Filtrar(ByVal d As DataSet, ByVal tabela As String, ByVal col As String, ByVal valor As String) As DataTable
        Dim t = d.Tables(tabela).Clone
        For Each r In Linhas(d, tabela, col, If(valor, ""))
            t.ImportRow(r)
        Next
        Return t
    End Function

    ' The user's system messages and those for every user, with when each was read (lida).
    Function Mensagens(ByVal d As DataSet, ByVal id As String, ByVal soNovas As Boolean) As DataTable
        Dim t = d.Tables("mensagens").Clone
        t.Columns.Add("lida", GetType(Date))
        For Each m As DataRow In d.Tables("mensagens").Rows
            If m("id_user").ToString <> id AndAlso m("id_user").ToString <> "0" Then Continue For
            Dim l = d.Tables("lidas").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("id_mensagem").ToString = m("id").ToString AndAlso r("id_user").ToString = id)
            If soNovas AndAlso l IsNot Nothing Then Continue For
            t.Rows.Add(m.ItemArray)("lida") = If(l Is Nothing, DBNull.Value, l("data"))
        Next
        Return t
    End Function
End Module

Public Class Servico
    Implements ValrevoWebService.valrevoSoap

    Public Function HelloWorld() As String Implements ValrevoWebService.valrevoSoap.HelloWorld
        Return "Hello World"
    End Function

    Public Function Valrevo_version() As String Implements ValrevoWebService.valrevoSoap.Valrevo_version
        Return Fazer(Function(d) S(d, "versao").ToString)
    End Function

    Public Function Valrevo_version_2_0() As String Implements ValrevoWebService.valrevoSoap.Valrevo_version_2_0
        Return Fazer(Function(d) String.Join("###", {"versao", "url_download", "descricao", "nova_versao", "msg_update"}.Select(Function(k) S(d, k).ToString)))
    End Function

    Public Function Valrevo_isActivo() As String Implements ValrevoWebService.valrevoSoap.Valrevo_isActivo
        Return Fazer(Function(d) S(d, "activo").ToString)
    End Function

    Public Function Valrevo_isMsgActivo() As String Implements ValrevoWebService.valrevoSoap.Valrevo_isMsgActivo
        Return Fazer(Function(d) S(d, "msg_activo").ToString)
    End Function

    Public Function Valrevo_mensagem() As String Implements ValrevoWebService.valrevoSoap.Valrevo_mensagem
        Return Fazer(Function(d) S(d, "mensagem").ToString)
    End Function

    Public Function GetTotalSmsChar() As String Implements ValrevoWebService.valrevoSoap.GetTotalSmsChar
        Return Fazer(Function(d) S(d, "sms_char").ToString)
    End Function

    Public Function GetListStrings() As String() Implements ValrevoWebService.valrevoSoap.GetListStrings
        Return Fazer(Function(d) S(d, "especiais").ToString.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Public Function GetIFMB() As String Implements ValrevoWebService.valrevoSoap.GetIFMB
        Return Fazer(Function(d) S(d, "ifmb").ToString)
    End Function

    Public Function CriarUser(ByVal token As String) As String Implements ValrevoWebService.valrevoSoap.CriarUser
        Return Fazer(Function(d)
                         Dim p = Partes(token, 1)
                         Dim f = If(p Is Nothing, {}, p(0).Split({"|#|"}, StringSplitOptions.None))
                         If f.Length <> 9 Then Return "0x2"
                         If Utilizador(d, "username", f(7).Trim) IsNot Nothing Then Return "0x1"
                         Try
                             Dim u = d.Tables("users").NewRow
                             ' The columns after id follow CriarUser's fields; the password stays as typed.
                             For i = 0 To 8
                                 u(i + 1) = If(i < 8, f(i).Trim, f(i))
                             Next
                             u("preco") = S(d, "preco_sms")
                             u("char_sms") = S(d, "char_sms")
                             d.Tables("users").Rows.Add(u)
                             Gravar(d)
                             Return "0x0"
                         Catch
                             Return "0x3"
                         End Try
                     End Function)
    End Function

    Public Function UserAuth(ByVal token As String) As String Implements ValrevoWebService.valrevoSoap.UserAuth
        Return Fazer(Function(d)
                         Dim p As String() = Nothing
                         Dim u = Dono(d, token, 3, p)
                         If p Is Nothing OrElse p(2) <> Date.Today.ToString("dd-MM-yyyy") Then Return "0x5"
                         If u Is Nothing Then Return "0x0"
                         If u("pwd").ToString = "" Then Return "0x1"
                         If Not Igual(u("pwd"), p(1)) Then Return "0x2"
                         Return String.Join("||", "0x3", u("id"), u("nome"), u("username"), u("saldo"),
                                            CDec(u("preco")).ToString(CultureInfo.InvariantCulture), u("char_sms"), If(u("suspenso"), "SIM", "NAO"))
                     End Function)
    End Function

    Public Function UserSetPassword(ByVal token As String) As String Implements ValrevoWebService.valrevoSoap.UserSetPassword
        Return Fazer(Function(d)
                         Dim p As String() = Nothing
                         Dim u = Dono(d, token, 2, p)
                         If u Is Nothing Then Return "0x1"
                         If u("pwd").ToString <> "" Then Return "0x2"
                         u("pwd") = p(1)
                         Gravar(d)
                         Return "0x0"
                     End Function)
    End Function

    Public Function VerifyActualUserPassword(ByVal token As String) As String Implements ValrevoWebService.valrevoSoap.VerifyActualUserPassword
        Return Fazer(Function(d)
                         Dim p As String() = Nothing
                         Dim u = Dono(d, token, 2, p)
                         Return If(u IsNot Nothing AndAlso Igual(u("pwd"), p(1)), "0x0", "0x1")
                     End Function)
    End Function

    Public Function UserChangePassword(ByVal token As String) As String Implements ValrevoWebService.valrevoSoap.UserChangePassword
        Return Fazer(Function(d)
                         Dim p As String() = Nothing
                         Dim u = Dono(d, token, 3, p)
                         If u Is Nothing OrElse Not Igual(u("pwd"), p(1)) Then Return "0x1"
                         u("pwd") = p(2)
                         Gravar(d)
                         Return "0x0"
                     End Function)
    End Function

    Public Function GetSaldo(ByVal idUser As String) As String Implements ValrevoWebService.valrevoSoap.GetSaldo
        Return Fazer(Function(d)
                         Dim u = Utilizador(d, "id", idUser)
                         Return If(u Is Nothing, "0", u("saldo").ToString)
                     End Function)
    End Function

    Public Function enviar(ByVal token As String, ByVal telefone As String, ByVal nSms As String, ByVal remetente As String, ByVal mensagem As String, ByVal tipoMensagem As Integer) As String Implements ValrevoWebService.valrevoSoap.enviar
        Return Fazer(Function(d)
                         Dim p As String() = Nothing
                         Dim u = Dono(d, token, 2, p)
                         If u Is Nothing OrElse u("id").ToString <> p(1) Then Return "Token inválido"
                         Dim n As Integer = Math.Max(0, CInt(Val(nSms)))
                         Dim estado As String = If(u("suspenso"), "Serviço suspenso", If(u("saldo") < n, "Saldo insuficiente", "Enviada"))
                         If estado = "Enviada" Then u("saldo") -= n
                         d.Tables("sms").Rows.Add(Nothing, u("id"), Now, telefone, remetente, mensagem, n, tipoMensagem, estado)
                         Gravar(d)
                         Return estado
                     End Function)
    End Function

    Public Function GetHistorico(ByVal idUser As String) As DataTable Implements ValrevoWebService.valrevoSoap.GetHistorico
        Return Fazer(Function(d) Filtrar(d, "sms", "id_user", idUser))
    End Function

    Public Function GetHistoricoCarregamentos(ByVal utilizador As String) As DataTable Implements ValrevoWebService.valrevoSoap.GetHistoricoCarregamentos
        Return Fazer(Function(d) Filtrar(d, "carregamentos", "username", utilizador))
    End Function

    Public Function GetHistoricoMsg(ByVal idUser As String) As DataTable Implements ValrevoWebService.valrevoSoap.GetHistoricoMsg
        Return Fazer(Function(d) Mensagens(d, idUser, False))
    End Function

    Public Function getUserMsg(ByVal idUser As String) As DataTable Implements ValrevoWebService.valrevoSoap.getUserMsg
        Return Fazer(Function(d) Mensagens(d, idUser, True))
    End Function

    Public Sub setUserMsg(ByVal idUser As String, ByVal dtime As Date) Implements ValrevoWebService.valrevoSoap.setUserMsg
        Fazer(Function(d)
                  For Each m As DataRow In Mensagens(d, idUser, True).Rows
                      d.Tables("lidas").Rows.Add(m("id"), idUser, dtime)
                  Next
                  Gravar(d)
                  Return 0
              End Function)
    End Sub

    Public Function SetSaldo(ByVal idUser As String, ByVal username As String, ByVal referencia As String, ByVal valor As String, ByVal totalSms As String) As String Implements ValrevoWebService.valrevoSoap.SetSaldo
        Return Fazer(Function(d)
                         Dim u = Utilizador(d, "id", idUser)
                         If u Is Nothing OrElse u("username").ToString <> username Then Return "0x1"
                         d.Tables("carregamentos").Rows.Add(Nothing, u("id"), username, Now, referencia, valor, CInt(Val(totalSms)), False, False)
                         Gravar(d)
                         Return "0x0"
                     End Function)
    End Function

    Public Function SetSugestao(ByVal idUser As String, ByVal username As String, ByVal sugestao As String) As String Implements ValrevoWebService.valrevoSoap.SetSugestao
        Return Fazer(Function(d)
                         If String.IsNullOrWhiteSpace(sugestao) Then Return "0x1"
                         d.Tables("sugestoes").Rows.Add(Nothing, CInt(Val(idUser)), username, Now, sugestao)
                         Gravar(d)
                         Return "0x0"
                     End Function)
    End Function
End Class

