''' <summary>
''' Buys SMS: the request is registered with a Multibanco reference (entity and sub-entity of
''' My.Settings) for the user to pay; the grid lists the earlier requests.
''' </summary>
Public Class CarregarSms
    Public idUser As Integer
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public username As String = ""
    Public cSms As Double

    Private Sub CarregarSms_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            ' Called with Nothing, which the handler ignores, so the price shows before the
            ' counter is changed.
            nud_sms_ValueChanged(Nothing, Nothing)
            Historico()
        End If
    End Sub

    ''' <summary>
    ''' cSms is turned into Decimal before multiplying, and the total is rounded to cents: 150 SMS
    ''' at 0.045 gives 6.75.
    ''' </summary>
    Private Function Valor() As Decimal
        Return Math.Round(nud_sms.Value * CDec(cSms), 2)
    End Function

    Private Sub nud_sms_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nud_sms.ValueChanged
        lbl_preco.Text = String.Format("Preço: {0:0.00} €", Valor())
    End Sub

    Private Sub Historico()
        Try
            DataGridView1.DataSource = ifsmsws.GetHistoricoCarregamentos(username)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro...")
        End Try
    End Sub

    ''' <summary>
    ''' Sub-entity, ID (idUser mod 10000, 4 digits) and 2 check digits: 98 - (sum Mod 97), the sum
    ''' weighting each digit of entity(5), sub-entity(3), ID(4) and value in cents(8).
    ''' </summary>
    Private Function Referencia(ByVal valor As Decimal) As String
        Dim pesos() As Integer = {51, 73, 17, 89, 38, 62, 45, 53, 15, 50, 5, 49, 34, 81, 76, 27, 90, 9, 30, 3}
        ' Keeps only the last four digits of idUser: 123456 gives "3456", and 7 gives "0007".
        Dim id As String = (idUser Mod 10000).ToString("0000")
        ' The cents are padded to eight digits, so 12.30 gives "00001230". The loop reads 20
        ' characters, so entidade and subentidade must supply 5 and 3 digits.
        Dim controlo As String = My.Settings.entidade & My.Settings.subentidade & id & (valor * 100).ToString("00000000")
        Dim soma As Integer = 0
        For i As Integer = 0 To pesos.Length - 1
            soma += Val(controlo(i)) * pesos(i)
        Next
        ' Mod binds first, so the check is 98 - (soma Mod 97), two digits from 02 to 98: a soma of
        ' 200 gives 6 and a check of 92.
        Return My.Settings.subentidade & id & (98 - soma Mod 97).ToString("00")
    End Function

    Private Sub bt_carregar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_carregar.Click
        Try
            Dim total As Decimal = Valor()
            Dim ref As String = Referencia(total)
            ' en-US formatting sends the amount with a decimal point, whatever the user's culture.
            If ifsmsws.SetSaldo(idUser.ToString, username, ref, total.ToString("0.00", Globalization.CultureInfo.CreateSpecificCulture("en-US")), nud_sms.Value.ToString) = "0x0" Then
                ' The 9-character reference is shown in three groups of three.
                MsgBox(String.Format("Pagamento por Multibanco:{0}{0}Entidade: {1}{0}Referência: {2} {3} {4}{0}Valor: {5:0.00} €", Environment.NewLine, My.Settings.entidade, ref.Substring(0, 3), ref.Substring(3, 3), ref.Substring(6), total), MsgBoxStyle.Information, "Carregar SMS")
            Else
                MsgBox("Não foi possível registar o pedido de carregamento.", MsgBoxStyle.Critical, "Erro")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro...")
        End Try
        ' The history is reloaded whatever the outcome, even after an exception.
        Historico()
    End Sub
End Class
