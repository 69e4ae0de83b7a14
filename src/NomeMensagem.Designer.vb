<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NomeMensagem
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_nome = New System.Windows.Forms.TextBox()
        Me.bt_gravar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nome da mensagem:"
        '
        'tb_nome
        '
        Me.tb_nome.Location = New System.Drawing.Point(12, 35)
        Me.tb_nome.Name = "tb_nome"
        Me.tb_nome.Size = New System.Drawing.Size(280, 20)
        Me.tb_nome.TabIndex = 0
        '
        'bt_gravar
        '
        Me.bt_gravar.Location = New System.Drawing.Point(136, 66)
        Me.bt_gravar.Name = "bt_gravar"
        Me.bt_gravar.Size = New System.Drawing.Size(75, 23)
        Me.bt_gravar.TabIndex = 1
        Me.bt_gravar.Text = "Gravar"
        Me.bt_gravar.UseVisualStyleBackColor = True
        '
        'bt_cancelar
        '
        Me.bt_cancelar.Location = New System.Drawing.Point(217, 66)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(75, 23)
        Me.bt_cancelar.TabIndex = 2
        Me.bt_cancelar.Text = "Cancelar"
        Me.bt_cancelar.UseVisualStyleBackColor = True
        '
        'NomeMensagem
        '
        Me.AcceptButton = Me.bt_gravar
        Me.CancelButton = Me.bt_cancelar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 101)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tb_nome)
        Me.Controls.Add(Me.bt_gravar)
        Me.Controls.Add(Me.bt_cancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NomeMensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gravar Mensagem..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb_nome As System.Windows.Forms.TextBox
    Friend WithEvents bt_gravar As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
End Class
