''' <summary>
''' Exercises the database profile screen config and the wizard RadFormCriarConn against a new
''' temporary profiles folder and a contacts database made per test. A profile is a file named after
''' it with the .cfg extension, holding connection, query and a trailing 0 separated by [SEPARADOR].
''' The tests check both what config lists in cb_BaseDados and what it writes to or deletes from
''' disk. UiRun answers each dialog or message in turn and records it in Shown, so every answer list
''' must follow the order in which the steps raise them.
''' </summary>
Public Class ConfigTests
    Private Const Query As String = "SELECT nome, telemovel FROM contactos"

    ''' <summary>A profiles folder holding the profile "Clientes" on the given connection.</summary>
    Private Shared Function ProfilesFolder(ByVal conn As String) As String
        ' A Guid keeps each test's folder apart; the trailing separator lets the tests build file
        ' paths as dir & name & ".cfg".
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "smsdesign-cfg-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllText(dir & "Clientes.cfg", conn & "[SEPARADOR]" & Query & "[SEPARADOR]0")
        Return dir
    End Function

    Private Shared Function Profiles(ByVal f As config) As String()
        Return f.cb_BaseDados.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' Counts the rows shown by the single open TestarLigacao form, that is, what the test query
    ''' returned.
    ''' </summary>
    Private Shared Function TestRows() As Integer
        Return CType(Application.OpenForms.OfType(Of TestarLigacao).Single().DataGridView1.DataSource, DataTable).Rows.Count
    End Function

    <Fact>
    Public Sub ConfigListsEditsTestsAndDeletesAProfile()
        Dim conn As String = NewContactsDatabase()
        Dim dir As String = ProfilesFolder(conn)
        ' A name that holds a dot is listed, saved and deleted whole.
        IO.File.Move(dir & "Clientes.cfg", dir & "Clientes 2.0.cfg")
        ' Answer for the first connection-properties dialog: it replaces the dialog's only text
        ' box and accepts, so the new string must reach f.connection.
        Dim typed As Action(Of Form) = Sub(d)
                                           d.Controls.OfType(Of TextBox).Single().Text = "Driver=SQLite3;Database=outra.db"
                                           DirectCast(d.AcceptButton, Button).PerformClick()
                                       End Sub
        ' One answer per step, in order: OK to the empty-query error, OK to the save, typed to the
        ' first properties dialog, Cancel to the second, Yes to the delete question and OK to its
        ' confirmation.
        Dim ui As New UiRun(DialogResult.OK, DialogResult.OK, typed, DialogResult.Cancel, DialogResult.Yes, DialogResult.OK)
        Dim listed, rows, saved, afterOk, afterCancel, afterDelete As Object
        ui.Run(Sub()
                   Dim f As New config With {.lDB = New List(Of ClassConnection), .userPathConfig = dir}
                   f.Show()
                   listed = Profiles(f)
                   ' Index 0 is the empty entry, so index 1 is the profile.
                   f.cb_BaseDados.SelectedIndex = 1
                   f.TestarLigaçãoToolStripMenuItem.PerformClick()
                   rows = TestRows()
                   ' Saving with an empty query must fail with the required-fields error; the next
                   ' save, with a query, succeeds.
                   f.querry.Text = ""
                   f.GravarAlteraçõesToolStripMenuItem.PerformClick()
                   f.querry.Text = Query & " WHERE id = 1"
                   f.GravarAlteraçõesToolStripMenuItem.PerformClick()
                   saved = IO.File.ReadAllText(dir & "Clientes 2.0.cfg")
                   f.cb_BaseDados.SelectedIndex = 1
                   f.AssistenteConfiguraçãoToolStripMenuItem.PerformClick()
                   afterOk = f.connection.Text
                   ' Cancelling the second dialog must keep the text the first one set.
                   f.AssistenteConfiguraçãoToolStripMenuItem.PerformClick()
                   afterCancel = f.connection.Text
                   f.ApagarToolStripMenuItem.PerformClick()
                   afterDelete = Profiles(f)
               End Sub)
        Assert.Equal({"", "Clientes 2.0"}, listed)
        Assert.Equal(2, rows)
        Assert.Equal({"Erro: O Nome da Base Dados, a Conecção e a Query são de preenchimento obrigatório!",
                      "Sucesso!: As configurações da Base de Dados Clientes 2.0 foram guardadas com sucesso!",
                      "Propriedades da ligação de dados: ", "Propriedades da ligação de dados: ",
                      "Aviso...: Deseja apagar?", "Sucesso!: Configuração base de dados apagada com sucesso!"}, ui.Shown)
        ' Only the query changed; the connection and the trailing 0 are kept.
        Assert.Equal(conn & "[SEPARADOR]" & Query & " WHERE id = 1[SEPARADOR]0", saved)
        Assert.Equal("Driver=SQLite3;Database=outra.db", afterOk)
        Assert.Equal(afterOk, afterCancel)
        ' Deleting leaves just the empty entry and removes the file.
        Assert.Equal({""}, afterDelete)
        Assert.False(IO.File.Exists(dir & "Clientes 2.0.cfg"))
    End Sub

    ''' <summary>
    ''' Clicks the wizard navigation button with the given caption, found in the FlowLayoutPanel
    ''' inside RadWizard1; Single fails the test if that caption is missing or repeated.
    ''' </summary>
    Private Shared Sub Press(ByVal w As RadFormCriarConn, ByVal text As String)
        w.RadWizard1.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of Button).Single(Function(b) b.Text = text).PerformClick()
    End Sub

    <Fact>
    Public Sub NovoWalksTheWizardAndFinishWritesTheProfileThatConfigLists()
        Dim conn As String = NewContactsDatabase()
        Dim dir As String = ProfilesFolder(conn)
        Dim pages As New List(Of Integer)
        Dim rows As Integer
        ' BeginInvoke queues the walk on the dialog's message loop rather than running it inside
        ' the answer call; page records the wizard's page index after each press.
        Dim walk As Action(Of Form) = Sub(d) d.BeginInvoke(Sub()
                                                                 Dim w As RadFormCriarConn = DirectCast(d, RadFormCriarConn)
                                                                 Dim page As Action = Sub() pages.Add(w.RadWizard1.Pages.IndexOf(w.RadWizard1.SelectedPage))
                                                                 w.RadTextBox1.Text = "Clientes"
                                                                 ' Clientes already has a profile, so this press
                                                                 ' raises the duplicate-name error, answered by the
                                                                 ' first OK, and the wizard stays on page 0.
                                                                 Press(w, "Seguinte >") : page()
                                                                 w.RadTextBox1.Text = "Contactos"
                                                                 Press(w, "Seguinte >") : page()
                                                                 ' This option makes the next press jump from page 1
                                                                 ' to page 9, and the press after the query test goes
                                                                 ' to page 16, giving {0, 1, 9, 16}.
                                                                 w.RadRadioButton8.Checked = True
                                                                 Press(w, "Seguinte >") : page()
                                                                 w.RadTextBox11.Text = conn
                                                                 w.RadTextBox12.Text = Query
                                                                 ' Runs the query on the typed connection; the row
                                                                 ' count is read before moving on.
                                                                 w.RadButton12.PerformClick()
                                                                 rows = TestRows()
                                                                 Press(w, "Seguinte >") : page()
                                                                 ' Terminar writes Contactos.cfg and raises the
                                                                 ' success message, answered by the last OK.
                                                                 Press(w, "Terminar")
                                                             End Sub)
        Dim ui As New UiRun(walk, DialogResult.OK, DialogResult.OK)
        Dim listed As Object = Nothing
        ui.Run(Sub()
                   Dim f As New config With {.lDB = New List(Of ClassConnection), .userPathConfig = dir}
                   f.Show()
                   f.NovoToolStripMenuItem.PerformClick()
                   listed = Profiles(f)
               End Sub)
        Assert.Equal({"Criar Nova Ligação: RadFormCriarConn",
                      "Erro...: Já existe uma configuração com este nome." & Environment.NewLine & "Por favor apague ou dê outro nome.",
                      "Sucesso!: As configurações da Base de Dados Contactos foram guardadas com sucesso!"}, ui.Shown)
        Assert.Equal({0, 1, 9, 16}, pages)
        Assert.Equal(2, rows)
        Assert.Equal(conn & "[SEPARADOR]" & Query & "[SEPARADOR]0", IO.File.ReadAllText(dir & "Contactos.cfg"))
        ' After the wizard closes, config lists the new profile next to the existing one.
        Assert.Equal({"", "Clientes", "Contactos"}, listed)
    End Sub

    <Fact>
    Public Sub AnOleDbTypesTestButtonShowsTheCodesErrorMessage()
        Dim ui As New UiRun()
        ui.Run(Sub()
                   Dim w As New RadFormCriarConn()
                   w.Show()
                   w.RadTextBox1.Text = "Servidor"
                   Press(w, "Seguinte >")
                   w.RadRadioButton1.Checked = True
                   Press(w, "Seguinte >")
                   w.RadDropDownList2.Text = "SRV1"
                   ' Pressing the test button with an OleDb-based type must fail: the code's own
                   ' message is shown with the exception's text appended directly after it, with
                   ' no space.
                   w.RadRadioButton9.Checked = True
                   w.RadButton1.PerformClick()
               End Sub)
        Assert.Equal({"Erro...: Erro na ligação!OleDb is not implemented."}, ui.Shown)
    End Sub
End Class
