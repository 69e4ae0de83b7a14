<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_principal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_principal))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.tb_nome_envio = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBox9 = New System.Windows.Forms.ToolStripComboBox()
        Me.Button7 = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.btCancelar = New System.Windows.Forms.Button()
        Me.btEnviar = New System.Windows.Forms.Button()
        Me.tb_mensagem = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tb_outros_contactos = New System.Windows.Forms.TextBox()
        Me.AplicaçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LigarBDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkSaldo = New System.Windows.Forms.Timer(Me.components)
        Me.RadGridView1 = New Telerik.WinControls.UI.RadGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MudarDeUtilizadorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.UserAndSmsLabel = New System.Windows.Forms.ToolStripSplitButton()
        Me.AlterarPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistóricoDeSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MensagensToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.logStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbSend = New System.Windows.Forms.ToolStripProgressBar()
        Me.tlmLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmNumber = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusLog = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TelerikMetroTheme1 = New Telerik.WinControls.Themes.TelerikMetroTheme()
        Me.VerificarMsgSistema = New System.Windows.Forms.Timer(Me.components)
        Me.AquaTheme1 = New Telerik.WinControls.Themes.AquaTheme()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.RadGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ToolStrip3)
        Me.GroupBox1.Controls.Add(Me.btCancelar)
        Me.GroupBox1.Controls.Add(Me.btEnviar)
        Me.GroupBox1.Controls.Add(Me.tb_mensagem)
        Me.GroupBox1.Location = New System.Drawing.Point(189, 338)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(928, 171)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mensagem"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.tb_nome_envio, Me.ToolStripLabel4, Me.ToolStripComboBox1, Me.ToolStripButton3, Me.ToolStripMenuItem2, Me.ToolStripLabel5, Me.ComboBox9, Me.Button7, Me.Label4, Me.ToolStripLabel1})
        Me.ToolStrip3.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(922, 25)
        Me.ToolStrip3.TabIndex = 13
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Image = My.Resources.Resources.sender
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(90, 22)
        Me.ToolStripLabel3.Text = "Rementente:"
        '
        'tb_nome_envio
        '
        Me.tb_nome_envio.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        Me.tb_nome_envio.Name = "tb_nome_envio"
        Me.tb_nome_envio.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Image = My.Resources.Resources.sms
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripLabel4.Text = "SMS Guardadas:"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(170, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.saveimg
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Guardar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.deleteimg
        Me.ToolStripMenuItem2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripMenuItem2.Text = "Apagar"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(38, 22)
        Me.ToolStripLabel5.Text = "TAGs:"
        '
        'ComboBox9
        '
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(121, 25)
        '
        'Button7
        '
        Me.Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(74, 22)
        Me.Button7.Text = "Aplicar TAG"
        '
        'Label4
        '
        Me.Label4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 22)
        Me.Label4.Text = "0 (0 sms's)"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripLabel1.Text = "Caracteres:"
        '
        'btCancelar
        '
        Me.btCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btCancelar.Location = New System.Drawing.Point(846, 126)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(75, 39)
        Me.btCancelar.TabIndex = 11
        Me.btCancelar.Text = "Cancelar Envio"
        Me.btCancelar.UseVisualStyleBackColor = True
        '
        'btEnviar
        '
        Me.btEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEnviar.Image = My.Resources.Resources.send
        Me.btEnviar.Location = New System.Drawing.Point(846, 51)
        Me.btEnviar.Name = "btEnviar"
        Me.btEnviar.Size = New System.Drawing.Size(75, 69)
        Me.btEnviar.TabIndex = 10
        Me.btEnviar.Text = "Enviar"
        Me.btEnviar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btEnviar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btEnviar.UseVisualStyleBackColor = True
        '
        'tb_mensagem
        '
        Me.tb_mensagem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_mensagem.Location = New System.Drawing.Point(3, 51)
        Me.tb_mensagem.Multiline = True
        Me.tb_mensagem.Name = "tb_mensagem"
        Me.tb_mensagem.Size = New System.Drawing.Size(837, 114)
        Me.tb_mensagem.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tb_outros_contactos)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 338)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(171, 171)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Outros Números:"
        '
        'tb_outros_contactos
        '
        Me.tb_outros_contactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_outros_contactos.Location = New System.Drawing.Point(3, 16)
        Me.tb_outros_contactos.Multiline = True
        Me.tb_outros_contactos.Name = "tb_outros_contactos"
        Me.tb_outros_contactos.Size = New System.Drawing.Size(165, 152)
        Me.tb_outros_contactos.TabIndex = 10
        '
        'AplicaçãoToolStripMenuItem
        '
        Me.AplicaçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõeToolStripMenuItem, Me.SairToolStripMenuItem1})
        Me.AplicaçãoToolStripMenuItem.Name = "AplicaçãoToolStripMenuItem"
        Me.AplicaçãoToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.AplicaçãoToolStripMenuItem.Text = "Aplicação"
        '
        'OpçõeToolStripMenuItem
        '
        Me.OpçõeToolStripMenuItem.Name = "OpçõeToolStripMenuItem"
        Me.OpçõeToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.OpçõeToolStripMenuItem.Text = "Opções"
        '
        'SairToolStripMenuItem1
        '
        Me.SairToolStripMenuItem1.Name = "SairToolStripMenuItem1"
        Me.SairToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.SairToolStripMenuItem1.Text = "Sair"
        '
        'LigarBDToolStripMenuItem
        '
        Me.LigarBDToolStripMenuItem.Name = "LigarBDToolStripMenuItem"
        Me.LigarBDToolStripMenuItem.Size = New System.Drawing.Size(160, 20)
        Me.LigarBDToolStripMenuItem.Text = "Configurar Base de Dados"
        '
        'EnviarToolStripMenuItem
        '
        Me.EnviarToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EnviarToolStripMenuItem.Enabled = False
        Me.EnviarToolStripMenuItem.Name = "EnviarToolStripMenuItem"
        Me.EnviarToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.EnviarToolStripMenuItem.Text = "Enviar"
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(25, 20)
        Me.DToolStripMenuItem.Text = "d"
        '
        'checkSaldo
        '
        Me.checkSaldo.Enabled = True
        Me.checkSaldo.Interval = 300000
        '
        'RadGridView1
        '
        Me.RadGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadGridView1.AutoSizeRows = True
        Me.RadGridView1.BackColor = System.Drawing.SystemColors.Control
        Me.RadGridView1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadGridView1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.RadGridView1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RadGridView1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadGridView1.Location = New System.Drawing.Point(12, 28)
        '
        'RadGridView1.MasterTemplate
        '
        Me.RadGridView1.MasterTemplate.AllowAddNewRow = False
        Me.RadGridView1.MasterTemplate.AllowDeleteRow = False
        Me.RadGridView1.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.RadGridView1.MasterTemplate.EnableFiltering = True
        Me.RadGridView1.Name = "RadGridView1"
        Me.RadGridView1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.RadGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        '
        '
        Me.RadGridView1.RootElement.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.RadGridView1.ShowGroupPanel = False
        Me.RadGridView1.Size = New System.Drawing.Size(1105, 304)
        Me.RadGridView1.TabIndex = 20
        Me.RadGridView1.Text = "RadGridView1"
        Me.RadGridView1.ThemeName = "TelerikMetro"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton5, Me.ToolStripButton4, Me.UserAndSmsLabel, Me.ToolStripLabel2, Me.ComboBox1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1129, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MudarDeUtilizadorToolStripMenuItem, Me.SairToolStripMenuItem2})
        Me.ToolStripButton1.Image = My.Resources.Resources.application_view_list
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripButton1.Text = "Aplicação"
        '
        'MudarDeUtilizadorToolStripMenuItem
        '
        Me.MudarDeUtilizadorToolStripMenuItem.Image = My.Resources.Resources.group
        Me.MudarDeUtilizadorToolStripMenuItem.Name = "MudarDeUtilizadorToolStripMenuItem"
        Me.MudarDeUtilizadorToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.MudarDeUtilizadorToolStripMenuItem.Text = "Mudar de Utilizador"
        '
        'SairToolStripMenuItem2
        '
        Me.SairToolStripMenuItem2.Image = My.Resources.Resources.sair
        Me.SairToolStripMenuItem2.Name = "SairToolStripMenuItem2"
        Me.SairToolStripMenuItem2.Size = New System.Drawing.Size(178, 22)
        Me.SairToolStripMenuItem2.Text = "Sair"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.database_gear
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(157, 22)
        Me.ToolStripButton2.Text = "Adicionar Base de Dados"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.Image = My.Resources.Resources._1317718669_ktip
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButton5.Text = "Sugestão"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton4.Image = My.Resources.Resources.charge
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripButton4.Text = "Carregar SMS"
        '
        'UserAndSmsLabel
        '
        Me.UserAndSmsLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UserAndSmsLabel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlterarPasswordToolStripMenuItem, Me.HistóricoDeSMSToolStripMenuItem, Me.MensagensToolStripMenuItem})
        Me.UserAndSmsLabel.Image = My.Resources.Resources.user
        Me.UserAndSmsLabel.Name = "UserAndSmsLabel"
        Me.UserAndSmsLabel.Size = New System.Drawing.Size(139, 22)
        Me.UserAndSmsLabel.Text = "Utilizador (0 Sms's)"
        '
        'AlterarPasswordToolStripMenuItem
        '
        Me.AlterarPasswordToolStripMenuItem.Image = My.Resources.Resources.changepass
        Me.AlterarPasswordToolStripMenuItem.Name = "AlterarPasswordToolStripMenuItem"
        Me.AlterarPasswordToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AlterarPasswordToolStripMenuItem.Text = "Alterar Password"
        '
        'HistóricoDeSMSToolStripMenuItem
        '
        Me.HistóricoDeSMSToolStripMenuItem.Image = My.Resources.Resources.history
        Me.HistóricoDeSMSToolStripMenuItem.Name = "HistóricoDeSMSToolStripMenuItem"
        Me.HistóricoDeSMSToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.HistóricoDeSMSToolStripMenuItem.Text = "Histórico de SMS"
        '
        'MensagensToolStripMenuItem
        '
        Me.MensagensToolStripMenuItem.Image = My.Resources.Resources._1327435418_email
        Me.MensagensToolStripMenuItem.Name = "MensagensToolStripMenuItem"
        Me.MensagensToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MensagensToolStripMenuItem.Text = "Mensagens"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Image = My.Resources.Resources.database
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripLabel2.Text = "Escolher Base de Dados"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownWidth = 300
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(300, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.logStatus, Me.pbSend, Me.tlmLabel, Me.tlmNumber, Me.statLabel, Me.statusLog, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1129, 22)
        Me.StatusStrip1.TabIndex = 23
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'logStatus
        '
        Me.logStatus.Name = "logStatus"
        Me.logStatus.Size = New System.Drawing.Size(30, 17)
        Me.logStatus.Text = "LOG"
        '
        'pbSend
        '
        Me.pbSend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.pbSend.Name = "pbSend"
        Me.pbSend.Size = New System.Drawing.Size(100, 16)
        '
        'tlmLabel
        '
        Me.tlmLabel.Name = "tlmLabel"
        Me.tlmLabel.Size = New System.Drawing.Size(65, 17)
        Me.tlmLabel.Text = "Telemóvel:"
        '
        'tlmNumber
        '
        Me.tlmNumber.Name = "tlmNumber"
        Me.tlmNumber.Size = New System.Drawing.Size(67, 17)
        Me.tlmNumber.Text = "000 000 000"
        '
        'statLabel
        '
        Me.statLabel.Name = "statLabel"
        Me.statLabel.Size = New System.Drawing.Size(45, 17)
        Me.statLabel.Text = "Estado:"
        '
        'statusLog
        '
        Me.statusLog.Name = "statusLog"
        Me.statusLog.Size = New System.Drawing.Size(49, 17)
        Me.statusLog.Text = "Enviado"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'VerificarMsgSistema
        '
        Me.VerificarMsgSistema.Enabled = True
        Me.VerificarMsgSistema.Interval = 1000000
        '
        'form_principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1129, 534)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.RadGridView1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "form_principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RadRibbonBar1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.RadGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_mensagem As System.Windows.Forms.TextBox
    Friend WithEvents EnviarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LigarBDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AplicaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpçõeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_outros_contactos As System.Windows.Forms.TextBox
    Friend WithEvents checkSaldo As System.Windows.Forms.Timer
    Friend WithEvents btEnviar As System.Windows.Forms.Button
    Friend WithEvents RadGridView1 As Telerik.WinControls.UI.RadGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MudarDeUtilizadorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents logStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbSend As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tlmLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlmNumber As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusLog As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btCancelar As System.Windows.Forms.Button
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboBox9 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Button7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tb_nome_envio As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents UserAndSmsLabel As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AlterarPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistóricoDeSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MensagensToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TelerikMetroTheme1 As Telerik.WinControls.Themes.TelerikMetroTheme
    Friend WithEvents VerificarMsgSistema As System.Windows.Forms.Timer
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AquaTheme1 As Telerik.WinControls.Themes.AquaTheme
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel


End Class
