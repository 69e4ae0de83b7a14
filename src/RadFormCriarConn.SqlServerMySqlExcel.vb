' Walks the user through defining a saved data source of one of three kinds (SQL Server, MySQL
' through an OLE DB provider string, or an Excel workbook through the ACE OLE DB provider), and
' produces a connection string plus a SELECT statement. Dropdown popups query the chosen source
' for servers, databases, tables or sheets. Choosing a table fills a grid of columns (check, name,
' alias). Grid edits keep the shared selectFields list in step, and CreateSqlSelect turns that
' list and choosenTable into selectCommand. Finish writes strConn and selectCommand to a .cfg
' file, so a table and its fields must be chosen before testing or finishing.
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports ClassFile.FileClass
Imports Telerik.WinControls.UI

Partial Public Class RadFormCriarConn
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Tests a SQL Server connection by opening and closing it once and only reports the outcome.
    ''' For example, server "SRV\SQL" with integrated security and database "Vendas" gives
    ''' "...server=SRV\SQL;Trusted_Connection=Yes;database=Vendas;".
    ''' </summary>
    Private Sub RadButton1_Click(sender As System.Object, e As System.EventArgs) Handles RadButton1.Click

        Dim s As String = "Provider=SQLOLEDB;driver={sql server};Packet Size=4096;server=" & RadDropDownList2.Text

        If RadRadioButton9.IsChecked = True Then
            s = String.Format("{0};Trusted_Connection=Yes;database={1};", s, RadDropDownList1.Text)

        Else 'sql server com utilizador

            s = String.Format("{0};UID={1};PWD={2};database={3};", s, RadTextBox3.Text, RadTextBox4.Text, RadDropDownList1.Text)

        End If
        ' Declared outside the Try so Finally can dispose it; if the constructor throws, conx
        ' stays Nothing and the guard skips disposal.
        Dim conx As System.Data.OleDb.OleDbConnection = Nothing
        Try
            conx = New System.Data.OleDb.OleDbConnection(s)
            conx.Open()
            conx.Close()
            MsgBox("Ligação realizada com sucesso!", MsgBoxStyle.Information, "Sucesso...")
        Catch ex As Exception
            MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
        Finally
            If Not (conx Is Nothing) Then
                conx.Dispose()
            End If
        End Try
    End Sub

    Private Sub RadDropDownList2_Click(sender As System.Object, e As System.EventArgs) Handles RadDropDownList2.Click

    End Sub

    ''' <summary>
    ''' Keeps the first occurrence of each string in input order, using the Dictionary's default
    ''' case-sensitive comparison. For example ["A\X","B","A\X"] gives ["A\X","B"], and an empty
    ''' input gives an empty list.
    ''' </summary>
    Private Function removeDuplicates(ByVal inputList As List(Of String)) As List(Of String)
        Dim uniqueStore As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)()
        Dim finalList As List(Of String) = New List(Of String)()

        For Each item As String In inputList
            If Not uniqueStore.ContainsKey(item) Then
                uniqueStore.Add(item, 0)
                finalList.Add(item)
            End If
        Next
        Return finalList
    End Function

    Private Sub RadDropDownList2_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Connects at server level, with no database, using the same authentication choice as the test
    ''' button. It then lists names from the sp_databases procedure, whose first column is the
    ''' database name. It appends to RadDropDownList1 without clearing it, so callers clear the list
    ''' first.
    ''' </summary>
    Private Sub GetDataBasesSqlServer()
        Try
            ' Any failure leaves the list as it is and shows no message. The server may be typed
            ' rather than picked from the list; with no server named no connection is tried.
            If RadDropDownList2.Text.Length = 0 Then Return
            If RadRadioButton9.IsChecked Then

                SqlCon = New SqlConnection(String.Format("server={0};Trusted_Connection=Yes", RadDropDownList2.Text))
            Else
                SqlCon = New SqlConnection(String.Format("server={0};uid={1};pwd={2}", RadDropDownList2.Text, RadTextBox3.Text, RadTextBox4.Text))
            End If

            SqlCon.Open()
            SqlCom = New SqlCommand()
            SqlCom.Connection = SqlCon
            SqlCom.CommandType = CommandType.StoredProcedure
            SqlCom.CommandText = "sp_databases"
            ' The reader is held in the shared SqlDR field and is read through to the end in this
            ' loop.
            SqlDR = SqlCom.ExecuteReader()
            While (SqlDR.Read())
                RadDropDownList1.Items.Add(SqlDR.GetString(0))

            End While
        Catch ex As Exception

        Finally
            ' Closing the connection closes its reader too, also when reading failed.
            If SqlCon IsNot Nothing Then SqlCon.Close()
        End Try

    End Sub

    Private Sub RadTextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles RadTextBox3.TextChanged

    End Sub


    ''' <summary>
    ''' Refreshes the database list only when a connection can be attempted: a server for integrated
    ''' security, or a server, user and password for the other option. Otherwise the current items
    ''' stay.
    ''' </summary>
    Private Sub RadDropDownList1_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList1.PopupOpening
        If RadRadioButton9.IsChecked And RadDropDownList2.Text.Length > 0 Then
            RadDropDownList1.Items.Clear()
            GetDataBasesSqlServer()

        ElseIf RadRadioButton10.IsChecked And RadDropDownList2.Text.Length > 0 AndAlso (RadTextBox3.Text.Length > 0 And RadTextBox4.Text.Length > 0) Then
            'sql server com utilizador
            RadDropDownList1.Items.Clear()
            GetDataBasesSqlServer()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the server list from the network enumeration, whose first two columns are the
    ''' server and instance names. A default instance has an empty instance name, so "SRV" plus ""
    ''' first becomes "SRV\" and is trimmed to "SRV". The popup opens only after the enumeration
    ''' call returns.
    ''' </summary>
    Private Sub RadDropDownList2_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList2.PopupOpening
        Dim dt As DataTable = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()
        Dim instancias As New List(Of String)
        For Each row As DataRow In dt.Rows
            Dim instancia As String = String.Format("{0}\{1}", row(0), row(1))
            If (instancia.Substring(instancia.Length - 1, 1).Equals("\")) Then
                instancia = instancia.Remove(instancia.Length - 1, 1)
            End If
            instancias.Add(instancia)
        Next
        ' Several enumeration rows can yield the same text once the backslash is trimmed.
        instancias = removeDuplicates(instancias)
        ' The list is made again at each opening, so no server is listed twice.
        RadDropDownList2.Items.Clear()
        For Each s As String In instancias
            RadDropDownList2.Items.Add(s)
        Next

    End Sub

    ''' <summary>
    ''' Lists user tables through GetData on the current strConn. Because GetData returns an empty
    ''' table on failure, a connection error shows only as an empty list.
    ''' </summary>
    Private Sub RadDropDownList3_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList3.PopupOpening

        Try
            RadDropDownList3.Items.Clear()

            Dim dt As DataTable = GetData(strConn, "select name from sys.tables where type = 'U' order by name")
            For Each row As DataRow In dt.Rows
                RadDropDownList3.Items.Add(row("name").ToString())
            Next
            SqlCon.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first table of the DataSet from smsClass.ligarbd. Any exception, including a
    ''' DataSet that is Nothing or has no tables, yields a new empty DataTable, so the result is
    ''' never Nothing and callers can loop over it without checks.
    ''' </summary>
    Private Function GetData(ByVal conn As String, ByVal sql As String) As DataTable
        Dim dataTableQuery As DataTable
        Try
            Dim datasetQuery As DataSet = smsClass.ligarbd(conn, sql)
            dataTableQuery = datasetQuery.Tables(0)

        Catch ex As Exception
            dataTableQuery = New DataTable
        End Try


        Return dataTableQuery
    End Function

    Private Sub RadDropDownList3_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList3.SelectedIndexChanged
        ' Closing brackets are doubled and the name bracketed, so a name with a space stays one
        ' identifier after FROM.
        choosenTable = String.Format("[{0}]", RadDropDownList3.Text.Replace("]", "]]"))

        ' Doubling quotes keeps a name such as O'Brien a single literal ('O''Brien'). The column
        ' names of that user table come from the older catalog views, and filling the grid resets
        ' selectFields.
        Dim dt As DataTable = GetData(strConn, String.Format("SELECT name FROM syscolumns WHERE id in (SELECT id  FROM sysobjects WHERE type = 'U' and name='{0}') order by name", RadDropDownList3.Text.Replace("'", "''")))
        PreencherGridSQLServer(RadGridView1, dt)


    End Sub

    ''' <summary>
    ''' Four buttons share this handler. The field list is updated by GetFieldsExt before
    ''' CreateSqlSelect reads it, and the connection and query are assigned to TestarLigacao before
    ''' it is shown.
    ''' </summary>
    Private Sub RadButton2_Click(sender As System.Object, e As System.EventArgs) Handles RadButton2.Click, RadButton5.Click, RadButton8.Click, RadButton11.Click
        GetFieldsExt(selectFields, tipoBaseDados)
        CreateSqlSelect(selectFields)
        TestarLigacao.conn = strConn
        TestarLigacao.query = selectCommand
        TestarLigacao.Show()
    End Sub


    ''' <summary>
    ''' Runs only while the checkbox editor is active. Cell 0 is the check, cell 1 the column name
    ''' and cell 2 the alias. Checking a name already in the list replaces its entry (taking the
    ''' current alias) unless an entry named TIPPEDIDO plus "." plus the name exists, in which case
    ''' nothing changes. Unchecking removes every entry with that name.
    ''' </summary>
    Private Sub RadGridView1_CellValueChanged(sender As System.Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles RadGridView1.CellValueChanged
        Dim editor As RadCheckBoxEditor = TryCast(RadGridView1.ActiveEditor, RadCheckBoxEditor)
        If editor IsNot Nothing Then

            Dim isChecked As Boolean = Convert.ToBoolean(editor.Value)
            If isChecked = True Then
                If selectFields.Exists(Function(pair) pair.columnName.Equals(e.Row.Cells(1).Value.ToString())) Then
                    If selectFields.Exists(Function(pair) pair.columnName.Equals(String.Format("{0}.{1}", TIPPEDIDO, e.Row.Cells(1).Value.ToString()))) = False Then
                        selectFields.RemoveAll(Function(pair) pair.columnName.Equals(e.Row.Cells(1).Value.ToString()))
                        selectFields.Add(New ClassColumnName(RadGridView1.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridView1.Rows(e.RowIndex).Cells(2).Value.ToString()))
                    End If
                Else
                    selectFields.Add(New ClassColumnName(RadGridView1.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridView1.Rows(e.RowIndex).Cells(2).Value.ToString()))
                End If
            Else
                If selectFields.Exists(Function(pair) pair.columnName.Equals(e.Row.Cells(1).Value.ToString())) Then
                    selectFields.RemoveAll(Function(pair) pair.columnName.Equals(e.Row.Cells(1).Value.ToString()))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds "Select" plus each column name as it stands, adding " as [alias]" when the alias
    ''' differs, then appends FROM choosenTable. For example (Nome,Nome) and (Tel,telemovel) on
    ''' [Clientes] give "Select Nome,Tel as [telemovel] FROM [Clientes]".
    ''' </summary>
    Private Sub CreateSqlSelect(selectFields As List(Of ClassColumnName))
        selectCommand = "Select "
        For Each item As ClassColumnName In selectFields
            If item.columnName.Equals(item.columnAlias) Then
                selectCommand = String.Format("{0}{1},", selectCommand, item.columnName)
            Else

                selectCommand = String.Format("{0}{1} as [{2}],", selectCommand, item.columnName, item.columnAlias)
            End If

        Next
        ' Drops the trailing comma. With an empty list it drops the space after "Select" instead,
        ' giving "Select FROM [T]".
        selectCommand = selectCommand.Remove(selectCommand.Length - 1, 1)
        selectCommand = String.Format("{0} FROM {1}", selectCommand, choosenTable)
    End Sub

    ''' <summary>
    ''' Keeps at most one entry with the fixed alias "telemovel", pointing at the column named in
    ''' RadDropDownList4. Both branches add it, and the Exists test only decides whether the old
    ''' entry is removed first. If that column is also checked in the grid, it appears twice under
    ''' the two aliases.
    ''' </summary>
    Private Sub RadDropDownList4_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList4.SelectedIndexChanged
        If selectFields.Exists(Function(pair) pair.columnAlias.Equals("telemovel")) Then
            selectFields.RemoveAll(Function(pair) pair.columnAlias.Equals("telemovel"))
            selectFields.Add(New ClassColumnName(RadDropDownList4.Text, "telemovel"))
        Else
            selectFields.Add(New ClassColumnName(RadDropDownList4.Text, "telemovel"))
        End If


    End Sub

    Private Sub RadGridView1_CellValidating(sender As System.Object, e As Telerik.WinControls.UI.CellValidatingEventArgs) Handles RadGridView1.CellValidating

    End Sub

    Private Sub RadGridView1_CellValidated(sender As Object, e As Telerik.WinControls.UI.CellValidatedEventArgs) Handles RadGridView1.CellValidated
        RadGridView1_CellValidated_Gen(RadGridView1, e)

    End Sub
    ''' <summary>
    ''' Shared by both grids and runs after any cell is validated, so an edited alias also reaches
    ''' selectFields here. It follows the same add, replace and remove rules as the checkbox
    ''' handlers.
    ''' </summary>
    Private Sub RadGridView1_CellValidated_Gen(RadGridViewGen As Telerik.WinControls.UI.RadGridView, e As Telerik.WinControls.UI.CellValidatedEventArgs)

        Try
            ' Commits the pending edit so that cell 0 holds the new check state before it is read.
            RadGridViewGen.EndEdit()

            ' The check value is compared as text with "True". A Nothing value makes ToString
            ' throw, which lands in the Catch.
            If RadGridViewGen.Rows(e.RowIndex).Cells(0).Value.ToString.Equals(Boolean.TrueString) Then
                If selectFields.Exists(Function(pair) pair.columnName.Equals(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString())) Then
                    If selectFields.Exists(Function(pair) pair.columnName.Equals(String.Format("{0}.{1}", TIPPEDIDO, RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString()))) = False Then

                        selectFields.RemoveAll(Function(pair) pair.columnName.Equals(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString()))
                        selectFields.Add(New ClassColumnName(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridViewGen.Rows(e.RowIndex).Cells(2).Value.ToString()))
                    End If
                Else
                    selectFields.Add(New ClassColumnName(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridViewGen.Rows(e.RowIndex).Cells(2).Value.ToString()))

                End If
            Else

                If selectFields.Exists(Function(pair) pair.columnName.Equals(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString())) Then
                    selectFields.RemoveAll(Function(pair) pair.columnName.Equals(RadGridViewGen.Rows(e.RowIndex).Cells(1).Value.ToString()))
                End If
            End If

        Catch
            ' Any failure empties the grid, so the table must be chosen again to refill it.
            ' selectFields itself is not reset here.
            RadGridViewGen.Rows.Clear()
        End Try

    End Sub

    Private Sub RadGridView1_RowValidated(sender As System.Object, e As Telerik.WinControls.UI.RowValidatedEventArgs) Handles RadGridView1.RowValidated

    End Sub

    ''' <summary>
    ''' Lists the column names currently in selectFields so one can be mapped to the fixed alias.
    ''' GetFields is called on RadGridView1 before the list is read. A table must be chosen and at
    ''' least one field selected, otherwise a warning is shown and the list stays empty.
    ''' </summary>
    Private Sub RadDropDownList4_PopupOpening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList4.PopupOpening
        RadDropDownList4.Items.Clear()
        If RadDropDownList3.Text.Length > 0 Then
            GetFields(RadGridView1, selectFields)
            If selectFields.Count > 0 Then
                For Each item As ClassColumnName In selectFields
                    RadDropDownList4.Items.Add(item.columnName)
                Next

            Else
                MsgBox("Tem de seleccionar pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
            End If
        Else
            MsgBox("Tem de seleccionar primeiro a tabela e pelo menos 1 (um) campo da tabela acima.", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub

    ''' <summary>
    ''' Saves one line in the form "strConn[SEPARADOR]selectCommand[SEPARADOR]0". The file path is
    ''' userPathConfig joined directly to the name in RadTextBox1 plus ".cfg", so "Loja" becomes
    ''' userPathConfig + "Loja.cfg". The form closes only after a successful write; on error it
    ''' stays open.
    ''' </summary>
    Private Sub RadWizard1_Finish(sender As Object, e As System.EventArgs) Handles RadWizard1.Finish
        Try

            Dim stringBd As String = String.Format("{0}[SEPARADOR]{1}[SEPARADOR]0", strConn, selectCommand)
            ClassFile.FileClass.WriteConfigFile(String.Format("{0}{1}.cfg", userPathConfig, RadTextBox1.Text), stringBd)

            MsgBox(String.Format("As configurações da Base de Dados {0} foram guardadas com sucesso!", RadTextBox1.Text), MsgBoxStyle.Information, "Sucesso!")
            Me.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Critical, "Erro!")
        End Try

    End Sub


    ''' <summary>
    ''' Cancels the wizard's own back step and navigates by lastPage instead. It shows
    ''' Pages(lastPage), then sets lastPage to the page that the next Previous should show. Page 1
    ''' leads to 0, pages 2 to 9 lead to 1, and pages 10 to 15 lead to 2 to 7. For example, lastPage
    ''' 12 shows page 12 and the next Previous goes to page 4. Any value outside 1 to 15 leaves the
    ''' wizard where it is.
    ''' </summary>
    Private Sub RadWizard1_Previous(sender As System.Object, e As Telerik.WinControls.UI.WizardCancelEventArgs) Handles RadWizard1.Previous
        e.Cancel = True
        Select Case lastPage
            Case 1
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 0
            Case 2
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 3
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 4
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 5
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 6
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 7
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 8
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 9
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 1
            Case 10
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 2
            Case 11
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 3
            Case 12
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 4
            Case 13
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 5
            Case 14
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 6
            Case 15
                RadWizard1.SelectedPage = RadWizard1.Pages(lastPage)
                lastPage = 7
        End Select
    End Sub

    ''' <summary>
    ''' Needs a host (RadTextBox6) and a user (RadTextBox5); the password is optional. This
    ''' overwrites the shared strConn, which later queries and Finish use. Host "db1" with user
    ''' "app" and no password gives "Provider=MySQLProv; Data Source=db1; User ID = app;".
    ''' </summary>
    Private Sub RadDropDownList6_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList6.PopupOpening
        'MySQL DATABASE
        If RadTextBox6.Text.Length > 0 And RadTextBox5.Text.Length > 0 Then


            strConn = String.Format("Provider=MySQLProv; Data Source={0}; User ID = {1};", RadTextBox6.Text, RadTextBox5.Text)
            If RadTextBox2.Text.Length > 0 Then
                strConn = String.Format("{0}Password={1};", strConn, RadTextBox2.Text)
            End If


            Try
                RadDropDownList6.Items.Clear()

                ' SHOW DATABASES names its one column "Database".
                Dim dt As DataTable = GetData(strConn, "show databases")
                ' Errors leave the list already cleared and show no message.
                For Each row As DataRow In dt.Rows
                    RadDropDownList6.Items.Add(row(0).ToString())
                Next


            Catch ex As Exception
            End Try
        Else
            MsgBox("Tem de indicar os dados de ligação à base de dados MySQL primeiro.", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog keeps the path already in RadTextBox7.
    ''' </summary>
    Private Sub RadButton3_Click(sender As System.Object, e As System.EventArgs) Handles RadButton3.Click
        Dim result As DialogResult = OpenFileDialog1.ShowDialog
        If (result = DialogResult.OK) Then
            RadTextBox7.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Tests the workbook path with the ACE provider. HDR=YES reads the first row as column names,
    ''' and HDR=NO does not. The Extended Properties value is wrapped in double quotes because it
    ''' contains its own semicolons. The string is local to this method.
    ''' </summary>
    Private Sub RadButton4_Click(sender As System.Object, e As System.EventArgs) Handles RadButton4.Click
        If RadTextBox7.Text.Length > 0 Then
            Dim strExcelConn As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox7.Text
            If RadCheckBox1.Checked = True Then
                strExcelConn = strExcelConn & ";Extended Properties=" & Chr(34) & "Excel 12.0;HDR=YES" & Chr(34) & ";"
            Else
                strExcelConn = strExcelConn & ";Extended Properties=" & Chr(34) & "Excel 12.0;HDR=NO" & Chr(34) & ";"
            End If


            Try
                ' Using disposes the connection even when Open throws.
                Using conn As New System.Data.OleDb.OleDbConnection(strExcelConn)
                    conn.Open()
                    conn.Close()
                    MsgBox("Ligação realizada com sucesso!", MsgBoxStyle.Information, "Sucesso...")
                End Using
            Catch ex As Exception
                MsgBox("Erro na ligação!" & ex.Message, MsgBoxStyle.Information, "Erro...")
            End Try
        Else
            MsgBox("Tem de indicar primeiro o ficheiro excel!", MsgBoxStyle.Information, "Aviso...")
        End If
    End Sub


    ''' <summary>
    ''' If GetExcelSheetNames returns Nothing, the loop throws and the error is swallowed, leaving
    ''' the already cleared list empty.
    ''' </summary>
    Private Sub RadDropDownList7_PopupOpening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RadDropDownList7.PopupOpening
        Try
            Dim sheets As List(Of String)
            RadDropDownList7.Items.Clear()

            sheets = GetExcelSheetNames(strConn)
            For Each ft As String In sheets

                RadDropDownList7.Items.Add(ft)
            Next


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the table names from the OLE DB schema; for a workbook these are the sheet names,
    ''' typically with a trailing "$". It returns Nothing on any failure or a missing schema table,
    ''' and an empty list when there are no rows. Finally closes the connection after the return
    ''' value is set.
    ''' </summary>
    Private Function GetExcelSheetNames(ByVal connString As String) As List(Of String)
        Dim objConn As OleDb.OleDbConnection = Nothing
        Dim dt As DataTable = Nothing
        Dim names As List(Of String) = New List(Of String)
        Try


            ' Create connection object by using the preceding connection string.
            objConn = New OleDb.OleDbConnection(connString)
            ' Open connection with the database.
            objConn.Open()
            ' Get the data table containg the schema guid.
            dt = objConn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)

            If dt Is Nothing Then
                Return Nothing
            End If

            ' Add the sheet name to the list.
            For Each row As DataRow In dt.Rows
                names.Add(row("TABLE_NAME").ToString())

            Next

            Return names

        Catch ex As Exception
            Return Nothing
        Finally
            ' Clean up.
            If objConn IsNot Nothing Then
                objConn.Close()
                objConn.Dispose()
            End If
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs SELECT * only to learn the sheet's columns from the returned DataTable, so every row is
    ''' read but only column captions are used. For example "Sheet1$" gives "SELECT * FROM
    ''' [Sheet1$]".
    ''' </summary>
    Private Sub RadDropDownList7_SelectedIndexChanged(sender As System.Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles RadDropDownList7.SelectedIndexChanged
        choosenTable = String.Format("[{0}]", RadDropDownList7.Text.Replace("]", "]]"))
        Dim dt As DataTable = GetData(strConn, String.Format("SELECT * FROM [{0}]", RadDropDownList7.Text.Replace("]", "]]")))
        PreencherGrid(RadGridView2, dt)
    End Sub
    ''' <summary>
    ''' Adds one unchecked row per column, with the caption as both the name and the starting alias.
    ''' It then replaces selectFields, so choices made for the previous table are discarded.
    ''' </summary>
    Private Sub PreencherGrid(RadGridViewGen As Telerik.WinControls.UI.RadGridView, dt As DataTable)
        RadGridViewGen.Rows.Clear()

        For i As Integer = 0 To dt.Columns.Count - 1
            RadGridViewGen.Rows.Add(False, dt.Columns(i).Caption, dt.Columns(i).Caption)
        Next
        RadGridViewGen.MasterTemplate.BestFitColumns()
        RadGridViewGen.BeginEdit()
        selectFields = New List(Of ClassColumnName)
    End Sub
    ''' <summary>
    ''' The SQL Server variant of PreencherGrid: it takes one row per value in the "name" column
    ''' rather than one per DataTable column, and resets selectFields the same way.
    ''' </summary>
    Private Sub PreencherGridSQLServer(RadGridViewGen As Telerik.WinControls.UI.RadGridView, dt As DataTable)
        RadGridViewGen.Rows.Clear()

        For Each row As DataRow In dt.Rows
            RadGridViewGen.Rows.Add(False, row("name").ToString(), row("name").ToString())
        Next


        RadGridViewGen.MasterTemplate.BestFitColumns()
        RadGridViewGen.BeginEdit()
        selectFields = New List(Of ClassColumnName)
    End Sub

    Private Sub RadGridView2_CellValidated(sender As Object, e As Telerik.WinControls.UI.CellValidatedEventArgs) Handles RadGridView2.CellValidated
        RadGridView1_CellValidated_Gen(RadGridView2, e)
    End Sub

    ''' <summary>
    ''' Applies the same list rules as the RadGridView1 handler, reading cells through
    ''' Rows(e.RowIndex).
    ''' </summary>
    Private Sub RadGridView2_CellValueChanged(sender As System.Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles RadGridView2.CellValueChanged
        Dim editor As RadCheckBoxEditor = TryCast(RadGridView2.ActiveEditor, RadCheckBoxEditor)
        If editor IsNot Nothing Then
            Dim isChecked As Boolean = Convert.ToBoolean(editor.Value)
            If isChecked = True Then
                If selectFields.Exists(Function(pair) pair.columnName.Equals(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString())) Then
                    If selectFields.Exists(Function(pair) pair.columnName.Equals(String.Format("{0}.{1}", TIPPEDIDO, RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString()))) = False Then

                        selectFields.RemoveAll(Function(pair) pair.columnName.Equals(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString()))
                        selectFields.Add(New ClassColumnName(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridView2.Rows(e.RowIndex).Cells(2).Value.ToString()))
                    End If
                Else
                    selectFields.Add(New ClassColumnName(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString(), RadGridView2.Rows(e.RowIndex).Cells(2).Value.ToString()))
                End If
            Else
                If selectFields.Exists(Function(pair) pair.columnName.Equals(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString())) Then
                    selectFields.RemoveAll(Function(pair) pair.columnName.Equals(RadGridView2.Rows(e.RowIndex).Cells(1).Value.ToString()))
                End If
            End If
        End If
    End Sub
End Class
