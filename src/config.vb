' Manages saved database connection profiles, each kept as a ".cfg" file in userPathConfig that
' holds a connection string, a query and a third field, joined by "[SEPARADOR]". LoadSavedConfig
' rebuilds lDB and the combo box from those files, and each save, delete or new-profile action
' ends by calling it again. Picking a name in the combo fills and enables the edit boxes.
' cleanFields empties and disables them and selects the blank entry. Paths are built by plain
' concatenation, so userPathConfig must end with a directory separator.
Imports ClassSmsSend

Public Class config
    ''' <summary>
    ''' LoadSavedConfig calls Clear on this list, so it must hold a list before the form loads.
    ''' </summary>
    Public lDB As List(Of ClassConnection)
    ''' <summary>
    ''' Set True only when a combo selection matches a loaded profile, and reset on load and on
    ''' every selection change.
    ''' </summary>
    Private alterar As Boolean = False
    ''' <summary>
    ''' The name FindNome compares against, so callers assign it before calling lDB.Find.
    ''' </summary>
    Private nomeDB As String = Nothing
    Public userPathConfig As String = ""

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        ' Hide keeps this instance alive, and Load, which reloads the profiles, only runs the
        ' first time the form is shown.
        Me.Hide()
    End Sub

    Private Sub LoadSavedConfig()
        Dim dir As New IO.DirectoryInfo(userPathConfig)
        Dim fi() As IO.FileInfo = dir.GetFiles("*.cfg")
        Dim conteudo As String

        cb_BaseDados.Items.Clear()
        ' The blank first entry is what cleanFields selects with index 0, meaning no profile is
        ' chosen.
        cb_BaseDados.Items.Add("")

        lDB.Clear()

        For Each fiFile As IO.FileInfo In fi
            Try
                ' The empty Catch skips any file that fails to read or split. For example, text
                ' with no "[SEPARADOR]" gives one piece, so txtLine(1) throws and that file is
                ' left out.
                conteudo = FileClass.ReadConfigFile(userPathConfig & fiFile.Name)
                If conteudo <> Nothing Then
                    ' The profile name is the file name without .cfg, so "a.b.cfg" gives "a.b".
                    Dim limpExt() As String = fiFile.Name.Split(New String() {"."}, StringSplitOptions.RemoveEmptyEntries)
                    Dim txtLine() As String = conteudo.Split(New String() {"[SEPARADOR]"}, StringSplitOptions.None)
                    ' ".cfg" splits to just {"cfg"} and is skipped, while "x.cfg" gives two
                    ' pieces. For "a[SEPARADOR]b[SEPARADOR]0" only "a" and "b" are kept.
                    If limpExt.Length > 1 Then
                        Me.lDB.Add(New ClassConnection(IO.Path.GetFileNameWithoutExtension(fiFile.Name), txtLine(0), txtLine(1), False))
                    End If
                    ' The combo is rebuilt from the whole list after each file, so the final
                    ' contents match a single rebuild at the end.
                    cb_BaseDados.Items.Clear()
                    cb_BaseDados.Items.Add("")
                    If Me.lDB.Count > 0 Then
                        For Each d As ClassConnection In Me.lDB
                            cb_BaseDados.Items.Add(d.Nome)
                        Next
                    End If
                End If
            Catch
            End Try
        Next
    End Sub

    Private Sub GravarAlteraçõesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GravarAlteraçõesToolStripMenuItem.Click
        ' Since VB compares Nothing to a string as "", each pair reduces to "not empty", so all
        ' three boxes must be filled.
        If (tb_NomeLigacao.Text <> "" Or tb_NomeLigacao.Text <> Nothing) And (connection.Text <> "" Or connection.Text <> Nothing) And (querry.Text <> "" Or querry.Text <> Nothing) Then
            nomeDB = tb_NomeLigacao.Text
            Try
                ' The third field is always written as 0, and LoadSavedConfig ignores it. A
                ' profile named "Vendas" goes to userPathConfig & "Vendas.cfg".
                Dim contentFile As String = String.Format("{0}[SEPARADOR]{1}[SEPARADOR]{2}", connection.Text, querry.Text, 0)
                FileClass.WriteConfigFile(String.Format("{0}{1}.cfg", userPathConfig, nomeDB), contentFile)
                MsgBox(("As configurações da Base de Dados " & tb_NomeLigacao.Text & " foram guardadas com sucesso!"), MsgBoxStyle.Information, "Sucesso!")
                Call LoadSavedConfig()
                ' Setting index 0 raises SelectedIndexChanged when the index changes. The blank
                ' name finds no profile, so cleanFields runs again with the index already 0, which
                ' ends it.
                Call cleanFields()
            Catch ex As Exception
                MsgBox(("Erro: " & ex.Message), MsgBoxStyle.Critical, "Erro!")
            End Try
        Else
            MsgBox("O Nome da Base Dados, a Conecção e a Query são de preenchimento obrigatório!", MsgBoxStyle.Critical, "Erro")
        End If

    End Sub

    Private Sub config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        alterar = False
        Call LoadSavedConfig()
        Call cleanFields()
        tb_NomeLigacao.Focus()
    End Sub

    ''' <summary>
    ''' Predicate for List.Find, which returns the first profile whose name equals nomeDB, or
    ''' Nothing.
    ''' </summary>
    Private Function FindNome(ByVal c As ClassConnection) As Boolean
        If c.Nome = nomeDB Then
            Return True
        End If

        Return False
    End Function

    Private Sub cb_BaseDados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_BaseDados.SelectedIndexChanged
        alterar = False
        nomeDB = cb_BaseDados.Text

        Dim selectDb As ClassConnection = lDB.Find(AddressOf FindNome)
        If Not selectDb Is Nothing Then
            tb_NomeLigacao.Text = selectDb.Nome
            connection.Text = selectDb.Connection
            querry.Text = selectDb.Query
            alterar = True
            GravarAlteraçõesToolStripMenuItem.Enabled = True
            AssistenteConfiguraçãoToolStripMenuItem.Enabled = True
            tb_NomeLigacao.Enabled = True
            connection.Enabled = True
            querry.Enabled = True
            ApagarToolStripMenuItem.Enabled = True
        Else
            Call cleanFields()
        End If

    End Sub

    Private Sub NovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovoToolStripMenuItem.Click
        ' The path is passed before the dialog is shown. After the modal dialog closes, the reload
        ' makes any new profile appear.
        RadFormCriarConn.userPathConfig = userPathConfig
        RadFormCriarConn.ShowDialog()
        Call LoadSavedConfig()
        Call cleanFields()
        RadFormCriarConn.Dispose()
    End Sub

    Private Sub cleanFields()
        tb_NomeLigacao.Text = ""
        connection.Text = ""
        querry.Text = ""
        tb_NomeLigacao.Enabled = False
        connection.Enabled = False
        querry.Enabled = False
        ApagarToolStripMenuItem.Enabled = False
        GravarAlteraçõesToolStripMenuItem.Enabled = False
        AssistenteConfiguraçãoToolStripMenuItem.Enabled = False
        tb_NomeLigacao.Enabled = False
        connection.Enabled = False
        querry.Enabled = False
        TestarLigaçãoToolStripMenuItem.Enabled = False
        NovoToolStripMenuItem.Enabled = True
        cb_BaseDados.SelectedIndex = 0
    End Sub

    Private Function Read(ByVal KeyName As String) As String
        Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
        Dim sk1 As Microsoft.Win32.RegistryKey

        ' The value is read from this fixed subkey under HKEY_CURRENT_USER. A missing key or a
        ' failed read gives Nothing, and the key is closed in every case where it was opened.
        sk1 = rk.OpenSubKey("SOFTWARE\VB and VBA Program Settings\MANUT\IFFIRE")

        If sk1 Is Nothing Then
            Return Nothing
        Else
            Try
                Return CStr(sk1.GetValue(KeyName.ToUpper()))
            Catch e As Exception
                Return Nothing
            Finally
                sk1.Close()
            End Try
        End If

    End Function


    Private Sub TestarLigaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestarLigaçãoToolStripMenuItem.Click
        ' Markers are replaced only in this copy, so the text box keeps them. When Read returns
        ' Nothing, String.Replace removes "[IFFIREPATH]" altogether.
        Dim tmpConn As String = ReplaceOnStr(connection.Text, "[IFFIRE]", "DB_PASSWORD_PLACEHOLDER")
        tmpConn = ReplaceOnStr(tmpConn, "[IFFIREPATH]", Read("path"))
        If connection.Text <> "" And connection.Text <> Nothing And querry.Text <> "" And querry.Text <> Nothing Then
            Try
                ' Close ends any test window already open, so Show uses the new values. If Close
                ' throws, the Catch sets the same values and shows the window anyway.
                TestarLigacao.Close()
                TestarLigacao.conn = tmpConn
                TestarLigacao.query = querry.Text
                TestarLigacao.Show()
            Catch
                TestarLigacao.conn = tmpConn
                TestarLigacao.query = querry.Text
                TestarLigacao.Show()
            End Try
        End If

    End Sub

    Private Sub EnableTestConn()
        TestarLigaçãoToolStripMenuItem.Enabled = False

        ' The test item is enabled only while both the connection and query boxes are non-empty.
        If connection.Text <> "" And connection.Text <> Nothing And querry.Text <> "" And querry.Text <> Nothing Then
            TestarLigaçãoToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub connection_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connection.TextChanged, querry.TextChanged
        ' If the connection text contains the literal that the test step puts in for "[IFFIRE]",
        ' it is turned back into the marker, so the marker is what gets saved. Setting Text raises
        ' this event once more, and then no literal remains.
        If connection.Text.Contains("DB_PASSWORD_PLACEHOLDER") Then
            connection.Text = ReplaceOnStr(connection.Text, "DB_PASSWORD_PLACEHOLDER", "[IFFIRE]")
        End If
        Call EnableTestConn()
    End Sub

    Private Function ReplaceOnStr(ByVal strTextToReplace As String, ByVal oldTxtRep As String, ByVal newTxtRep As String) As String
        Return strTextToReplace.Replace(oldTxtRep, newTxtRep)
    End Function

    Private Sub ApagarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApagarToolStripMenuItem.Click

        Dim selectDb As ClassConnection
        ' The profile is looked up by the name box rather than the combo, so an edited name that
        ' matches no file gets the "does not exist" message.
        nomeDB = tb_NomeLigacao.Text
        selectDb = Me.lDB.Find(AddressOf FindNome)
        If selectDb IsNot Nothing AndAlso (selectDb.Nome <> "") Then
            If (MsgBox("Deseja apagar?", MsgBoxStyle.YesNo, "Aviso...") = MsgBoxResult.Yes) Then
                Try
                    ' A file that can't be deleted is reported as an error below, and the reload
                    ' after it shows the profile again.
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(userPathConfig & nomeDB & ".cfg")

                    Call cleanFields()
                    MsgBox("Configuração base de dados apagada com sucesso!", MsgBoxStyle.Information, "Sucesso!")

                Catch ex As Exception
                    MsgBox(("Erro: " & ex.Message), MsgBoxStyle.Critical, "Erro!")
                End Try
            End If

        Else
            MsgBox("A ligação que quer apagar não existe ainda no sistema!", MsgBoxStyle.Critical, "Erro")
        End If

        ' This runs on every path, whether the delete succeeded, failed or was declined, so the
        ' combo matches the files on disk.
        Call LoadSavedConfig()

    End Sub

    Private Sub AssistenteConfiguraçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssistenteConfiguraçãoToolStripMenuItem.Click
        Dim newConnStr As String = NewConnectionString()
        ' Both tests mean "not empty", so a cancelled dialog leaves the box unchanged. Setting
        ' Text updates the test item through TextChanged.
        If newConnStr <> "" Or newConnStr <> String.Empty Then
            connection.Text = newConnStr
        End If
    End Sub

    ''' <summary>
    ''' Asks for a new connection string in OLE DB's Data Link dialog (COM class DataLinks). Gives ""
    ''' when the user cancels.
    ''' </summary>
    Private Function NewConnectionString() As String
        Dim ligacao As Object = CreateObject("DataLinks").PromptNew()
        If ligacao Is Nothing Then Return ""
        Return ligacao.ConnectionString
    End Function

    Private Sub config_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing this form also closes the test window. Any error from that is ignored so
            ' closing goes ahead.
            TestarLigacao.Close()
        Catch
        End Try
    End Sub
End Class
