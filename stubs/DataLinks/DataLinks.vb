' Stand-in for OLE DB's Data Link dialog (the COM class "DataLinks"), written from the project's
' caller: CreateObject("DataLinks").PromptNew() asks for a connection string and gives a connection
' whose ConnectionString holds it, or Nothing when the user cancels.
<System.Runtime.InteropServices.ProgId("DataLinks")>
Public Class DataLinks
    Public Function PromptNew() As Object
        Using dialog As New Form With {.Text = "Propriedades da ligação de dados", .ClientSize = New Drawing.Size(460, 170), .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen, .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False}
            Dim label As New Label With {.Text = "Cadeia de ligação:", .Location = New Drawing.Point(12, 12), .AutoSize = True}
            Dim text As New TextBox With {.Name = "ConnectionString", .Multiline = True, .Location = New Drawing.Point(12, 32), .Size = New Drawing.Size(436, 90)}
            Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Drawing.Point(292, 134)}
            Dim cancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Drawing.Point(373, 134)}
            dialog.Controls.AddRange({label, text, ok, cancel})
            dialog.AcceptButton = ok
            dialog.CancelButton = cancel
            If dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
            Return New Connection With {.ConnectionString = text.Text}
        End Using
    End Function
End Class

''' <summary>The connection PromptNew gives: only its connection string is read.</summary>
Public Class Connection
    Public Property ConnectionString As String
End Class
