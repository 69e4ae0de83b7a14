' Collects registration details, checks required fields, matching passwords and the NIF check
' digit, then sends everything as one encrypted, delimited string to the service's CriarUser call.
' The reply code decides the outcome. On success the form keeps the new username and password in
' its public fields and closes. Cancelling clears them before closing. EstadoLigacao updates a
' status label at each step so progress shows while the blocking call runs.
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports SMS_Design.Encrypt

Public Class CriarUser
    ''' <summary>
    ''' Nothing in this class assigns the client, so the caller must set it before registering;
    ''' otherwise the call throws and the Catch shows the error.
    ''' </summary>
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    ''' <summary>
    ''' Set only after a 0x0 reply and reset by Button2, so an empty value means this form created
    ''' no account.
    ''' </summary>
    Public usernameText As String = ""
    Public passwordText As String = ""

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Telephone, mobile and fax are the only optional fields. The non-short-circuit And still
        ' evaluates every comparison, which is harmless here.
        If (tb_nome.Text <> "" And tb_morada.Text <> "" And tb_email.Text <> "" And tb_nif.Text <> "" And tb_user.Text <> "" And tb_pwd.Text <> "" And tb_rpwd.Text <> "") Then
            If (tb_pwd.Text = tb_rpwd.Text) Then

                ' Fields are joined in a fixed order with "|#|". The three optional ones get a
                ' trailing space, so a blank one still yields " ".
                Dim parametros As String = tb_nome.Text & "|#|" & tb_morada.Text & "|#|" & tb_telefone.Text & " |#|" & tb_tlm.Text & " |#|" & tb_fax.Text & " |#|" & tb_email.Text & "|#|" & tb_nif.Text & "|#|" & tb_user.Text & "|#|" & tb_pwd.Text

                Dim criarnovoUser As String = ""
                EstadoLigacao("")
                Try
                    EstadoLigacao("A comunicar...")
                    ' The whole string, password included, is encrypted before sending, and the
                    ' call blocks the UI thread.
                    criarnovoUser = ifsmsws.CriarUser(getTextEncrypted(parametros))
                    EstadoLigacao("Comunicação Terminada")
                    EstadoLigacao("A verificar...")

                    ' 0x1 means the username is taken and 0x0 means created. 0x2 and 0x3 are
                    ' distinct system errors. Any other reply leaves the status at "A
                    ' verificar..." and the form open.
                    If (criarnovoUser.ToString() = "0x1") Then
                        EstadoLigacao("Erro...")
                        MessageBox.Show("O utilizador escolhido já existe. Por favor insira outro.", "Aviso...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    ElseIf (criarnovoUser.ToString() = "0x0") Then
                        EstadoLigacao("Sucesso!")
                        usernameText = tb_user.Text
                        passwordText = tb_pwd.Text
                        MsgBox("Utilizador criado com sucesso com sucesso. Por favor realize o login!", MsgBoxStyle.Information, "Sucesso")
                        Me.Close()
                        Exit Sub
                    ElseIf (criarnovoUser.ToString() = "0x2") Then
                        EstadoLigacao("Erro...")
                        MsgBox("Erro Sistema(1). Contacte a Calvedex!", MsgBoxStyle.Critical, "Error...")
                        Exit Sub
                    ElseIf (criarnovoUser.ToString() = "0x3") Then
                        EstadoLigacao("Erro...")
                        MsgBox("Erro Sistema(2). Contacte a Calvedex!", MsgBoxStyle.Critical, "Error...")
                        Exit Sub
                    End If

                Catch ex As Exception
                    ' Any failure of the call, including an unset client, lands here and leaves
                    ' the form open for a retry.
                    EstadoLigacao("Erro...")
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Error...")
                End Try
            Else
                MsgBox("As passwords não são iguais.", MsgBoxStyle.Critical, "Erro")
            End If
        Else
            MsgBox("Os campos marcados com (*) são de preenchimento obrigatório.", MsgBoxStyle.Critical, "Erro")
        End If

    End Sub

    ''' <summary>
    ''' DoEvents processes pending window messages so the label repaints before the next blocking
    ''' step.
    ''' </summary>
    Private Sub EstadoLigacao(ByVal strTxt As String)
        Label1.Text = strTxt
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub CriarUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EstadoLigacao("")
    End Sub

    ''' <summary>
    ''' Clearing both fields tells the caller that no account was created.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        usernameText = ""
        passwordText = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nine digits, with the first eight weighted 9 down to 2. For example, 123456789 sums to 156,
    ''' and 156 mod 11 = 2, so the check digit is 11 - 2 = 9. Anything but nine digits 0 to 9 is not
    ''' valid (# would also take the digits of other scripts, which Integer.Parse refuses).
    ''' </summary>
    Private Function isValidNIF(ByVal contrib As String) As Boolean
        ' The pattern rejects empty, short, long or non-digit input, so Integer.Parse below cannot
        ' fail.
        If Not contrib Like "[0-9][0-9][0-9][0-9][0-9][0-9][0-9][0-9][0-9]" Then
            Return False
        End If

        Dim total As Integer = 0
        ' The bound 9 - 2 = 7 lets i run from 0 to 7, covering the eight weighted digits.
        For i As Integer = 0 To 9 - 2
            Dim c As Integer = Integer.Parse(contrib.Substring(i, 1))
            total += c * (9 - i)
        Next


        Dim checkDigit As Integer = Integer.Parse(contrib.Substring(8, 1))
        Dim modulo11 As Integer = total Mod 11
        Dim compareDigit As Integer
        ' Remainders 0 and 1 would give 11 or 10, which are not single digits, so both map to 0.
        ' For example, a total of 133 mod 11 = 1 requires a check digit of 0.
        If modulo11.Equals(0) OrElse modulo11.Equals(1) Then
            compareDigit = 0
        Else
            compareDigit = 11 - modulo11
        End If
        Return compareDigit.Equals(checkDigit)
    End Function

    Private Sub tb_nif_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_nif.Leave
        ' Runs on leaving the box, where an empty box also fails, and sends focus back to it.
        If (Not isValidNIF(tb_nif.Text)) Then
            MsgBox("O NIF (número de identificação fiscal - vulgar número de contribuinte) não é válido!", MsgBoxStyle.Critical, "NIF Inválido")
            tb_nif.Focus()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    End Sub
End Class
