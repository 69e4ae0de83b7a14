''' <summary>
''' Confirmation dialog listing phone, message and SMS count per row before sending.
''' </summary>
Public Class FormTotalSMS
    Public dt As DataTable
    Public enviar As Boolean = False

    Private Sub FormTotalSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on every load, so a reused instance reports False unless Button1 is pressed again.
        enviar = False
        ' dt must have the columns tlm, sms and tSms, with tSms convertible by CInt. The label
        ' sums tSms, so rows of 1 and 2 give 3.
        For Each row As DataRow In dt.Rows
            RadGridView1.Rows.Add(row("tlm"), row("sms"), row("tSms"))
        Next
        Label1.Text = String.Format("Vai enviar um total de {0} Sms's. {1}Deseja mesmo fazê-lo?", dt.Rows.Cast(Of DataRow).Sum(Function(r) CInt(r("tSms"))), Environment.NewLine)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        enviar = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        enviar = False
        Me.Close()
    End Sub
End Class
