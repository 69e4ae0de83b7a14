' Main window of an SMS client. At load it creates per-user message and connection folders under
' the working directory, copies any missing default .cfg and .sms files into them from that
' directory, fills the combo boxes and shows the balance fetched from the web service. Picking a
' connection runs its query (OLE DB first, then ODBC), binds the result to RadGridView1 behind a
' leading tick column, and rebuilds the tag list from the column names. Sending builds one
' tag-expanded message per ticked row and per extra typed number, checks the cost against the
' balance, and hands the list to the confirmation and sending dialogs. Handlers share lDB, lSM,
' the balance totalSms, the part count numeroSms and the insertion point selectTbPosition, while
' alterarJanela keeps settings from being saved until Load has finished.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.IO
Imports Telerik.WinControls.Data
Imports System.Data.Odbc
Imports Telerik.WinControls.UI
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class form_principal
    ''' <summary>
    ''' Receives the grid localization provider that is current just before
    ''' MyPortugueseLocalizationProvider is installed, both at load and on each connection change.
    ''' </summary>
    Private oldProvider As Telerik.WinControls.UI.Localization.RadGridLocalizationProvider
    Dim port As New SerialPort()
    Dim dt As New DataTable()
    ''' <summary>
    ''' Result of the last successful connection query; it feeds myBindingSource and is written back
    ''' through smsClass.UpdateDataSet each time a grid row validates.
    ''' </summary>
    Dim ds As New DataSet()
    ''' <summary>
    ''' Sits between ds and the grid; DataMember picks the first table of the query result.
    ''' </summary>
    Dim myBindingSource As New BindingSource()
    ''' <summary>
    ''' Runs the database queries and the write-back; its _temValores flag is read after a
    ''' connection change to decide which log line is written.
    ''' </summary>
    Dim smsClass As New IteSmsClass
    ''' <summary>
    ''' Set only by a user switch; it lets FormClosing close this window without ending the process.
    ''' </summary>
    Public muda_user As Boolean
    Dim carac As Integer
    ''' <summary>
    ''' Connection definitions parsed from the user's .cfg files; LoadSavedConfig clears and refills
    ''' it, and the configuration dialog gets and returns it.
    ''' </summary>
    Dim lDB As List(Of ClassConnection)
    ''' <summary>
    ''' Saved messages parsed from the user's .sms files, refilled by LoadSavedSms.
    ''' </summary>
    Dim lSM As List(Of SaveSms)
    ''' <summary>
    ''' Name that FindNome compares against, so it must be set just before lDB.Find.
    ''' </summary>
    Dim nomeDB As String = Nothing
    Dim arrayString() As String
    ''' <summary>
    ''' Web service client; it must be set before Load runs, because Load calls MensagemSistema,
    ''' which uses it straight away.
    ''' </summary>
    Public ifsmsws As ValrevoWebService.valrevoSoapClient
    Public idUser As Integer
    Public user As String
    ''' <summary>
    ''' Holds two things in turn: at load, the balance as text, which Load parses into totalSms;
    ''' after any edit of the message, the "(n sms)" label text built in tb_mensagem_TextChanged.
    ''' </summary>
    Public nSms As String
    Public cSms As Double
    ''' <summary>
    ''' Characters per SMS part for plain text, and also the MaxLength base of tb_mensagem; it must
    ''' be set before the form loads.
    ''' </summary>
    Public totalChar As Integer
    ''' <summary>
    ''' Characters per SMS part used when isSpecial finds one of listOfStrings in the text.
    ''' </summary>
    Public totalCharSpecial As Integer
    ''' <summary>
    ''' Compared case-insensitively with "SIM" at load; it must not be Nothing, since ToUpper is
    ''' called on it.
    ''' </summary>
    Public servicoSuspenso As String

    ''' <summary>
    ''' Substrings that switch a message to the special part size; it must be assigned before the
    ''' first text change, because isSpecial calls Any on it.
    ''' </summary>
    Public listOfStrings As List(Of String)
    ''' <summary>
    ''' Copies each .cfg file of appPathCfg into the user folder only when no file of that name
    ''' exists there, so a user's edited copy is never overwritten; userPathCfg must end with a
    ''' separator, because names are joined by concatenation.
    ''' </summary>
    Private Sub CheckForConfigFiles(ByVal userPathCfg As String, ByVal appPathCfg As String)
        Dim di As New IO.DirectoryInfo(appPathCfg)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.cfg")
        Dim fi As IO.FileInfo

        For Each fi In aryFi
            If IO.File.Exists(userPathCfg & fi.Name) = False Then
                fi.CopyTo(userPathCfg & fi.Name)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same rule as CheckForConfigFiles, for .sms files; both take their defaults from the
    ''' application directory that Load passes in.
    ''' </summary>
    Private Sub CheckForMsgFiles(ByVal userPathMensagem As String, ByVal appPathCfg As String)
        Dim di As New IO.DirectoryInfo(appPathCfg)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.sms")
        Dim fi As IO.FileInfo

        For Each fi In aryFi
            If IO.File.Exists(userPathMensagem & fi.Name) = False Then
                fi.CopyTo(userPathMensagem & fi.Name)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows or hides the progress bar and the number and status labels used while sending; Load
    ''' hides them.
    ''' </summary>
    Private Sub SendObject(ByVal isObjectsVisible As Boolean)
        Me.pbSend.Visible = isObjectsVisible
        Me.tlmLabel.Visible = isObjectsVisible
        Me.tlmNumber.Visible = isObjectsVisible
        Me.statLabel.Visible = isObjectsVisible
        Me.statusLog.Visible = isObjectsVisible
    End Sub

    ''' <summary>
    ''' Returns the last length characters and throws if length exceeds the string's length, which
    ''' is why callers pad with "0000" first: "0000" &amp; "5" is "00005", and its last 2 characters
    ''' are "05".
    ''' </summary>
    Private Function RightEX(ByVal param As String, ByVal length As Int32) As String

        Return param.Substring(param.Length - length, length)

    End Function

    ''' <summary>
    ''' Version text padded per field by Load and reused in the window title by updateStatusUserSms.
    ''' </summary>
    Dim versionActual As String

    ''' <summary>
    ''' False while Load sets the sender box and the form sizes itself, so those changes are not
    ''' written to My.Settings; Load turns it on once it is done.
    ''' </summary>
    Dim alterarJanela As Boolean = False

    ''' <summary>
    ''' Order matters here: the folders are created and filled before they are read, lDB and lSM
    ''' exist before the loaders clear them, and alterarJanela is set only once the sender name has
    ''' been filled.
    ''' </summary>
    Private Sub form_principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripStatusLabel1.Text = "0 Contatos - 0 Contatos Seleccionados"

        Me.logStatus.Text = ""
        SendObject(False)
        tb_mensagem.MaxLength = totalChar

        versionActual = My.Application.Info.Version.ToString
        Me.versionActual = String.Format("{0}.{1}.{2}.{3}", versionActual.Split("."c)(0), RightEX("0000" & versionActual.Split("."c)(1), 2), RightEX("0000" & versionActual.Split("."c)(2), 2), RightEX("0000" & versionActual.Split("."c)(3), 4))
        Me.Text = String.Format("VALREVO ({0})", versionActual)

        ' These are relative paths, resolved against the current directory, as is appPathConfig.
        ' The trailing separator is needed because file names are appended by plain concatenation.
        userPathMsg = IO.Path.Combine("calvedex", "valrevo", "mensagens") & IO.Path.DirectorySeparatorChar
        userPathConfig = IO.Path.Combine("calvedex", "valrevo", "config") & IO.Path.DirectorySeparatorChar

        appPathConfig = System.Environment.CurrentDirectory

        If Not System.IO.Directory.Exists(userPathMsg) Then
            System.IO.Directory.CreateDirectory(userPathMsg)
        End If
        If Not System.IO.Directory.Exists(userPathConfig) Then
            System.IO.Directory.CreateDirectory(userPathConfig)
        End If

        ' The copies must come before LoadSavedConfig and LoadSavedSms, which read only the user
        ' folders.
        CheckForConfigFiles(userPathConfig, appPathConfig)
        CheckForMsgFiles(userPathMsg, appPathConfig)

        Me.alterarJanela = False

        ' Default tag list shown before any connection is chosen; ComboBox1_SelectedIndexChanged
        ' rebuilds it with one tag per data column placed between the blank item and these date
        ' tags.
        Me.ComboBox9.Items.Add("")
        Me.ComboBox9.Items.Add("[ANO]")
        Me.ComboBox9.Items.Add("[ANO-1]")
        Me.ComboBox9.Items.Add("[ANO-1-MES-DIA]")
        Me.ComboBox9.Items.Add("[ANO-2]")
        Me.ComboBox9.Items.Add("[ANO-2-MES-DIA]")
        Me.ComboBox9.Items.Add("[ANO-3]")
        Me.ComboBox9.Items.Add("[ANO-3-MES-DIA]")
        Me.ComboBox9.Items.Add("[ANO-MES]")
        Me.ComboBox9.Items.Add("[ANO-MES-1]")
        Me.ComboBox9.Items.Add("[ANO-MES-1-DIA]")
        Me.ComboBox9.Items.Add("[ANO-MES-2]")
        Me.ComboBox9.Items.Add("[ANO-MES-2-DIA]")
        Me.ComboBox9.Items.Add("[ANO-MES-3]")
        Me.ComboBox9.Items.Add("[ANO-MES-3-DIA]")
        Me.ComboBox9.Items.Add("[ANO-MES-DIA]")
        Me.ComboBox9.Items.Add("[ANO-MES-DIA-1]")
        Me.ComboBox9.Items.Add("[ANO-MES-DIA-2]")
        Me.ComboBox9.Items.Add("[ANO-MES-DIA-3]")
        Me.ComboBox9.Items.Add("[DATA]")
        Me.ComboBox9.Items.Add("[DATAHORA]")
        Me.ComboBox9.Items.Add("[DIA]")
        Me.ComboBox9.Items.Add("[DIA-1]")
        Me.ComboBox9.Items.Add("[DIA-1-MES-ANO]")
        Me.ComboBox9.Items.Add("[DIA-2]")
        Me.ComboBox9.Items.Add("[DIA-2-MES-ANO]")
        Me.ComboBox9.Items.Add("[DIA-3]")
        Me.ComboBox9.Items.Add("[DIA-3-MES-ANO]")
        Me.ComboBox9.Items.Add("[DIA-MES-1-ANO]")
        Me.ComboBox9.Items.Add("[DIA-MES-2-ANO]")
        Me.ComboBox9.Items.Add("[DIA-MES-3-ANO]")
        Me.ComboBox9.Items.Add("[DIA-MES-ANO-1]")
        Me.ComboBox9.Items.Add("[DIA-MES-ANO-2]")
        Me.ComboBox9.Items.Add("[DIA-MES-ANO-3]")
        Me.ComboBox9.Items.Add("[HORA]")
        Me.ComboBox9.Items.Add("[MES]")
        Me.ComboBox9.Items.Add("[MES-1]")
        Me.ComboBox9.Items.Add("[MES-1-ANO]")
        Me.ComboBox9.Items.Add("[MES-2]")
        Me.ComboBox9.Items.Add("[MES-2-ANO]")
        Me.ComboBox9.Items.Add("[MES-3]")
        Me.ComboBox9.Items.Add("[MES-3-ANO]")
        Me.ComboBox9.Items.Add("[MES-ANO]")

        ReDim arrayString(8)

        ' Both lists are created here, before LoadSavedSms and LoadSavedConfig call Clear on them.
        lDB = New List(Of ClassConnection)
        lSM = New List(Of SaveSms)

        muda_user = False
        LoadSavedSms()

        Me.tb_nome_envio.Text = My.Settings.remetente
        ' An empty saved sender, or one equal to the default literal, is replaced by the logged-in
        ' user's name; alterarJanela is still false, so this is not saved back.
        If Me.tb_nome_envio.Text = "valrevo" Or Me.tb_nome_envio.Text = "" Then
            Me.tb_nome_envio.Text = Me.user
        End If
        ' If nSms does not parse, the balance stays 0 and the status label is left unchanged.
        Try
            Me.totalSms = Integer.Parse(Me.nSms)
            updateStatusUserSms(Me.user, Me.totalSms)
        Catch ex As Exception

        End Try

        Try
            ' Errors while reading the connection files are dropped here; per-file errors are
            ' already dropped inside.
            LoadSavedConfig()
        Catch ex As Exception

        End Try

        ' From here on, changes to the sender name and the window size are saved to My.Settings.
        alterarJanela = True

        Try

            oldProvider = Telerik.WinControls.Localization.LocalizationProvider(Of Telerik.WinControls.UI.Localization.RadGridLocalizationProvider).CurrentProvider
            Telerik.WinControls.Localization.LocalizationProvider(Of Telerik.WinControls.UI.Localization.RadGridLocalizationProvider).CurrentProvider = New MyPortugueseLocalizationProvider()
            Me.RadGridView1.TableElement.UpdateView()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.OkOnly, "Erro...")
        End Try

        ' When suspended, the form still opens, but the send and cancel buttons stay disabled.
        If Me.servicoSuspenso.ToUpper.Equals("SIM") Then
            Me.btEnviar.Enabled = False
            Me.btCancelar.Enabled = False
            MsgBox("O seu serviço foi suspenso", MsgBoxStyle.Critical, "Serviço suspenso...")
        End If

        ' Blocks the load until the web service answers and every pending notice has been shown.
        MensagemSistema()

    End Sub

    ''' <summary>
    ''' Fetches the user's pending notices and shows each one, with column cmp_valor31 as text and
    ''' cmp_valor2 as title; after each OK it reports the current time through setUserMsg. The
    ''' VerificarMsgSistema timer runs it again, so notices can show up while the user works.
    ''' </summary>
    Private Sub MensagemSistema()
        Dim dt As DataTable
        dt = Me.ifsmsws.getUserMsg(idUser.ToString)

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                Dim q As MsgBoxResult = MsgBox(row("cmp_valor31").ToString, MsgBoxStyle.OkOnly, row("cmp_valor2").ToString)
                If q = MsgBoxResult.Ok Then
                    ifsmsws.setUserMsg(idUser.ToString, Date.Now)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The label and title use "sms" for exactly 1 and "sms's" for 0 or more than 1, so a user with
    ''' 3 gets "(3 sms's)"; the title keeps the padded version before the user part.
    ''' </summary>
    Private Sub updateStatusUserSms(ByVal username As String, ByVal nSmsUser As Integer)
        Dim plural As String = "sms"
        If nSmsUser = 0 Or nSmsUser > 1 Then
            plural = "sms's"
        End If
        Dim userNsms As String = String.Format("{0} ({1} {2})", username, nSmsUser, plural)
        Me.UserAndSmsLabel.Text = userNsms
        Me.Text = String.Format("VALREVO ({0}) - {1}", versionActual, userNsms)
    End Sub

    ''' <summary>
    ''' Puts the newest line at the top, prefixed with the current date and time, above everything
    ''' already in the log form's text box.
    ''' </summary>
    Private Sub r_Logs(ByVal msg As String)
        Dim currText As String = logs.log.Text
        logs.log.Text = ""
        currText = String.Format("{0} - {1}{2}{3}", DateTime.Now.ToString, msg, System.Environment.NewLine, currText)
        logs.log.Text = currText
    End Sub

    ''' <summary>
    ''' The message and config paths end with a separator once Load has set them, because file names
    ''' are added by concatenation.
    ''' </summary>
    Dim appPathConfig As String = "", userPathConfig As String = "", userPathMsg As String = ""

    ''' <summary>
    ''' Character index in tb_mensagem where the next tag goes; it follows the caret on click and
    ''' key-up and moves past each inserted tag.
    ''' </summary>
    Dim selectTbPosition As Integer = 0

    ''' <summary>
    ''' The dialog edits the shared list, which is taken back afterwards; LoadSavedConfig then
    ''' clears and refills that same list from the .cfg files, so the files decide what ComboBox1
    ''' ends up showing.
    ''' </summary>
    Private Sub ConfigurarBaseDeDadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        config.lDB = lDB
        config.userPathConfig = userPathConfig
        config.ShowDialog()
        ' Under Mono a dialog that hides itself, as config does on Sair, leaves this window disabled.
        Me.Enabled = True
        lDB = config.lDB
        config.Dispose()

        LoadSavedConfig()
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem2.Click
        End
        Application.Exit()
        Application.ExitThread()
    End Sub

    ''' <summary>
    ''' When muda_user is set, the close goes through without ending the process, so the login
    ''' window shown by the user switch stays in use.
    ''' </summary>
    Private Sub form_principal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If muda_user = False Then
            logs.Close()
            End
            Application.Exit()
            Application.ExitThread()
        End If
    End Sub

    ''' <summary>
    ''' Shows the login form with focus on the password box and hides this window, which stays
    ''' loaded; muda_user marks the switch for FormClosing.
    ''' </summary>
    Private Sub MudarDeUtilizadorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MudarDeUtilizadorToolStripMenuItem.Click
        logs.Close()
        splash.Show()
        splash.tb_pwd.Focus()

        Me.Hide()
        muda_user = True
    End Sub
    ''' <summary>
    ''' totalSms is the balance from the service; totalSmsEnviar and numeroSms hold the part count
    ''' of the current template text.
    ''' </summary>
    Dim totalSms, totalSmsEnviar, numeroSms As Integer
    ''' <summary>
    ''' Message type passed with every ClassSmsSend; nothing shown here changes it from 1.
    ''' </summary>
    Dim tipoMsg As Integer = 1
    ''' <summary>
    ''' Recomputes the part count on every edit; numeroSms comes from the template text with its
    ''' tags unexpanded, and the send handler multiplies it by the recipient count to check the
    ''' balance.
    ''' </summary>
    Private Sub tb_mensagem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_mensagem.TextChanged

        totalSmsEnviar = GetTotalSms(Me.tb_mensagem.Text)

        If (totalSmsEnviar = 1) Then
            Me.nSms = "(" + totalSmsEnviar.ToString() + " sms)"
            numeroSms = totalSmsEnviar
        Else
            Me.nSms = "(" + totalSmsEnviar.ToString() + " sms's)"
            numeroSms = totalSmsEnviar
        End If

        Me.Label4.Text = Me.tb_mensagem.Text.Length.ToString + " " + Me.nSms
    End Sub

    Private Function DiscountTags(ByVal txtSms As String) As Integer
    End Function

    ''' <summary>
    ''' Counts parts by subtracting totalChar until nothing is left, which gives the rounded-up
    ''' quotient: 161 characters at 160 gives 1 after one pass and a negative value after two, so 2.
    ''' totalChar must be positive, or the loop does not end. Only GetSmsParts calls this overload.
    ''' </summary>
    Private Function GetTotalSms(ByVal txtSms As String, ByVal totalChar As Integer) As Integer
        Dim msgLenght As Integer
        Dim totalSms As Integer

        msgLenght = txtSms.Length
        totalSms = 0

        If msgLenght <= 0 Then
            totalSms = 0
            Return totalSms
        End If

        While msgLenght > 0

            msgLenght = msgLenght - totalChar

            totalSms = totalSms + 1

        End While

        Return totalSms
    End Function

    ''' <summary>
    ''' Ctrl+L toggles the log window; after it is shown, focus goes back here so typing continues
    ''' in this form.
    ''' </summary>
    Private Sub form_principal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.L Then
            If logs.Visible = True Then
                logs.Hide()
            Else
                logs.Show()
                Me.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reads a string value from a fixed key under HKEY_CURRENT_USER, with the name upper-cased. It
    ''' returns Nothing when the key or the value is missing, and also when the value is not a
    ''' string, because DirectCast throws and the Catch turns that into Nothing.
    ''' </summary>
    Private Function Read(ByVal KeyName As String) As String
        Dim rk As RegistryKey = Registry.CurrentUser
        Dim sk1 As RegistryKey = rk.OpenSubKey("SOFTWARE\VB and VBA Program Settings\MANUT\ALNOREX")
        Dim strval As String

        'If Key not exist the function exit
        If sk1 Is Nothing Then
            Return Nothing
        End If
        Try
            'If Key exist
            'Get the KeyValue
            strval = DirectCast(sk1.GetValue(KeyName.ToUpper), String)
        Catch ex As Exception
            'If KeyValue not exist
            strval = Nothing
        End Try
        'Return the KeyValue
        Return strval
    End Function

    ''' <summary>
    ''' Case-sensitive String.Replace; a Nothing replacement removes each match, so a missing
    ''' registry path simply drops its placeholder.
    ''' </summary>
    Private Function ReplaceOnStr(ByVal strTextToReplace As String, ByVal oldTxtRep As String, ByVal newTxtRep As String) As String
        Return strTextToReplace.Replace(oldTxtRep, newTxtRep)
    End Function

    ''' <summary>
    ''' The tick column goes in at index 0, which is why other code reads the tick from Cells(0) and
    ''' counts data columns from 1.
    ''' </summary>
    Private Sub CreateUnboundCheckBoxColumn()
        Dim selectColumn As CustomCheckBoxColumn = New CustomCheckBoxColumn()
        selectColumn.Name = "Select"
        selectColumn.HeaderText = "All"
        selectColumn.ReadOnly = False
        Me.RadGridView1.Columns.Insert(0, selectColumn)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Try
            ' Removes the previous tick column and data columns so that a new query starts from an
            ' empty grid; any error here is ignored.
            Me.RadGridView1.Columns.Clear()
        Catch ex As Exception

        End Try

        nomeDB = Me.ComboBox1.Text

        ' The blank first item never matches, because loaded names always have a name part before
        ' the extension, so choosing it only clears the grid.
        Dim selectDb As ClassConnection = lDB.Find(AddressOf FindNome)

        If selectDb IsNot Nothing Then
            Try
                Me.isODBC = False
                ' The two bracketed placeholders in the stored connection string are filled in,
                ' the second with the registry value "path"; OLE DB is tried first, and any
                ' exception falls through to ODBC with the same string and query.
                ds = smsClass.ligarbd(ReplaceOnStr(ReplaceOnStr(selectDb.Connection, "[ALNOREX]", "<DB_PASSWORD>"), "[IFFIREPATH]", Read("path")), selectDb.Query)
                Me.myBindingSource.DataSource = ds
                Me.myBindingSource.DataMember = ds.Tables(0).TableName
            Catch ex As Exception
                Try
                    Me.isODBC = True
                    ds = smsClass.ligarbdODBC(ReplaceOnStr(ReplaceOnStr(selectDb.Connection, "[ALNOREX]", "<DB_PASSWORD>"), "[IFFIREPATH]", Read("path")), selectDb.Query)
                    Me.myBindingSource.DataSource = ds
                    Me.myBindingSource.DataMember = ds.Tables(0).TableName
                Catch ex2 As Exception
                    ' When both drivers fail, both messages are shown and the binding source gets
                    ' an empty data source, so the grid shows no rows.
                    MsgBox(String.Format("Erro1: {0}{1}{1}Erro2: {2}", ex.Message, System.Environment.NewLine, ex2.Message), MsgBoxStyle.OkOnly, "Erro...")
                    Me.myBindingSource.DataSource = ""
                End Try
            End Try

            Me.RadGridView1.DataSource = Me.myBindingSource

            ' Editable connections allow adding rows at the bottom, deleting and editing, with the
            ' id columns hidden; the edits go back to the database through RowValidated.
            If selectDb.isEditable = True Then
                Me.RadGridView1.BeginEditMode = Telerik.WinControls.RadGridViewBeginEditMode.BeginEditOnKeystrokeOrF2
                Me.RadGridView1.MasterTemplate.AddNewRowPosition = Telerik.WinControls.UI.SystemRowPosition.Bottom
                Me.RadGridView1.AllowAddNewRow = True
                Me.RadGridView1.AllowDeleteRow = True
                Me.RadGridView1.AllowEditRow = True

                Me.RadGridView1.Columns.Item("ID").IsVisible = False
                Me.RadGridView1.Columns.Item("id").IsVisible = False
            Else
                ' Editing stays allowed so the tick column works, while the loop below makes every
                ' data column read-only.
                RadGridView1.AllowAddNewRow = False
                RadGridView1.AllowDeleteRow = False
                RadGridView1.AllowEditRow = True
            End If

            CreateUnboundCheckBoxColumn()

            Dim Contador As Integer
            Contador = Me.RadGridView1.ColumnCount
            ' Starts at 1 to skip the tick column, which must stay editable.
            For i As Integer = 1 To Contador - 1
                If selectDb.isEditable = True Then
                    Me.RadGridView1.Columns(i).ReadOnly = False
                Else
                    Me.RadGridView1.Columns(i).ReadOnly = True
                End If
            Next

            ' Only a successful query enables sending and the message box; a failure logs an error
            ' and leaves them as they were.
            If smsClass._temValores = True Then
                r_Logs("Ligado com sucesso à base de dados")
                Me.EnviarToolStripMenuItem.Enabled = True
                Me.tb_mensagem.Enabled = True
            Else
                r_Logs("Erro ao ligar à base de dados")
            End If

            Me.ComboBox9.Items.Clear()
            Me.ComboBox9.Items.Add("")

            ' d skips index 0, the tick column, so each data column becomes a tag "[name]" placed
            ' after the blank item and before the date tags.
            Dim d As Integer = 0
            For Each col As GridViewDataColumn In Me.RadGridView1.Columns
                If d > 0 Then
                    Me.ComboBox9.Items.Add("[" & col.Name & "]")
                End If
                d = d + 1
            Next

            Me.ComboBox9.Items.Add("[ANO]")
            Me.ComboBox9.Items.Add("[ANO-1]")
            Me.ComboBox9.Items.Add("[ANO-1-MES-DIA]")
            Me.ComboBox9.Items.Add("[ANO-2]")
            Me.ComboBox9.Items.Add("[ANO-2-MES-DIA]")
            Me.ComboBox9.Items.Add("[ANO-3]")
            Me.ComboBox9.Items.Add("[ANO-3-MES-DIA]")
            Me.ComboBox9.Items.Add("[ANO-MES]")
            Me.ComboBox9.Items.Add("[ANO-MES-1]")
            Me.ComboBox9.Items.Add("[ANO-MES-1-DIA]")
            Me.ComboBox9.Items.Add("[ANO-MES-2]")
            Me.ComboBox9.Items.Add("[ANO-MES-2-DIA]")
            Me.ComboBox9.Items.Add("[ANO-MES-3]")
            Me.ComboBox9.Items.Add("[ANO-MES-3-DIA]")
            Me.ComboBox9.Items.Add("[ANO-MES-DIA]")
            Me.ComboBox9.Items.Add("[ANO-MES-DIA-1]")
            Me.ComboBox9.Items.Add("[ANO-MES-DIA-2]")
            Me.ComboBox9.Items.Add("[ANO-MES-DIA-3]")
            Me.ComboBox9.Items.Add("[DATA]")
            Me.ComboBox9.Items.Add("[DATAHORA]")
            Me.ComboBox9.Items.Add("[DIA]")
            Me.ComboBox9.Items.Add("[DIA-1]")
            Me.ComboBox9.Items.Add("[DIA-1-MES-ANO]")
            Me.ComboBox9.Items.Add("[DIA-2]")
            Me.ComboBox9.Items.Add("[DIA-2-MES-ANO]")
            Me.ComboBox9.Items.Add("[DIA-3]")
            Me.ComboBox9.Items.Add("[DIA-3-MES-ANO]")
            Me.ComboBox9.Items.Add("[DIA-MES-1-ANO]")
            Me.ComboBox9.Items.Add("[DIA-MES-2-ANO]")
            Me.ComboBox9.Items.Add("[DIA-MES-3-ANO]")
            Me.ComboBox9.Items.Add("[DIA-MES-ANO-1]")
            Me.ComboBox9.Items.Add("[DIA-MES-ANO-2]")
            Me.ComboBox9.Items.Add("[DIA-MES-ANO-3]")
            Me.ComboBox9.Items.Add("[HORA]")
            Me.ComboBox9.Items.Add("[MES]")
            Me.ComboBox9.Items.Add("[MES-1]")
            Me.ComboBox9.Items.Add("[MES-1-ANO]")
            Me.ComboBox9.Items.Add("[MES-2]")
            Me.ComboBox9.Items.Add("[MES-2-ANO]")
            Me.ComboBox9.Items.Add("[MES-3]")
            Me.ComboBox9.Items.Add("[MES-3-ANO]")
            Me.ComboBox9.Items.Add("[MES-ANO]")

            Try

                oldProvider = Telerik.WinControls.Localization.LocalizationProvider(Of Telerik.WinControls.UI.Localization.RadGridLocalizationProvider).CurrentProvider
                Telerik.WinControls.Localization.LocalizationProvider(Of Telerik.WinControls.UI.Localization.RadGridLocalizationProvider).CurrentProvider = New MyPortugueseLocalizationProvider()
                Me.RadGridView1.TableElement.UpdateView()
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message, MsgBoxStyle.OkOnly, "Erro...")
            End Try

            ' Refreshes the contact counts for the new rows.
            SetDataCount()

        End If
    End Sub
    Dim isODBC As Boolean
    Dim da As OleDbDataAdapter
    Dim daO As OdbcDataAdapter
    ''' <summary>
    ''' Predicate for lDB.Find; nomeDB must hold the chosen name beforehand.
    ''' </summary>
    Private Function FindNome(ByVal ligacao As ClassConnection) As Boolean
        If ligacao.Nome = nomeDB Then
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Picks totalCharSpecial when isSpecial matches, else totalChar, then computes (length + size
    ''' - 1) / size as a Double and keeps the text before the decimal separator to get the
    ''' rounded-up part count. The added ".0" ensures a separator exists and the comma replace
    ''' covers cultures that write one: 170 characters at 160 gives 329/160 = 2.05625, so 2; 0
    ''' characters gives 0.99375, so 0. A size of 0 yields a non-numeric quotient, and Integer.Parse
    ''' throws.
    ''' </summary>
    Private Function GetTotalSms(ByVal mensagem As String) As Integer

        Dim isEspecial As Boolean = isSpecial(mensagem)
        Dim totChr As Integer = 0
        If isEspecial Then
            totChr = Me.totalCharSpecial
        Else
            totChr = Me.totalChar
        End If

        Dim str As String = (((mensagem.Length + totChr) - 1) / totChr).ToString + ".0"
        str = str.Replace(",", ".")
        str = str.Split("."c)(0)

        Return Integer.Parse(str)
    End Function

    Private Sub EnviarToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnviar.Click
        Dim dtSms As DataTable

        dtSms = New DataTable("smsTotalTable")
        Dim row As DataRow
        Dim col1, col2, col3 As DataColumn

        col1 = New DataColumn
        col1.DataType = GetType(System.String)
        col1.ColumnName = "tlm"
        col1.Caption = "Telemóvel"

        col2 = New DataColumn
        col2.DataType = GetType(System.String)
        col2.ColumnName = "sms"
        col2.Caption = "Mensagem"

        col3 = New DataColumn
        col3.DataType = GetType(System.UInt32)
        col3.ColumnName = "tSms"
        col3.Caption = "Total SMS"

        'Add columns to DataTable
        dtSms.Columns.Add(col1)
        dtSms.Columns.Add(col2)
        dtSms.Columns.Add(col3)

        ' Commits a pending tick edit so the loop reads current values.
        Me.RadGridView1.EndEdit()

        Dim lNumbers As List(Of ClassSmsSend.ClassSmsSend) = New List(Of ClassSmsSend.ClassSmsSend)
        Dim lNumbersError As List(Of String) = New List(Of String)

        If tb_mensagem.Text.Length > 0 Then
            For i = 0 To Me.RadGridView1.RowCount - 1
                If Me.RadGridView1.Rows.Item(i).Cells.Item(0).Value = True Then
                    ' Rows need a "telemovel" column, and numbers of 8 characters or fewer are
                    ' skipped without a message.
                    If Me.RadGridView1.Rows.Item(i).Cells.Item("telemovel").Value.ToString.Length > 8 Then
                        row = dtSms.NewRow
                        ' Each row gets its own tag-expanded text, and the preview table stores
                        ' that text with its own part count.
                        Dim smsText As String = TagClass.ReplaceTag(tb_mensagem.Text, True, i, RadGridView1, True)
                        lNumbers.Add(New ClassSmsSend.ClassSmsSend(Me.RadGridView1.Rows.Item(i).Cells.Item("telemovel").Value.ToString, smsText, tipoMsg))
                        row("tlm") = Me.RadGridView1.Rows.Item(i).Cells.Item("telemovel").Value.ToString
                        row("sms") = smsText
                        row("tSms") = GetTotalSms(smsText)
                        dtSms.Rows.Add(row)
                    End If
                End If
            Next

            ' Semicolons and bars act as commas and spaces are removed: "111 222 333;444|" gives
            ' "111222333", "444" and an empty piece, which is skipped; these numbers get no length
            ' check.
            Dim a As String = Me.tb_outros_contactos.Text.Replace(";", ",").Replace("|", ",").Replace(" ", "")
            Dim arr As String() = a.Split(","c)

            If arr.Length > 0 Then
                For b = 0 To arr.Length - 1
                    If arr(b) <> "" Or arr(b) <> Nothing Then
                        row = dtSms.NewRow
                        Dim smsText As String = TagClass.ReplaceTag(tb_mensagem.Text, True, b, RadGridView1, False)
                        lNumbers.Add(New ClassSmsSend.ClassSmsSend(arr(b), smsText, tipoMsg))
                        row("tlm") = arr(b)
                        row("sms") = smsText
                        row("tSms") = GetTotalSms(smsText)
                        dtSms.Rows.Add(row)
                    End If
                Next
            End If

            If lNumbers.Count = 0 Then
                MsgBox("Tem de seleccionar pelo menos um contacto para enviar!", MsgBoxStyle.Information, "Aviso...")
                Return
            End If

            ' Cost is the template's part count times the recipients: 2 parts to 3 recipients
            ' needs a balance of at least 6. Expanded tags can change the real lengths, which only
            ' the preview column shows.
            Dim vlrSmsDescontar As Integer = Me.numeroSms * lNumbers.Count
            If vlrSmsDescontar <= Me.totalSms Then

                ' The preview dialog receives the table, and its enviar flag decides whether the
                ' sending dialog opens.
                FormTotalSMS.dt = dtSms
                FormTotalSMS.ShowDialog()
                If FormTotalSMS.enviar = True Then
                    ' The sender name is cut to its first 11 characters.
                    EnviarSms.remetente = If(tb_nome_envio.Text.Length > 11, tb_nome_envio.Text.Substring(0, 11), tb_nome_envio.Text)
                    EnviarSms.lNumbers = lNumbers
                    EnviarSms.ifsmsws = ifsmsws
                    EnviarSms.nSmsAdescontar = numeroSms
                    EnviarSms.idUser = idUser
                    EnviarSms.mensagem = tb_mensagem.Text
                    EnviarSms.username = Me.user

                    EnviarSms.ShowDialog()
                Else
                    MsgBox("Optou por não enviar a(s) Mensagem(ens).", MsgBoxStyle.Information, "Informação...")
                End If
                FormTotalSMS.Dispose()
                ' The balance is refreshed from the service whether or not anything was sent.
                getSaldo()
            Else
                If vlrSmsDescontar = 1 Then
                    MsgBox(String.Format("Não tem saldo suficiente para enviar a sms desejadas!{0}Efectue um carregamento primeiro!", System.Environment.NewLine), MsgBoxStyle.OkOnly, "Saldo Insuficiente...")
                Else
                    MsgBox(String.Format("Não tem saldo suficiente para enviar as {0} sms's desejadas!{1}Efectue um carregamento primeiro!", vlrSmsDescontar, System.Environment.NewLine), MsgBoxStyle.OkOnly, "Saldo Insuficiente...")
                End If
            End If

        Else
            MsgBox("Não é permitido enviar mensagens em branco!", MsgBoxStyle.Information, "Aviso...")
        End If

    End Sub

    Private Sub SendingSMS(ByVal lNumbers As List(Of ClassSmsSend.ClassSmsSend), ByVal nSmsAdescontar As Integer)

    End Sub


    ''' <summary>
    ''' Sends each number longer than 8 characters one at a time through the blocking web service
    ''' call, with DoEvents so that the number and status labels repaint. The progress bar starts at
    ''' 1 and gains 1 per send, so its Maximum must be at least the number of sends plus 1.
    ''' </summary>
    Private Sub StartSending(ByVal lNumbers As List(Of ClassSmsSend.ClassSmsSend), ByVal nSmsAdescontar As Integer)

        Dim remetente As String = ""

        If tb_nome_envio.Text.Length > 11 Then
            remetente = tb_nome_envio.Text.Substring(0, 11)
        Else
            remetente = tb_nome_envio.Text
        End If

        pbSend.Value = 1

        Dim msgOut As String = ""

        For Each mbs As ClassSmsSend.ClassSmsSend In lNumbers
            If mbs.Numero.Length > 8 Then
                Me.pbSend.Value += 1
                Me.tlmNumber.Text = mbs.Numero
                Me.statusLog.Text = "A enviar..."

                Application.DoEvents()
                msgOut = ifsmsws.enviar(Encrypt.getTextEncrypted(Me.user, Me.idUser.ToString), mbs.Numero, nSmsAdescontar.ToString, remetente, mbs.Mensagem, mbs.TipoMensagem)
                Me.statusLog.Text = msgOut
                Application.DoEvents()
            End If
        Next


        Me.pbSend.Value = Me.pbSend.Maximum
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Splits text into chunks of tamanhoString by inserting "#123#" at the limit and splitting on
    ''' '#': piece 0 is the chunk, piece 1 is "123" and piece 2 is the rest, so the text itself must
    ''' not contain '#'. For 350 characters at 160, t is 3 and u is 480; the loop takes 160 and 160,
    ''' d reaches 480, and the last 30 are added after it. Text needs at least one character,
    ''' because with u = 0 the loop has no stop value.
    ''' </summary>
    Private Function GetSmsParts(ByVal txtSms As String, ByVal tamanhoString As Integer) As List(Of String)
        Dim lString As List(Of String) = New List(Of String)
        Dim d As Integer
        Dim t As Integer = GetTotalSms(txtSms, tamanhoString)
        Dim u As Integer = (t * tamanhoString)
        d = tamanhoString
        Do While d <> u
            If txtSms.Length > tamanhoString Then
                txtSms = txtSms.Insert(tamanhoString, "#123#")
                Dim a As String() = txtSms.Split("#"c)
                lString.Add(a(0))
                txtSms = a(2)
            Else
                lString.Add(txtSms)
            End If
            d = d + tamanhoString
        Loop
        lString.Add(txtSms)

        Return lString

    End Function



    ''' <summary>
    ''' Passes the session data, including the unit price cSms, to the top-up dialog.
    ''' </summary>
    Private Sub Csms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        CarregarSms.idUser = Me.idUser
        CarregarSms.ifsmsws = Me.ifsmsws
        CarregarSms.username = Me.user
        CarregarSms.cSms = Me.cSms
        CarregarSms.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each tick asks the service for the balance; a reply that is not an integer makes
    ''' Integer.Parse throw inside this handler.
    ''' </summary>
    Private Sub checkSaldo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkSaldo.Tick
        getSaldo()
    End Sub

    Private Sub getSaldo()
        Me.totalSms = Integer.Parse(ifsmsws.GetSaldo(idUser.ToString))
        Me.updateStatusUserSms(Me.user, Me.totalSms)
    End Sub

    ''' <summary>
    ''' The password dialog gets the user name and the service client.
    ''' </summary>
    Private Sub Apass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarPasswordToolStripMenuItem.Click
        AlterarPassword.user = Me.user
        AlterarPassword.ifsmsws = Me.ifsmsws
        AlterarPassword.ShowDialog()
    End Sub

    ''' <summary>
    ''' DoEvents lets the wait cursor and status text paint before the modal history dialog blocks.
    ''' </summary>
    Private Sub Hsms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistóricoDeSMSToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        StatusBar("A Carregar Histórico...")
        Application.DoEvents()

        HistoricoSMS.ifsmsws = Me.ifsmsws
        HistoricoSMS.idUser = Me.idUser.ToString
        HistoricoSMS.ShowDialog()

        Me.Cursor = Cursors.Default
        StatusBar("")
    End Sub

    ''' <summary>
    ''' After load, every change to the sender name is saved at once.
    ''' </summary>
    Private Sub tb_nome_envio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_nome_envio.TextChanged
        If alterarJanela Then
            My.Settings.remetente = Me.tb_nome_envio.Text
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' After load, every size change saves the width and height as strings.
    ''' </summary>
    Private Sub form_principal_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If alterarJanela Then
            My.Settings.janelaWidth = Me.Size.Width.ToString
            My.Settings.janelaHeight = Me.Size.Height.ToString
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Inserts the chosen tag at selectTbPosition with a trailing space, and with a leading space
    ''' unless the text before it is empty or ends in a space. With "Ola" and the caret at 3,
    ''' "[DIA]" gives "Ola [DIA] ", and the new position is IndexOf("[DIA] ", 3) = 4, plus 5, plus 1
    ''' = 10, the end of the text.
    ''' </summary>
    Private Sub Atag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Me.ComboBox9.Text.Length > 0 Then
            Dim posicao As Integer = selectTbPosition

            Me.tb_mensagem.Select(0, posicao)
            Dim valueToCheckSpace As String = Me.tb_mensagem.Text.Remove(posicao, (Me.tb_mensagem.Text.Length - posicao))

            If valueToCheckSpace.EndsWith(" ") Or valueToCheckSpace = "" Or valueToCheckSpace = Nothing Then
                tb_mensagem.Text = tb_mensagem.Text.Insert(posicao, Me.ComboBox9.Text & " ")
            Else
                tb_mensagem.Text = tb_mensagem.Text.Insert(posicao, " " & Me.ComboBox9.Text & " ")
            End If

            ' Setting Text moves the caret to the start, so the position kept is the one just after
            ' the tag, where the next tag goes.
            selectTbPosition = Me.tb_mensagem.Text.IndexOf(Me.ComboBox9.Text & " ", posicao) + Me.ComboBox9.Text.Length + 1

        Else
            MsgBox("Tem de seleccionar primeiro uma TAG.", MsgBoxStyle.Critical, "Aviso")
        End If
    End Sub

    ''' <summary>
    ''' Handles both click and key-up, so the insertion point follows the caret however it moves.
    ''' </summary>
    Private Sub tb_mensagem_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_mensagem.MouseClick, tb_mensagem.KeyUp
        selectTbPosition = Me.tb_mensagem.SelectionStart
    End Sub

    Private Sub tb_mensagem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_mensagem.KeyDown
        ' A box whose text wraps may stop short of its MaxLength (seen under Mono): until the text
        ' holds totalChar characters, its wrapped lines are added to the limit for the next key.
        Me.tb_mensagem.MaxLength = totalChar + If(Me.tb_mensagem.Text.Length < totalChar, Me.tb_mensagem.GetLineFromCharIndex(Me.tb_mensagem.TextLength), 0)
        ' The notice appears on each key press once the text is exactly totalChar characters long.
        If Me.tb_mensagem.Text.Length = totalChar Then
            MsgBox(String.Format("Não é possível adicionar mais do que {0}!", totalChar), MsgBoxStyle.Information, "Aviso")
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list after saving so that a new name shows up.
    ''' </summary>
    Private Sub GravarSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        GravarSms()
        LoadSavedSms()
    End Sub

    Private Function ReplaceString(ByVal strToReplace As String, ByVal oldString As String, ByVal newString As String) As String

        Return strToReplace.Replace(oldString, newString)

    End Function

    ''' <summary>
    ''' Asks for a name, prefilled from the current selection, and writes the text to userPathMsg
    ''' plus that name and ".sms". An existing file is either replaced (deleted, then written) or,
    ''' if declined, a new name can be chosen by running this method again. Setting the selection
    ''' back to the blank item clears tb_mensagem through SelectedIndexChanged whenever a saved
    ''' message had been selected.
    ''' </summary>
    Private Sub GravarSms()
        NomeMensagem.nomeSms = Me.ToolStripComboBox1.Text

        NomeMensagem.ShowDialog()
        If NomeMensagem.gravar Then
            If System.IO.File.Exists(String.Format("{0}{1}.sms", userPathMsg, NomeMensagem.nomeSms)) Then
                Try
                    Dim ja As MsgBoxResult = MsgBox("Já existe uma Sms guardada com o mesmo nome! Deseja substituir?", MsgBoxStyle.YesNo, "Aviso")
                    If ja = vbYes Then
                        System.IO.File.Delete(String.Format("{0}{1}.sms", userPathMsg, NomeMensagem.nomeSms))
                        FileClass.WriteConfigFile(String.Format("{0}{1}.sms", userPathMsg, NomeMensagem.nomeSms), Me.tb_mensagem.Text)
                    Else
                        Dim contSms = MsgBox("Deseja atribuir novo nome?", MsgBoxStyle.YesNo, "Aviso")
                        If (contSms = vbYes) Then
                            GravarSms()
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(String.Format("Erro: {0}", ex.Message), MsgBoxStyle.Critical, "Erro")
                End Try
            Else
                FileClass.WriteConfigFile(String.Format("{0}{1}.sms", userPathMsg, NomeMensagem.nomeSms), Me.tb_mensagem.Text)
            End If


        End If
        Me.ToolStripComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Predicate for lSM.Find; nomeSavedSms must hold the wanted name beforehand.
    ''' </summary>
    Private Function FindNomeSms(ByVal sms As SaveSms) As Boolean
        If sms.nomeSms = nomeSavedSms Then
            Return True
        End If
        Return False
    End Function
    Private nomeSavedSms As String = Nothing
    ''' <summary>
    ''' A known name loads its text and enables the delete item; the blank item or an unknown name
    ''' clears the text and disables it.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        nomeSavedSms = Me.ToolStripComboBox1.Text

        Dim selectSms As SaveSms = lSM.Find(AddressOf FindNomeSms)

        If selectSms IsNot Nothing Then
            Me.tb_mensagem.Text = selectSms.msg
            Me.ToolStripMenuItem2.Enabled = True
        Else
            Me.tb_mensagem.Text = ""
            Me.ToolStripMenuItem2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each .cfg file becomes one entry. Its name is the file name without .cfg, and its
    ''' content is split on "[SEPARADOR]". Field 2 is the editable flag: "0" or missing means
    ''' read-only, anything else means editable. Empty or unreadable files are skipped without a
    ''' message.
    ''' </summary>
    Private Sub LoadSavedConfig()
        Dim di As New IO.DirectoryInfo(userPathConfig)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.cfg")
        Dim fi As IO.FileInfo

        Me.ComboBox1.Items.Clear()
        Me.ComboBox1.Items.Add("")

        Me.lDB.Clear()

        For Each fi In aryFi
            Try
                Dim conteudo As String = FileClass.ReadConfigFile(userPathConfig & fi.Name)
                If conteudo <> Nothing Then
                    Dim c As String() = New String(0) {"."}
                    Dim separador As String() = New String(0) {"[SEPARADOR]"}
                    Dim limpExt = fi.Name.Split(c, StringSplitOptions.RemoveEmptyEntries)
                    ' Splitting with None keeps empty fields, so positions stay fixed; content
                    ' with no separator throws at txtLine(1), and the Catch skips that file.
                    ' "a[SEPARADOR]b[SEPARADOR]0" gives a read-only entry.
                    Dim txtLine = conteudo.Split(separador, StringSplitOptions.None)
                    ' Requires a name part before the extension, so a file named only ".cfg" is
                    ' ignored.
                    If limpExt.Length > 1 Then

                        Dim editavel As Boolean = False

                        Try
                            If txtLine(2) = "0" Then
                                editavel = False
                            Else
                                editavel = True
                            End If
                        Catch ex As Exception
                            editavel = False
                        End Try

                        Me.lDB.Add(New ClassConnection(IO.Path.GetFileNameWithoutExtension(fi.Name), txtLine(0), txtLine(1), editavel))
                    End If

                    ' The combo is rebuilt from the whole list after each file, so it ends with
                    ' the blank item plus one entry per loaded connection.
                    Me.ComboBox1.Items.Clear()
                    Me.ComboBox1.Items.Add("")


                    If lDB.Count > 0 Then
                        For Each xc As ClassConnection In lDB

                            Me.ComboBox1.Items.Add(xc.Nome)
                        Next
                    End If
                End If
            Catch ex As Exception

            End Try
        Next fi
    End Sub

    ''' <summary>
    ''' Each .sms file yields one saved message, named by the file name without .sms and holding
    ''' the whole file content. Empty and unreadable files are skipped.
    ''' </summary>
    Private Sub LoadSavedSms()
        Dim di As New IO.DirectoryInfo(userPathMsg)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.sms")
        Dim fi As IO.FileInfo


        Me.ToolStripComboBox1.Items.Clear()
        Me.ToolStripComboBox1.Items.Add("")
        ' The list and the combo start empty apart from the blank item, so deleted files disappear
        ' from both.
        Me.lSM.Clear()

        For Each fi In aryFi
            Try
                Dim conteudo As String = FileClass.ReadConfigFile(userPathMsg & fi.Name)
                If conteudo <> Nothing Then
                    Dim c As String() = New String(0) {"."}
                    Dim limpExt = fi.Name.Split(c, StringSplitOptions.RemoveEmptyEntries)
                    If limpExt.Length > 1 Then
                        Me.lSM.Add(New SaveSms(IO.Path.GetFileNameWithoutExtension(fi.Name), conteudo))
                    End If


                    ' Rebuilt after each file, as in LoadSavedConfig, so the final state holds
                    ' every loaded message.
                    Me.ToolStripComboBox1.Items.Clear()
                    Me.ToolStripComboBox1.Items.Add("")
                    If lSM.Count > 0 Then
                        For Each xc As SaveSms In lSM
                            Me.ToolStripComboBox1.Items.Add(xc.nomeSms)
                        Next
                    End If
                End If
            Catch ex As Exception

            End Try
        Next fi
    End Sub

    ''' <summary>
    ''' Deletes the selected saved message after confirmation, then reloads the list and selects the
    ''' blank item, which clears the text box through SelectedIndexChanged.
    ''' </summary>
    Private Sub ApagarSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        nomeSavedSms = Me.ToolStripComboBox1.Text
        If nomeSavedSms <> "" And nomeSavedSms <> Nothing Then
            Dim ja As MsgBoxResult = MsgBox(String.Format("Deseja mesmo apagar a mensagem com o nome '{0}'?", nomeSavedSms), MsgBoxStyle.YesNo, "Aviso")
            If ja = vbYes Then
                System.IO.File.Delete(String.Format("{0}{1}.sms", userPathMsg, nomeSavedSms))
            End If
        End If
        LoadSavedSms()
        Me.ToolStripComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Sets the bottom status text; the history handlers set it before a dialog opens and clear it
    ''' afterwards.
    ''' </summary>
    Public Sub StatusBar(ByVal logText As String)
        Me.logStatus.Text = logText
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        FormSugestao.ifsmsws = Me.ifsmsws
        FormSugestao.idUser = Me.idUser.ToString
        FormSugestao.username = Me.user
        FormSugestao.ShowDialog()
    End Sub

    Private Sub MensagensToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MensagensToolStripMenuItem.Click
        Me.StatusBar("A Carregar Mensagens...")
        Application.DoEvents()

        HistoricoMSG.ifsmsws = Me.ifsmsws
        HistoricoMSG.idUser = Me.idUser.ToString
        HistoricoMSG.ShowDialog()

        StatusBar("")
    End Sub

    ''' <summary>
    ''' Each tick checks for notices again, so message boxes can appear while the form is in use.
    ''' </summary>
    Private Sub VerificarMsgSistema_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificarMsgSistema.Tick
        MensagemSistema()
    End Sub

    ''' <summary>
    ''' Writes the whole DataSet back after each validated row, so edits on editable connections are
    ''' saved row by row.
    ''' </summary>
    Private Sub RadGridView1_RowValidated(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowValidatedEventArgs) Handles RadGridView1.RowValidated
        smsClass.UpdateDataSet(Me.ds)
    End Sub

    ''' <summary>
    ''' True when the message contains any listed substring, compared case-sensitively; an empty
    ''' string in the list makes every message special, since any text contains it.
    ''' </summary>
    Private Function isSpecial(ByVal mensagem As String) As Boolean
        Return listOfStrings.Any(AddressOf mensagem.Contains)
    End Function

    ''' <summary>
    ''' Counts all rows and the ticked ones for the status label; "s" is added unless the count is
    ''' 1, and the ticked count's "s" also goes on "Seleccionado", so 1 row with none ticked reads
    ''' "1 Contato - 0 Contatos Seleccionados".
    ''' </summary>
    Private Sub SetDataCount()
        Me.RadGridView1.EndEdit()

        Dim p1 As String = ""
        Dim p2 As String = ""

        Dim numberOfSel As Integer = 0

        If Me.RadGridView1.RowCount <> 1 Then
            p1 = "s"
        End If

        For i = 0 To Me.RadGridView1.RowCount - 1
            If Me.RadGridView1.Rows.Item(i).Cells.Item(0).Value = True Then
                numberOfSel += 1
            End If
        Next

        If numberOfSel <> 1 Then
            p2 = "s"
        End If

        Me.ToolStripStatusLabel1.Text = String.Format("{0} Contato{1} - {2} Contato{3} Seleccionado{3}", Me.RadGridView1.RowCount, p1, numberOfSel, p2)
    End Sub

    ''' <summary>
    ''' Runs on every cell change, tick toggles included, so the counts stay current.
    ''' </summary>
    Private Sub RadGridView1_CellValueChanged(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles RadGridView1.CellValueChanged
        SetDataCount()
    End Sub

End Class
