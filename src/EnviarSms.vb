''' <summary>
''' Sends each message of lNumbers through the service, showing each number's status and the
''' progress, then closes. Numbers of 8 characters or fewer are passed over, as in StartSending.
''' </summary>
Public Class EnviarSms
    Public remetente As String
    Public lNumbers As List(Of ClassSmsSend.ClassSmsSend)
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public nSmsAdescontar As Integer
    Public idUser As Integer
    Public mensagem As String
    Public username As String

    ''' <summary>
    ''' The main window shows this same form again for each send, and Shown comes only the first
    ''' time: the sending starts at every showing, once the window is up.
    ''' </summary>
    Private Sub EnviarSms_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then Me.BeginInvoke(New EventHandler(AddressOf Enviar), Me, e)
    End Sub

    Private Sub Enviar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim remetenteSms As String = If(remetente.Length > 11, remetente.Substring(0, 11), remetente)
        pbSend.Maximum = lNumbers.Count
        pbSend.Value = 0
        lbEstado.Items.Clear()

        For Each mbs As ClassSmsSend.ClassSmsSend In lNumbers
            If mbs.Numero.Length > 8 Then
                tlmNumber.Text = mbs.Numero
                statusLog.Text = "A enviar..."
                Application.DoEvents()
                Dim msgOut As String = ifsmsws.enviar(Encrypt.getTextEncrypted(username, idUser.ToString), mbs.Numero, nSmsAdescontar.ToString, remetenteSms, mbs.Mensagem, mbs.TipoMensagem)
                statusLog.Text = msgOut
                lbEstado.Items.Add(mbs.Numero & " - " & msgOut)
            End If
            pbSend.Value += 1
            Application.DoEvents()
        Next

        Me.Close()
    End Sub
End Class
