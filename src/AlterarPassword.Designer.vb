<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlterarPassword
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_actual = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_pwd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tb_rpwd = New System.Windows.Forms.TextBox()
        Me.bt_gravar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Password actual:"
        '
        'tb_actual
        '
        Me.tb_actual.Location = New System.Drawing.Point(120, 12)
        Me.tb_actual.Name = "tb_actual"
        Me.tb_actual.Size = New System.Drawing.Size(180, 20)
        Me.tb_actual.TabIndex = 0
        Me.tb_actual.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Nova password:"
        '
        'tb_pwd
        '
        Me.tb_pwd.Location = New System.Drawing.Point(120, 38)
        Me.tb_pwd.Name = "tb_pwd"
        Me.tb_pwd.Size = New System.Drawing.Size(180, 20)
        Me.tb_pwd.TabIndex = 1
        Me.tb_pwd.UseSystemPasswordChar = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Repetir password:"
        '
        'tb_rpwd
        '
        Me.tb_rpwd.Location = New System.Drawing.Point(120, 64)
        Me.tb_rpwd.Name = "tb_rpwd"
        Me.tb_rpwd.Size = New System.Drawing.Size(180, 20)
        Me.tb_rpwd.TabIndex = 2
        Me.tb_rpwd.UseSystemPasswordChar = True
        '
        'bt_gravar
        '
        Me.bt_gravar.Location = New System.Drawing.Point(118, 96)
        Me.bt_gravar.Name = "bt_gravar"
        Me.bt_gravar.Size = New System.Drawing.Size(88, 25)
        Me.bt_gravar.TabIndex = 3
        Me.bt_gravar.Text = "Gravar"
        Me.bt_gravar.UseVisualStyleBackColor = True
        '
        'bt_cancelar
        '
        Me.bt_cancelar.Location = New System.Drawing.Point(212, 96)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(88, 25)
        Me.bt_cancelar.TabIndex = 4
        Me.bt_cancelar.Text = "Cancelar"
        Me.bt_cancelar.UseVisualStyleBackColor = True
        '
        'AlterarPassword
        '
        Me.AcceptButton = Me.bt_gravar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bt_cancelar
        Me.ClientSize = New System.Drawing.Size(312, 133)
        Me.Controls.Add(Me.bt_cancelar)
        Me.Controls.Add(Me.bt_gravar)
        Me.Controls.Add(Me.tb_rpwd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tb_pwd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tb_actual)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AlterarPassword"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents bt_gravar As System.Windows.Forms.Button
    Friend WithEvents tb_rpwd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tb_pwd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_actual As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
