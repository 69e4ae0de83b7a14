' Handles the Access, CSV and hand-typed connection choices of the connection form, plus the
' mobile-column pickers for the Excel, Access and CSV grids and the help panel. Each source builds
' an OLE DB connection string from the form's boxes, and the test buttons only open and close it.
' Table, sheet or file choices are read through strConn with GetData and shown in a grid with
' PreencherGrid. The shared selectFields list holds the ticked columns as ClassColumnName entries,
' rebuilt from a grid by GetFields. The column picked in a mobile dropdown is stored with the
' alias "telemovel", so a table and at least one ticked column must come first.
Imports ClassSmsSend
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class RadFormCriarConn
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Clears first so each opening lists only the current ticks. GetFields rebuilds selectFields
    ''' from RadGridView2, which drops any earlier "telemovel" mark until a column is picked again.
    ''' Each ticked column name then becomes an item.
    ''' </summary>
    Private Sub RadDropDownList5_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList5.PopupOpening
        Me.RadDropDownList5.Items.Clear()
        ' RadDropDownList7 holds the chosen table. With none chosen, no columns can be ticked, so
        ' the list stays empty and a notice is shown.
        If RadDropDownList7.Text.Length > 0 Then
            Call GetFields(RadGridView2, selectFields)
            If selectFields.Count > 0 Then
                For Each item As ClassColumnName In selectFields
                    Me.RadDropDownList5.Items.Add(item.columnName)
                Next
            Else
                MsgBox("Tem de seleccionar pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
            End If
        Else
            MsgBox("Tem de seleccionar primeiro a tabela e pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub

    ''' <summary>
    ''' Marks the picked column as the mobile number column by replacing any entry with that name,
    ''' whatever its alias, with one aliased "telemovel". A column picked earlier keeps its
    ''' "telemovel" entry until GetFields rebuilds the list. Example: (Tel, "numero") becomes (Tel,
    ''' "telemovel"). Both branches add; the If only decides whether to remove first.
    ''' </summary>
    Private Sub RadDropDownList5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList5.SelectedIndexChanged
        If selectFields.Exists(Function(s) s.columnName.Equals(RadDropDownList5.Text)) Then
            selectFields.RemoveAll(Function(s) s.columnName.Equals(RadDropDownList5.Text))
            selectFields.Add(New ClassColumnName(RadDropDownList5.Text, "telemovel"))
        Else
            selectFields.Add(New ClassColumnName(RadDropDownList5.Text, "telemovel"))
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the Access file and probes it at once, only to detect a password
    ''' requirement. A success shows nothing.
    ''' </summary>
    Private Sub RadButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton7.Click
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            RadTextBox8.Text = OpenFileDialog2.FileName()
            ' Uses the ACE provider with the chosen file as Data Source. With the password box
            ' ticked it becomes e.g. "Provider=...;Data Source=C:\a.accdb;Jet OLEDB:Database
            ' Password=pw;".
            Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox8.Text
            If RadCheckBox2.Checked = True Then
                connection = String.Format("{0};Jet OLEDB:Database Password={1};", connection, RadTextBox10.Text)
            End If
            Using conn As New OleDb.OleDbConnection(connection)
                Try
                    conn.Open()
                    conn.Close()
                Catch ex As OleDbException

                    ' This is the only error code answered, and its message treats it as a missing
                    ' password. Ticking RadCheckBox2 also shows RadGroupBox20 through
                    ' RadCheckBox2_ToggleStateChanged. Other OleDbException codes end here with no
                    ' message, and exceptions of other types are not caught.
                    If ex.ErrorCode = -2147217843 Then
                        MsgBox("A Base de Dados necessita de uma password!", MsgBoxStyle.Information, "Aviso...")
                        RadCheckBox2.Checked = True
                        Exit Sub
                    End If
                End Try
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Builds the same Access string as RadButton7_Click, but only opens and closes it; the string
    ''' is not stored in strConn.
    ''' </summary>
    Private Sub RadButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton6.Click
        Dim connection As String
        If RadTextBox8.Text.Length > 0 Then
            connection = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox8.Text
            If RadCheckBox2.Checked = True Then
                connection = String.Format("{0};Jet OLEDB:Database Password={1};", connection, RadTextBox10.Text)
            End If
            Try
                Using conn As New OleDb.OleDbConnection(connection)
                    conn.Open()
                    conn.Close()
                    MsgBox("Ligação realizada com sucesso!", MsgBoxStyle.Information, "Sucesso...")
                End Using
            Catch ex As OleDbException
                ' Uses the same password code as the file picker. Ticking the box reveals the
                ' password group so the user can retry.
                If ex.ErrorCode = -2147217843 Then
                    MsgBox("A Base de Dados necessita de uma password!", MsgBoxStyle.Information, "Aviso...")
                    RadCheckBox2.Checked = True
                Else
                    MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
                End If
            Catch ex As Exception
                MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
            End Try
        Else
            MsgBox("Tem de indicar primeiro o ficheiro access!", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub

    ''' <summary>
    ''' Keeps RadGroupBox20 visible exactly while the box is ticked, so any code that ticks
    ''' RadCheckBox2 also reveals it.
    ''' </summary>
    Private Sub RadCheckBox2_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles RadCheckBox2.ToggleStateChanged
        Me.RadGroupBox20.Visible = Me.RadCheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Lists the names GetExcelSheetNames returns for strConn, so strConn must already hold a
    ''' working connection string. Items are cleared before the lookup, so on any failure the list
    ''' stays empty and no message is shown.
    ''' </summary>
    Private Sub RadDropDownList9_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList9.PopupOpening
        Try
            Dim sheets As List(Of String)
            Me.RadDropDownList9.Items.Clear()
            sheets = GetExcelSheetNames(strConn)
            For Each item As String In sheets
                Me.RadDropDownList9.Items.Add(item)
            Next
        Catch

        End Try

    End Sub

    Private Sub RadDropDownList9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList9.SelectedIndexChanged
        ' Records the chosen sheet as the table to use, bracketed as on the Excel page, so a name
        ' with a space or a special character stays one identifier.
        choosenTable = String.Format("[{0}]", RadDropDownList9.Text.Replace("]", "]]"))

        ' Loads every row of the chosen table through strConn into RadGridView3, where columns are
        ' then ticked. The ]] doubling keeps a closing bracket inside the name, so "a]b" becomes
        ' "[a]]b]".
        Dim dt As DataTable = GetData(strConn, String.Format("SELECT * FROM {0}", choosenTable))
        Call PreencherGrid(RadGridView3, dt)
    End Sub

    Private Sub RadDropDownList8_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList8.PopupOpening
        Me.RadDropDownList8.Items.Clear()
        If RadDropDownList9.Text.Length > 0 Then
            Call GetFields(RadGridView3, selectFields)
            If selectFields.Count > 0 Then
                For Each item As ClassColumnName In selectFields
                    Me.RadDropDownList8.Items.Add(item.columnName)
                Next
            Else
                MsgBox("Tem de seleccionar pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
            End If
        Else
            MsgBox("Tem de seleccionar primeiro a tabela e pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
        End If

    End Sub

    Private Sub RadDropDownList8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList8.SelectedIndexChanged
        If selectFields.Exists(Function(s) s.columnName.Equals(RadDropDownList8.Text)) Then
            selectFields.RemoveAll(Function(s) s.columnName.Equals(RadDropDownList8.Text))
            selectFields.Add(New ClassColumnName(RadDropDownList8.Text, "telemovel"))
        Else
            selectFields.Add(New ClassColumnName(RadDropDownList8.Text, "telemovel"))
        End If

    End Sub

    Private Sub RadGridView3_CellValidated(sender As Object, e As Telerik.WinControls.UI.CellValidatedEventArgs) Handles RadGridView3.CellValidated
        ' Validation goes to the shared routine, with this grid passed in.
        Call RadGridView1_CellValidated_Gen(RadGridView3, e)
    End Sub

    Private Sub RadGridView3_CellValueChanged(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles RadGridView3.CellValueChanged
        ' Only tick-box edits act here. An alias typed into cell 2 is read when the row is ticked
        ' or when GetFields runs. The editor is read before EndEdit closes it.
        Dim editor As Telerik.WinControls.UI.RadCheckBoxEditor = TryCast(RadGridView3.ActiveEditor, Telerik.WinControls.UI.RadCheckBoxEditor)
        RadGridView3.EndEdit()
        If editor IsNot Nothing Then
            Dim isChecked As Boolean = Convert.ToBoolean(editor.Value)
            If isChecked = True Then
                ' For a ticked row, a column already listed is replaced with its current alias
                ' from cell 2. This happens only while no entry carries "telemovel", so once a
                ' mobile column is set the existing entry is kept. A new column is appended as
                ' (cell 1, cell 2).
                If selectFields.Exists(Function(s) s.columnName.Equals(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString)) Then
                    If Not selectFields.Exists(Function(s) s.columnAlias.Equals("telemovel")) Then
                        selectFields.RemoveAll(Function(s) s.columnName.Equals(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString))
                        selectFields.Add(New ClassColumnName(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString, RadGridView3.Rows(e.RowIndex).Cells(2).Value.ToString))
                    End If
                Else
                    selectFields.Add(New ClassColumnName(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString, RadGridView3.Rows(e.RowIndex).Cells(2).Value.ToString))
                End If
            Else
                ' For an unticked row, every entry with that name is removed, including one marked
                ' "telemovel".
                If selectFields.Exists(Function(s) s.columnName.Equals(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString)) Then
                    selectFields.RemoveAll(Function(s) s.columnName.Equals(RadGridView3.Rows(e.RowIndex).Cells(1).Value.ToString))
                End If
            End If
        End If
    End Sub

    Private Sub RadButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton10.Click
        ' A folder is picked rather than a file, because the text driver takes the directory as
        ' Data Source and each file in it as a table.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            RadTextBox9.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub RadButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton9.Click
        If RadTextBox9.Text.Length > 0 Then
            ' For example, separator "," gives "...Data Source=C:\dados;Extended
            ' Properties="text;HDR=Yes;FMT=Delimited";". Other separators leave FMT out and rely
            ' on the schema.ini written when a file is picked. HDR=Yes reads the first line as
            ' column names.
            Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox9.Text
            If RadDropDownList11.Text.Equals(",") Then
                connection &= ";Extended Properties=""text;HDR=Yes;FMT=Delimited"";"
            Else
                connection &= ";Extended Properties=""text;HDR=Yes"";"
            End If
            ' This is checked after the string is built. An empty separator stops here, before any
            ' open.
            If RadDropDownList11.Text.Length = 0 Then
                MsgBox("Tem de indicar o separador!", MsgBoxStyle.Information, "Aviso...")
                Exit Sub
            End If

            Try
                Using conn As New OleDb.OleDbConnection(connection)
                    conn.Open()
                    conn.Close()
                    MsgBox("Ligação realizada com sucesso!", MsgBoxStyle.Information, "Sucesso...")
                End Using
            Catch ex As OleDbException
                If ex.ErrorCode = -2147217843 Then
                    MsgBox("A Base de Dados necessita de uma password!", MsgBoxStyle.Information, "Aviso...")
                    ' This ticks the same RadCheckBox2 that the Access password uses.
                    RadCheckBox2.Checked = True
                Else
                    MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
                End If
            Catch ex As Exception
                MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
            End Try
        Else
            MsgBox("Tem de indicar primeiro o ficheiro csv!", MsgBoxStyle.Information, "Aviso...")
        End If

    End Sub


    ''' <summary>
    ''' The list is rebuilt on every opening, so it holds exactly these five choices. "Tabulações"
    ''' stands for a tab and becomes Format=TabDelimited in schema.ini.
    ''' </summary>
    Private Sub RadDropDownList11_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList11.PopupOpening
        Me.RadDropDownList11.Items.Clear()
        Me.RadDropDownList11.Items.Add(";")
        Me.RadDropDownList11.Items.Add(",")
        Me.RadDropDownList11.Items.Add(".")
        Me.RadDropDownList11.Items.Add("#")
        Me.RadDropDownList11.Items.Add("Tabulações")
    End Sub


    ''' <summary>
    ''' Lists only the *.csv file names, not full paths, from the folder in RadTextBox9, and these
    ''' names are used as table names. An empty or nonexistent folder makes DirectoryInfo or
    ''' GetFiles throw, and nothing here catches it.
    ''' </summary>
    Private Sub RadDropDownList12_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList12.PopupOpening
        Me.RadDropDownList12.Items.Clear()
        Dim di As New IO.DirectoryInfo(RadTextBox9.Text)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.csv")
        Dim fi As IO.FileInfo
        For Each fi In aryFi
            Me.RadDropDownList12.Items.Add(fi.Name)
        Next
    End Sub

    Private Sub RadDropDownList12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList12.SelectedIndexChanged
        ' Bracketed, as in the query below, since the file name holds a dot.
        choosenTable = String.Format("[{0}]", RadDropDownList12.Text)
        ' schema.ini in the data folder tells the text driver how to split each named file. It is
        ' deleted first so no separator from an earlier choice applies, and this must happen
        ' before GetData runs.
        Dim aFile As String = RadTextBox9.Text & "\schema.ini"

        If File.Exists(aFile) Then
            File.Delete(aFile)
        End If
        ' For "," no file is rewritten, so the FMT=Delimited in the connection string applies. For
        ' example, ";" with file c.csv writes the lines "[c.csv]", "Format=Delimited(;)" and
        ' "ColNameHeader=True".
        If Not RadDropDownList11.Text.Equals(",") Then
            Dim writer As System.IO.StreamWriter
            writer = New System.IO.StreamWriter(aFile, False)
            writer.WriteLine("[" & RadDropDownList12.Text & "]")
            If RadDropDownList11.Text.Equals("Tabulações") Then
                writer.WriteLine("Format=TabDelimited")
            Else
                writer.WriteLine("Format=Delimited(" & RadDropDownList11.Text & ")")
            End If

            writer.WriteLine("ColNameHeader=True")
            writer.Close()
        End If
        ' schema.ini only affects a connection whose Data Source is this same folder, so strConn
        ' has to point at RadTextBox9's directory.
        Dim dt As DataTable = GetData(strConn, String.Format("SELECT * FROM [{0}]", RadDropDownList12.Text))
        Call PreencherGrid(RadGridView4, dt)
    End Sub

    Private Sub RadGridView4_CellValidated(sender As Object, e As Telerik.WinControls.UI.CellValidatedEventArgs) Handles RadGridView4.CellValidated
        ' Validation goes to the shared routine, with the CSV grid passed in.
        Call RadGridView1_CellValidated_Gen(RadGridView4, e)
    End Sub

    Private Sub RadGridView4_CellValueChanged(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles RadGridView4.CellValueChanged
        ' Works like RadGridView3_CellValueChanged for the CSV grid. Only an active tick-box
        ' editor makes anything happen, and selectFields gains or loses the row's column.
        Dim editor As Telerik.WinControls.UI.RadCheckBoxEditor = TryCast(RadGridView4.ActiveEditor, Telerik.WinControls.UI.RadCheckBoxEditor)
        If editor IsNot Nothing Then
            Dim isChecked As Boolean = Convert.ToBoolean(editor.Value)
            If isChecked = True Then
                If selectFields.Exists(Function(s) s.columnName.Equals(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString)) Then
                    If Not selectFields.Exists(Function(s) s.columnAlias.Equals("telemovel")) Then
                        selectFields.RemoveAll(Function(s) s.columnName.Equals(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString))
                        selectFields.Add(New ClassColumnName(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString, RadGridView4.Rows(e.RowIndex).Cells(2).Value.ToString))
                    End If
                Else
                    selectFields.Add(New ClassColumnName(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString, RadGridView4.Rows(e.RowIndex).Cells(2).Value.ToString))
                End If
            Else
                If selectFields.Exists(Function(s) s.columnName.Equals(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString)) Then
                    selectFields.RemoveAll(Function(s) s.columnName.Equals(RadGridView4.Rows(e.RowIndex).Cells(1).Value.ToString))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like RadDropDownList5's popup for the CSV grid. RadDropDownList12 must hold a chosen
    ''' file, and GetFields rebuilds selectFields from RadGridView4 before listing.
    ''' </summary>
    Private Sub RadDropDownList10_PopupOpening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList10.PopupOpening
        Me.RadDropDownList10.Items.Clear()
        If RadDropDownList12.Text.Length > 0 Then
            Call GetFields(RadGridView4, selectFields)
            If selectFields.Count > 0 Then
                For Each item As ClassColumnName In selectFields
                    Me.RadDropDownList10.Items.Add(item.columnName)
                Next
            Else
                MsgBox("Tem de seleccionar pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
            End If
        Else
            MsgBox("Tem de seleccionar primeiro o ficheiro csv e pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub

    Private Sub RadDropDownList10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList10.SelectedIndexChanged
        ' Does the same marking as RadDropDownList5_SelectedIndexChanged, for the CSV page's
        ' mobile column.
        If selectFields.Exists(Function(s) s.columnName.Equals(RadDropDownList10.Text)) Then
            selectFields.RemoveAll(Function(s) s.columnName.Equals(RadDropDownList10.Text))
            selectFields.Add(New ClassColumnName(RadDropDownList10.Text, "telemovel"))
        Else
            selectFields.Add(New ClassColumnName(RadDropDownList10.Text, "telemovel"))
        End If
    End Sub

    ''' <summary>
    ''' tipoBd must be exactly one of the four names. Any other value leaves mobileColumnList as
    ''' Nothing, and the next line then throws.
    ''' </summary>
    Private Sub GetFieldsExt(ByRef sFields As List(Of ClassColumnName), ByVal tipoBd As String)

        ' Each case pairs a source's grid with its mobile column dropdown. GetFields rebuilds
        ' sFields from that grid, then the dropdown's column is added, or replaced, with alias
        ' "telemovel". Example: ticked (Nome,"nome"),(Tel,"t") with Tel in the dropdown gives
        ' (Nome,"nome"),(Tel,"telemovel").
        Dim mobileColumnList As Telerik.WinControls.UI.RadDropDownList
        Select Case tipoBd
            Case "SQL Server"
                Call GetFields(Me.RadGridView1, sFields)
                mobileColumnList = Me.RadDropDownList4
            Case "Excel"
                Call GetFields(Me.RadGridView2, sFields)
                mobileColumnList = Me.RadDropDownList5
            Case "Access"
                Call GetFields(Me.RadGridView3, sFields)
                mobileColumnList = Me.RadDropDownList8
            Case "CSV"
                Call GetFields(Me.RadGridView4, sFields)
                mobileColumnList = Me.RadDropDownList10
        End Select
        If sFields.Exists(Function(s) s.columnName.Equals(mobileColumnList.Text)) Then
            sFields.RemoveAll(Function(s) s.columnName.Equals(mobileColumnList.Text))
            sFields.Add(New ClassColumnName(mobileColumnList.Text, "telemovel"))
        Else
            sFields.Add(New ClassColumnName(mobileColumnList.Text, "telemovel"))
        End If

    End Sub

    ''' <summary>
    ''' EndEdit first commits any open edit, so a tick or alias still being typed is read. sFields
    ''' is cleared, so the result comes only from the grid: one (cell 1 name, cell 2 alias) entry
    ''' per ticked row, and an empty grid leaves it empty.
    ''' </summary>
    Private Sub GetFields(ByVal RadGridViewGen As Telerik.WinControls.UI.RadGridView, ByRef sFields As List(Of ClassColumnName))
        RadGridViewGen.EndEdit()
        sFields.Clear()
        For i As Integer = 0 To RadGridViewGen.RowCount - 1
            ' A row counts only when cell 0's text is exactly "True", which a true Boolean tick
            ' produces.
            If RadGridViewGen.Rows(i).Cells(0).Value.ToString.Equals(Boolean.TrueString) Then
                ' With two rows of the same name, a later ticked row replaces the earlier entry
                ' unless a "telemovel" alias exists. A later unticked row of that name removes the
                ' entry.
                If sFields.Exists(Function(s) s.columnName.Equals(RadGridViewGen.Rows(i).Cells(1).Value.ToString)) Then
                    If Not sFields.Exists(Function(s) s.columnAlias.Equals("telemovel")) Then
                        sFields.RemoveAll(Function(s) s.columnName.Equals(RadGridViewGen.Rows(i).Cells(1).Value.ToString))
                        sFields.Add(New ClassColumnName(RadGridViewGen.Rows(i).Cells(1).Value.ToString, RadGridViewGen.Rows(i).Cells(2).Value.ToString))
                    End If
                Else
                    sFields.Add(New ClassColumnName(RadGridViewGen.Rows(i).Cells(1).Value.ToString, RadGridViewGen.Rows(i).Cells(2).Value.ToString))
                End If
            Else
                If sFields.Exists(Function(s) s.columnName.Equals(RadGridViewGen.Rows(i).Cells(1).Value.ToString)) Then
                    sFields.RemoveAll(Function(s) s.columnName.Equals(RadGridViewGen.Rows(i).Cells(1).Value.ToString))
                End If
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hides the help panel behind the page controls. RadButton14 does the reverse and brings
        ' the panel to the front so it covers them.
        Me.PainelAjuda.Visible = False
        Me.PainelAjuda.SendToBack()
    End Sub

    Private Sub RadButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton14.Click
        Me.PainelAjuda.Visible = True
        Me.PainelAjuda.BringToFront()
    End Sub

    ''' <summary>
    ''' Tests a connection string typed by hand in RadTextBox11. It goes to OleDbConnection
    ''' unchanged, so it must name its own OLE DB provider.
    ''' </summary>
    Private Sub RadButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton13.Click
        If Me.RadTextBox11.Text.Length > 0 Then
            Dim connection As String = Me.RadTextBox11.Text
            Try
                Using conn As New OleDb.OleDbConnection(connection)
                    conn.Open()
                    conn.Close()
                    MsgBox("Ligação realizada com sucesso!", MsgBoxStyle.Information, "Sucesso...")
                End Using
            Catch ex As OleDbException
                If ex.ErrorCode = -2147217843 Then
                    MsgBox("A Base de Dados necessita de uma password!", MsgBoxStyle.Information, "Aviso...")
                    RadCheckBox2.Checked = True
                Else
                    MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
                End If
            Catch ex As Exception
                MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
            End Try
        Else
            MsgBox("Tem de construir a ligação! Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
        End If

    End Sub

    ''' <summary>
    ''' Both boxes must be filled. The string and query are handed to TestarLigacao before Show, so
    ''' they are set when it opens, and the catch covers only these three steps.
    ''' </summary>
    Private Sub RadButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton12.Click
        If Me.RadTextBox11.Text.Length > 0 Then
            If Me.RadTextBox12.Text.Length > 0 Then
                Try
                    TestarLigacao.conn = Me.RadTextBox11.Text
                    TestarLigacao.query = Me.RadTextBox12.Text
                    TestarLigacao.Show()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Erro...")
                End Try
            Else
                MsgBox("Tem de construir a sua Query Sql. Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
            End If
        Else
            MsgBox("Tem de construir a ligação! Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub
End Class
