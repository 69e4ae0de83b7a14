<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CriarUser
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tb_nome = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tb_morada = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.tb_rpwd = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.tb_pwd = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tb_user = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.tb_telefone = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.tb_tlm = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.tb_fax = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.tb_email = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.tb_nif = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb_nome)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(579, 49)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Nome Cliente(*)"
        '
        'tb_nome
        '
        Me.tb_nome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_nome.Location = New System.Drawing.Point(3, 16)
        Me.tb_nome.MaxLength = 50
        Me.tb_nome.Name = "tb_nome"
        Me.tb_nome.Size = New System.Drawing.Size(573, 20)
        Me.tb_nome.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb_morada)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(579, 160)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Morada(*)"
        '
        'tb_morada
        '
        Me.tb_morada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_morada.Location = New System.Drawing.Point(3, 16)
        Me.tb_morada.Multiline = True
        Me.tb_morada.Name = "tb_morada"
        Me.tb_morada.Size = New System.Drawing.Size(573, 141)
        Me.tb_morada.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(360, 235)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(232, 168)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dados Login"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.tb_rpwd)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(219, 42)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Re-introduzir password(*)"
        '
        'tb_rpwd
        '
        Me.tb_rpwd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_rpwd.Location = New System.Drawing.Point(3, 16)
        Me.tb_rpwd.MaxLength = 50
        Me.tb_rpwd.Name = "tb_rpwd"
        Me.tb_rpwd.Size = New System.Drawing.Size(213, 20)
        Me.tb_rpwd.TabIndex = 2
        Me.tb_rpwd.UseSystemPasswordChar = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tb_pwd)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 70)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(219, 44)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Password(*)"
        '
        'tb_pwd
        '
        Me.tb_pwd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_pwd.Location = New System.Drawing.Point(3, 16)
        Me.tb_pwd.MaxLength = 50
        Me.tb_pwd.Name = "tb_pwd"
        Me.tb_pwd.Size = New System.Drawing.Size(213, 20)
        Me.tb_pwd.TabIndex = 2
        Me.tb_pwd.UseSystemPasswordChar = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tb_user)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(219, 44)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Utilizador(*)"
        '
        'tb_user
        '
        Me.tb_user.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_user.Location = New System.Drawing.Point(3, 16)
        Me.tb_user.MaxLength = 50
        Me.tb_user.Name = "tb_user"
        Me.tb_user.Size = New System.Drawing.Size(213, 20)
        Me.tb_user.TabIndex = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.tb_telefone)
        Me.GroupBox7.Location = New System.Drawing.Point(13, 233)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(341, 45)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Telefone"
        '
        'tb_telefone
        '
        Me.tb_telefone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_telefone.Location = New System.Drawing.Point(3, 16)
        Me.tb_telefone.MaxLength = 50
        Me.tb_telefone.Name = "tb_telefone"
        Me.tb_telefone.Size = New System.Drawing.Size(335, 20)
        Me.tb_telefone.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.tb_tlm)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 284)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(341, 45)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Telemóvel"
        '
        'tb_tlm
        '
        Me.tb_tlm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_tlm.Location = New System.Drawing.Point(3, 16)
        Me.tb_tlm.MaxLength = 50
        Me.tb_tlm.Name = "tb_tlm"
        Me.tb_tlm.Size = New System.Drawing.Size(335, 20)
        Me.tb_tlm.TabIndex = 1
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.tb_fax)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 335)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(341, 45)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Fax"
        '
        'tb_fax
        '
        Me.tb_fax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_fax.Location = New System.Drawing.Point(3, 16)
        Me.tb_fax.MaxLength = 50
        Me.tb_fax.Name = "tb_fax"
        Me.tb_fax.Size = New System.Drawing.Size(335, 20)
        Me.tb_fax.TabIndex = 1
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.tb_email)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 386)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(341, 45)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "E-mail(*)"
        '
        'tb_email
        '
        Me.tb_email.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_email.Location = New System.Drawing.Point(3, 16)
        Me.tb_email.MaxLength = 50
        Me.tb_email.Name = "tb_email"
        Me.tb_email.Size = New System.Drawing.Size(335, 20)
        Me.tb_email.TabIndex = 1
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.tb_nif)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 437)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(341, 45)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Número Contribuinte(*)"
        '
        'tb_nif
        '
        Me.tb_nif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tb_nif.Location = New System.Drawing.Point(3, 16)
        Me.tb_nif.MaxLength = 50
        Me.tb_nif.Name = "tb_nif"
        Me.tb_nif.Size = New System.Drawing.Size(335, 20)
        Me.tb_nif.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(360, 483)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(232, 30)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Criar Conta"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(360, 418)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 492)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "(*) - Campos Obrigatórios"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(261, 487)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 23)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Sair"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.facebook
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(360, 437)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(229, 40)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Preencher com dados do Facebook"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'CriarUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 521)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CriarUser"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criar Conta"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_nome As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_morada As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_rpwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_pwd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_user As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_telefone As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_tlm As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_fax As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_email As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_nif As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
