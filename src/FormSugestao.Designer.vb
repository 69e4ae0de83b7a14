<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSugestao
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
        Me.tb_sugestao = New System.Windows.Forms.TextBox()
        Me.bt_enviar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tb_sugestao
        '
        Me.tb_sugestao.Location = New System.Drawing.Point(12, 12)
        Me.tb_sugestao.MaxLength = 2000
        Me.tb_sugestao.Multiline = True
        Me.tb_sugestao.Name = "tb_sugestao"
        Me.tb_sugestao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tb_sugestao.Size = New System.Drawing.Size(360, 150)
        Me.tb_sugestao.TabIndex = 0
        '
        'bt_enviar
        '
        Me.bt_enviar.Location = New System.Drawing.Point(272, 170)
        Me.bt_enviar.Name = "bt_enviar"
        Me.bt_enviar.Size = New System.Drawing.Size(100, 25)
        Me.bt_enviar.TabIndex = 1
        Me.bt_enviar.Text = "Enviar"
        Me.bt_enviar.UseVisualStyleBackColor = True
        '
        'FormSugestao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 207)
        Me.Controls.Add(Me.bt_enviar)
        Me.Controls.Add(Me.tb_sugestao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormSugestao"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enviar Sugestão"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_sugestao As System.Windows.Forms.TextBox
    Friend WithEvents bt_enviar As System.Windows.Forms.Button
End Class
