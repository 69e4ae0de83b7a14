' Part of a connection-creation wizard form: the user names a configuration, picks a database type
' from a set of radio buttons, then fills in that type's page, from which a connection string is
' built. The type buttons show a description in RadLabel3 on hover and on selection. Ticking a
' button stores its caption in tipoBaseDados, and RadWizard1_Next reads it to route from the type
' page to pages 2 to 9. The Next handler cancels the wizard's own move and selects every page by
' index, so the page order (name 0, type 1, settings 2 to 9, fields 10 to 15, final 16) is fixed
' in code. Shared fields strConn, selectCommand, lastPage and descricaoBaseDados carry state
' between handlers.
Imports Telerik.WinControls.UI
Imports System.IO

Partial Public Class RadFormCriarConn
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Shows a preview description of the hovered type without changing the selection; the texts
    ''' here must match the ones in the ToggleStateChanged handler, since MouseLeave restores the
    ''' text saved there. A caption matching no case leaves the label as it was.
    ''' </summary>
    Private Sub RadRadioButton1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadRadioButton8.MouseHover, RadRadioButton7.MouseHover, RadRadioButton5.MouseHover, RadRadioButton4.MouseHover, RadRadioButton6.MouseHover, RadRadioButton3.MouseHover, RadRadioButton2.MouseHover, RadRadioButton1.MouseHover
        Dim botao = DirectCast(sender, RadRadioButton)
        Select Case botao.Text
            Case "SQL Server"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Microsoft SQL Server (2000, 2005, 2008)."
            Case "MySQL"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados MySQL."
            Case "Excel"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro Excel."
            Case "Excel 97/XP/2003"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro Excel 97/XP/2003."
            Case "Excel 2007/2010"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro de Excel 2007/2010."
            Case "Access"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access."
            Case "Access 97/XP/2003"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access 97/XP/2003."
            Case "Access 2007/2010"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access 2007/2010."
            Case "CSV"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro CSV ou mesmo de texto."
            Case "Outras Base de Dados"
                RadLabel3.Text = "<html>Criação de uma ligação a qualquer tipo de base de dados." & Environment.NewLine & Environment.NewLine & "<em><strong>NOTA:</strong></em> Nesta modalidade é necessário configurar o sistema todo manualmente. Não existe qualquer sistema de ajuda para configurar outro tipo de base de dados que não as especificadas.</html>"
        End Select
    End Sub

    ''' <summary>
    ''' Restores the description saved when a type was last ticked, so a hover preview only lasts
    ''' while the pointer is over a button; before any type is ticked, this is whatever
    ''' descricaoBaseDados first held.
    ''' </summary>
    Private Sub RadRadioButton8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadRadioButton8.MouseLeave, RadRadioButton7.MouseLeave, RadRadioButton5.MouseLeave, RadRadioButton4.MouseLeave, RadRadioButton6.MouseLeave, RadRadioButton3.MouseLeave, RadRadioButton2.MouseLeave, RadRadioButton1.MouseLeave
        RadLabel3.Text = descricaoBaseDados
    End Sub

    ''' <summary>
    ''' The caption of the button that is ticked becomes tipoBaseDados, and RadWizard1_Next uses it
    ''' to choose the next page. The button that a new choice clears raises this too, and is passed by.
    ''' </summary>
    Private Sub RadRadioButton1_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles RadRadioButton8.ToggleStateChanged, RadRadioButton7.ToggleStateChanged, RadRadioButton5.ToggleStateChanged, RadRadioButton4.ToggleStateChanged, RadRadioButton6.ToggleStateChanged, RadRadioButton3.ToggleStateChanged, RadRadioButton2.ToggleStateChanged, RadRadioButton1.ToggleStateChanged
        Dim botao = DirectCast(sender, RadRadioButton)
        If Not botao.IsChecked Then Exit Sub
        tipoBaseDados = botao.Text
        Select Case tipoBaseDados
            Case "SQL Server"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Microsoft SQL Server (2000, 2005, 2008)."
                ' Saving the shown text lets MouseLeave put it back after a hover over another
                ' button has replaced it.
                descricaoBaseDados = RadLabel3.Text
            Case "MySQL"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados MySQL."
                descricaoBaseDados = RadLabel3.Text
            Case "Excel"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro Excel."
                descricaoBaseDados = RadLabel3.Text
            Case "Excel 97/XP/2003"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro Excel 97/XP/2003."
                descricaoBaseDados = RadLabel3.Text
            Case "Excel 2007/2010"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro de Excel 2007/2010."
                descricaoBaseDados = RadLabel3.Text
            Case "Access"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access."
                descricaoBaseDados = RadLabel3.Text
            Case "Access 97/XP/2003"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access 97/XP/2003."
                descricaoBaseDados = RadLabel3.Text
            Case "Access 2007/2010"
                RadLabel3.Text = "Criação de uma ligação a uma base de dados Access 2007/2010."
                descricaoBaseDados = RadLabel3.Text
            Case "CSV"
                RadLabel3.Text = "Criação de uma ligação a um ficheiro CSV ou mesmo de texto."
                descricaoBaseDados = RadLabel3.Text
            Case "Outras Base de Dados"
                RadLabel3.Text = "<html>Criação de uma ligação a qualquer tipo de base de dados." & Environment.NewLine & Environment.NewLine & "<em><strong>NOTA:</strong></em> Nesta modalidade é necessário configurar o sistema todo manualmente. Não existe qualquer sistema de ajuda para configurar outro tipo de base de dados que não as especificadas.</html>"
                descricaoBaseDados = RadLabel3.Text
        End Select
    End Sub

    Private Sub RadWizard1_Next(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.WizardCancelEventArgs) Handles RadWizard1.Next
        ' Cancelling the default move means the wizard only changes page where a branch below sets
        ' SelectedPage; any branch that fails validation just shows a message and the user stays
        ' on the current page.
        e.Cancel = True
        ' Pages are compared by reference with Is, so the branch chosen depends on each page's
        ' position in RadWizard1.Pages.
        If RadWizard1.SelectedPage Is RadWizard1.Pages(0) Then
            ' Each branch records the index of the page being left in lastPage before validating.
            lastPage = 0
            If RadTextBox1.Text.Length > 0 Then
                ' The name is appended straight to userPathConfig; for the name Clientes the check
                ' looks for userPathConfig & "Clientes.cfg", so an existing configuration of the
                ' same name blocks the move.
                If Not File.Exists(userPathConfig & RadTextBox1.Text & ".cfg") Then
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(1)
                Else
                    MsgBox(String.Format("Já existe uma configuração com este nome.{0}Por favor apague ou dê outro nome.", Environment.NewLine), MsgBoxStyle.Critical, "Erro...")
                End If
            Else
                MsgBox("Tem de indicar primeiro um nome para a ligação.", MsgBoxStyle.Critical, "Erro...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(1) Then  'Ja escolhou o tipo de base de dados a ligar e vai prosseguir para criar a ligação
            lastPage = 1
            ' If tipoBaseDados matches none of these captions, for example because no type was
            ' ticked, no page is selected and the cancelled move keeps the wizard on the type
            ' page. Both Excel captions "Excel" and "Excel 97/XP/2003" share page 4, and both
            ' matching Access captions share page 6.
            Select Case tipoBaseDados
                Case "SQL Server"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(2)
                Case "MySQL"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(3)
                Case "Excel"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(4)
                Case "Excel 97/XP/2003"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(4)
                Case "Excel 2007/2010"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(5)
                Case "Access"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(6)
                Case "Access 97/XP/2003"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(6)
                Case "Access 2007/2010"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(7)
                Case "CSV"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(8)
                Case "Outras Base de Dados"
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(9)
            End Select
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(2) Then 'SQL Server
            lastPage = 2
            ' Server and database must both be filled. With server SRV1, database Vendas and
            ' Windows authentication the result is "Provider=SQLOLEDB;driver={sql server};Packet
            ' Size=4096;server=SRV1;Trusted_Connection=Yes;database=Vendas;".
            If (RadDropDownList2.Text.Length > 0) And (RadDropDownList1.Text.Length > 0) Then
                strConn = "Provider=SQLOLEDB;driver={sql server};Packet Size=4096;server=" & RadDropDownList2.Text
                If RadRadioButton9.IsChecked Then
                    strConn = String.Format("{0};Trusted_Connection=Yes;database={1};", strConn, RadDropDownList1.Text)
                ElseIf RadRadioButton10.IsChecked Then
                    ' SQL Server authentication places the user name from RadTextBox3 and the
                    ' password from RadTextBox4 in the string as UID and PWD.
                    strConn = String.Format("{0};UID={1};PWD={2};database={3};", strConn, RadTextBox3.Text, RadTextBox4.Text, RadDropDownList1.Text)
                Else
                    ' With neither authentication button ticked, the exit leaves the wizard on
                    ' this page.
                    MsgBox("Tem de indicar o tipo de autenticação.", MsgBoxStyle.Information, "Aviso...")
                    Exit Sub
                End If
                Me.RadWizard1.SelectedPage = RadWizard1.Pages(10)
            Else
                MsgBox("Tem de indicar o servidor e base de dados...", MsgBoxStyle.Information, "Aviso...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(3) Then 'MySQL
            ' The MySQL page builds no connection string here and moves straight to page 11.
            lastPage = 3
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(11)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(4) Then 'Excel
            lastPage = 4
            If RadTextBox7.Text.Length > 0 Then
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox7.Text
                ' The check box sets HDR, the ACE provider's flag for whether the first sheet row
                ' holds column names (YES) or data (NO).
                If RadCheckBox1.Checked Then
                    strConn = strConn & ";Extended Properties=""Excel 12.0;HDR=YES"";"
                Else
                    strConn = strConn & ";Extended Properties=""Excel 12.0;HDR=NO"";"
                End If
                Me.RadWizard1.SelectedPage = RadWizard1.Pages(12)
            Else
                MsgBox("Tem de indicar o ficheiro excel...", MsgBoxStyle.Information, "Aviso...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(5) Then 'Excel 07
            lastPage = 5
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(13)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(6) Then 'Access
            lastPage = 6
            If RadTextBox8.Text.Length > 0 Then
                ' The database password is added as Jet OLEDB:Database Password only when
                ' RadCheckBox2 is ticked; otherwise the string holds just the provider and file.
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox8.Text
                If RadCheckBox2.Checked Then
                    strConn = String.Format("{0};Jet OLEDB:Database Password={1};", strConn, RadTextBox10.Text)
                End If
                Me.RadWizard1.SelectedPage = RadWizard1.Pages(14)
            Else
                MsgBox("Tem de indicar o ficheiro access...", MsgBoxStyle.Information, "Aviso...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(7) Then 'Access 2007
            lastPage = 7
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(15)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(8) Then 'CSV
            lastPage = 8
            If RadTextBox9.Text.Length > 0 Then
                strConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & RadTextBox9.Text
                ' Only a comma separator adds FMT=Delimited; any other separator text gives
                ' "text;HDR=Yes" alone. Both forms treat the first line as column names.
                If RadDropDownList11.Text.Equals(",") Then
                    strConn = strConn & ";Extended Properties=""text;HDR=Yes;FMT=Delimited"";"
                Else
                    strConn = strConn & ";Extended Properties=""text;HDR=Yes"";"
                End If
                ' An empty separator is rejected here, after strConn has been built, so the move
                ' to page 15 needs both a file and a separator.
                If RadDropDownList11.Text.Length = 0 Then
                    MsgBox("Tem de indicar o separador!", MsgBoxStyle.Information, "Aviso...")
                Else
                    Me.RadWizard1.SelectedPage = RadWizard1.Pages(15)
                End If
            Else
                MsgBox("Tem de indicar primeiro o ficheiro csv!", MsgBoxStyle.Information, "Aviso...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(9) Then 'Outra base de dados
            lastPage = 9
            If RadTextBox11.Text.Length > 0 Then
                If RadTextBox12.Text.Length > 0 Then
                    ' The query must mention the phone field by name, checked case-insensitively:
                    ' "SELECT Nome, Telemovel FROM Clientes" passes, but the accented spelling
                    ' "telemóvel" does not, since ó is not o.
                    If RadTextBox12.Text.ToLower.Contains("telemovel") Then
                        ' For this type the user's text is used exactly as typed for both the
                        ' connection string and the query, and the field pages are skipped by
                        ' going straight to page 16.
                        strConn = RadTextBox11.Text
                        selectCommand = RadTextBox12.Text
                        setFinalMessage(tipoBaseDados)
                        Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
                    Else
                        MsgBox("Tem de indicar o campo que pertence ao telemóvel. Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
                    End If
                Else
                    MsgBox("Tem de construir a sua Query Sql. Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
                End If
            Else
                MsgBox("Tem de construir a ligação! Veja a ajuda para saber como.", MsgBoxStyle.Information, "Aviso...")
            End If
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(10) Then ' sql-server querys
            lastPage = 10
            ' The field pages 10, 12, 14 and 15 share this order: selectFields goes first to
            ' GetFieldsExt and then to CreateSqlSelect, and setFinalMessage fills the closing text
            ' before page 16 is shown.
            GetFieldsExt(selectFields, tipoBaseDados)
            CreateSqlSelect(selectFields)
            setFinalMessage(tipoBaseDados)
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(11) Then 'mysql
            lastPage = 11
            ' Pages 11 and 13 move to the final page without calling setFinalMessage, so RadLabel4
            ' keeps whatever text it already held.
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(12) Then ' excel querys
            lastPage = 12
            GetFieldsExt(selectFields, tipoBaseDados)
            CreateSqlSelect(selectFields)
            setFinalMessage(tipoBaseDados)
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(13) Then 'excel07
            lastPage = 13
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(14) Then ' access querys
            lastPage = 14
            GetFieldsExt(selectFields, tipoBaseDados)
            CreateSqlSelect(selectFields)
            setFinalMessage(tipoBaseDados)
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        ElseIf RadWizard1.SelectedPage Is RadWizard1.Pages(15) Then 'access07
            lastPage = 15
            GetFieldsExt(selectFields, tipoBaseDados)
            CreateSqlSelect(selectFields)
            setFinalMessage(tipoBaseDados)
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        Else
            ' Any other page, such as the final page 16, just selects page 16 again and leaves
            ' lastPage unchanged.
            Me.RadWizard1.SelectedPage = RadWizard1.Pages(16)
        End If
    End Sub

    Private Sub setFinalMessage(ByVal dbType As String)
        ' RadLabel4 renders this as HTML-like markup, with the database type in bold italics and a
        ' line break before the instruction to finish.
        RadLabel4.Text = String.Format("<html>A configuração foi criada com sucesso para o tipo de base de dados: <em><strong>{0}</strong></em>.{1}Clique em finalizar para guardar as configurações efectuadas de forma a poder usar as mesmas.</html>", dbType, Environment.NewLine)
    End Sub

    Private Sub RadFormCriarConn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PainelAjuda.Visible = False
        PainelAjuda.SendToBack()
        ' CurrentProvider is shared by the whole application, so this Portuguese wizard text also
        ' applies to any RadWizard created later in the process.
        Telerik.WinControls.Localization.LocalizationProvider(Of RadWizardLocalizationProvider).CurrentProvider = New MyPortugueseRadWizardLocalizationProvider()
        RadWizard1.HelpButton.Visibility = Telerik.WinControls.ElementVisibility.Hidden
        ' Places RadGroupBox6 where the Windows-authentication layout keeps it; the authentication
        ' handlers move it between 139 and 285.
        RadGroupBox6.Location = New Point(12, 139)
        ' The configuration name box gets focus and is emptied on every load, so the first page
        ' always starts with no name.
        RadTextBox1.Focus()
        RadTextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' SQL Server authentication shows the user and password boxes and moves RadGroupBox6 down to
    ''' 285 to make room. The database list is cleared so that names listed under the other
    ''' authentication mode are not kept. Clearing the button, when Windows authentication is chosen,
    ''' does nothing here.
    ''' </summary>
    Private Sub RadRadioButton10_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles RadRadioButton10.ToggleStateChanged
        If Not RadRadioButton10.IsChecked Then Exit Sub
        RadGroupBox4.Visible = True
        RadGroupBox5.Visible = True
        RadGroupBox6.Location = New Point(12, 285)
        RadDropDownList1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Windows authentication hides the credential boxes, moves RadGroupBox6 back to 139 and
    ''' refills the database list. Clearing the button, when SQL Server authentication is chosen,
    ''' does nothing here.
    ''' </summary>
    Private Sub RadRadioButton9_ToggleStateChanged(ByVal sender As System.Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles RadRadioButton9.ToggleStateChanged
        If Not RadRadioButton9.IsChecked Then Exit Sub
        RadGroupBox4.Visible = False
        RadGroupBox5.Visible = False
        RadGroupBox6.Location = New Point(12, 139)
        RadDropDownList1.Items.Clear()
        GetDataBasesSqlServer()
    End Sub

End Class
