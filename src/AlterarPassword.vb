''' <summary>
''' Changes the password of user: the current one is checked first, the new one is typed twice.
''' </summary>
Public Class AlterarPassword
    Public user As String = ""
    Public ifsmsws As ValrevoWebService.valrevoSoapClient

    ''' <summary>
    ''' Clears the three boxes each time the form is shown, so a reused instance never starts with
    ''' the passwords from an earlier attempt.
    ''' </summary>
    Private Sub AlterarPassword_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            tb_actual.Text = ""
            tb_pwd.Text = ""
            tb_rpwd.Text = ""
        End If
    End Sub

    Private Sub bt_gravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_gravar.Click
        If tb_actual.Text = "" Or tb_pwd.Text = "" Or tb_rpwd.Text = "" Then
            MsgBox("Todos os campos são de preenchimento obrigatório.", MsgBoxStyle.Critical, "Erro")
        ElseIf tb_pwd.Text <> tb_rpwd.Text Then
            MsgBox("As passwords novas não são iguais.", MsgBoxStyle.Critical, "Erro")
        Else
            Try
                ' The current password is checked on its own first. Any reply other than "0x0"
                ' counts as wrong, and the change call is then never made.
                If ifsmsws.VerifyActualUserPassword(Encrypt.getTextEncrypted(user, tb_actual.Text)) <> "0x0" Then
                    MsgBox("A password actual não está correcta.", MsgBoxStyle.Critical, "Erro")
                ElseIf ifsmsws.UserChangePassword(Encrypt.getTextEncrypted(user, tb_actual.Text, tb_pwd.Text)) = "0x0" Then
                    MsgBox("Password alterada com sucesso.", MsgBoxStyle.Information, "Sucesso")
                    Me.Close()
                Else
                    MsgBox("Não foi possível alterar a password.", MsgBoxStyle.Critical, "Erro")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error...")
            End Try
        End If
    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_cancelar.Click
        Me.Close()
    End Sub
End Class
