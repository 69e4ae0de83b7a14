''' <summary>
''' The SMS enviadas of idUser, read again each time the window is shown.
''' </summary>
Public Class HistoricoSMS
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public idUser As String = ""

    Private Sub HistoricoSMS_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            Try
                DataGridView1.DataSource = ifsmsws.GetHistorico(idUser)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro...")
            End Try
        End If
    End Sub
End Class
