''' <summary>
''' Sends a non-blank suggestion to the service together with idUser and username. On a "0x0" reply
''' it clears the text and closes the form. Any other reply, or an exception, leaves the text in
''' place so the user can send it again.
''' </summary>
Public Class FormSugestao
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public idUser As String = ""
    Public username As String = ""

    Private Sub bt_enviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_enviar.Click
        If tb_sugestao.Text.Trim = "" Then
            MsgBox("Escreva a sua sugestão antes de enviar.", MsgBoxStyle.Exclamation, "Aviso...")
            Exit Sub
        End If
        Try
            If ifsmsws.SetSugestao(idUser, username, tb_sugestao.Text) = "0x0" Then
                tb_sugestao.Text = ""
                MsgBox("Obrigado! A sua sugestão foi enviada.", MsgBoxStyle.Information, "Sucesso")
                Me.Close()
            Else
                MsgBox("Não foi possível enviar a sugestão.", MsgBoxStyle.Critical, "Erro")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro...")
        End Try
    End Sub
End Class
