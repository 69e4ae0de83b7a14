''' <summary>
''' Sets the first password of user (login reply 0x1); pwd holds it after success, "" otherwise.
''' </summary>
Public Class Password
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public user As String = ""
    Public pwd As String = ""

    ''' <summary>
    ''' Resets pwd and both boxes at each showing, so a reused instance never carries a password
    ''' from an earlier attempt.
    ''' </summary>
    Private Sub Password_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            pwd = ""
            tb_pwd.Text = ""
            tb_rpwd.Text = ""
        End If
    End Sub

    Private Sub bt_gravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_gravar.Click
        If tb_pwd.Text = "" Or tb_rpwd.Text = "" Then
            MsgBox("Os dois campos são de preenchimento obrigatório.", MsgBoxStyle.Critical, "Erro")
        ElseIf tb_pwd.Text <> tb_rpwd.Text Then
            MsgBox("As passwords não são iguais.", MsgBoxStyle.Critical, "Erro")
        Else
            Try
                ' The token joins user and the new password. "0x1" and "0x2" are mapped to the
                ' messages below, and any other reply falls to Case Else.
                Select Case ifsmsws.UserSetPassword(Encrypt.getTextEncrypted(user, tb_pwd.Text))
                    Case "0x0"
                        ' pwd is stored only on "0x0" and before Close, so the caller can read it
                        ' once the form has closed.
                        pwd = tb_pwd.Text
                        MsgBox("Password definida com sucesso.", MsgBoxStyle.Information, "Sucesso")
                        Me.Close()
                    Case "0x1"
                        MsgBox("O utilizador está mal escrito ou não existe!", MsgBoxStyle.Critical, "Erro")
                    Case "0x2"
                        MsgBox("Este utilizador já tem uma password definida.", MsgBoxStyle.Critical, "Erro")
                    Case Else
                        MsgBox("Não foi possível definir a password.", MsgBoxStyle.Critical, "Erro")
                End Select
            Catch ex As Exception
                ' An exception leaves the form open and pwd empty, so the attempt can be repeated.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error...")
            End Try
        End If
    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_cancelar.Click
        pwd = ""
        Me.Close()
    End Sub
End Class
