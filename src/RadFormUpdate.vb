''' <summary>
''' Offers the newer version. Actualizar downloads urlDownload, keeps the running program as
''' VALREVO_OLD.exe in the current folder (where splash deletes it at the next start), puts the
''' download under the program's name, starts it and ends this one.
''' </summary>
Public Class RadFormUpdate
    Public oldVersion As String = ""
    Public newVersion As String = ""
    Public descVersion As String = ""
    Public urlDownload As String = ""

    Private Sub RadFormUpdate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.Text = String.Format("Versão actual: {0}{1}Nova versão: {2}", oldVersion, Environment.NewLine, newVersion)
        Label2.Text = descVersion
    End Sub

    Private Sub bt_actualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_actualizar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim exe As String = Application.ExecutablePath
            Dim oldFile As String = System.IO.Path.GetFullPath("VALREVO_OLD.exe")
            Dim temp As String = System.IO.Path.GetTempFileName()
            Using wc As New System.Net.WebClient
                wc.DownloadFile(urlDownload, temp)
            End Using
            If System.IO.File.Exists(oldFile) Then System.IO.File.Delete(oldFile)
            System.IO.File.Move(exe, oldFile)
            System.IO.File.Move(temp, exe)
            System.Diagnostics.Process.Start(exe)
            End
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro...")
        End Try
    End Sub
End Class
