''' <summary>
''' Asks for the name under which a message is saved: nomeSms comes in and goes out, and gravar
''' says whether the name was confirmed.
''' </summary>
Public Class NomeMensagem
    Public nomeSms As String = ""
    Public gravar As Boolean = False

    Private Sub NomeMensagem_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            gravar = False
            tb_nome.Text = nomeSms
        End If
    End Sub

    Private Sub bt_gravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gravar.Click
        If tb_nome.Text.Trim() = "" Then
            MsgBox("Tem de indicar um nome para a mensagem.", MsgBoxStyle.Critical, "Aviso")
            Exit Sub
        End If
        nomeSms = tb_nome.Text.Trim()
        gravar = True
        Me.Close()
    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        gravar = False
        Me.Close()
    End Sub
End Class
