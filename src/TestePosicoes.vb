''' <summary>
''' Form whose two labels show the X and Y values passed to PosicoesXandY; its Load handler does
''' nothing.
''' </summary>
Public Class TestePosicoes
    Sub PosicoesXandY(ByVal x As Integer, ByVal y As Integer)
        Me.Label1.Text = "X: " + x.ToString
        Me.Label2.Text = "Y: " + y.ToString
    End Sub

    Private Sub TestePosicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
