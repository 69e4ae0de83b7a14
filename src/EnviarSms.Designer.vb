<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnviarSms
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
        Me.tlmNumber = New System.Windows.Forms.Label()
        Me.statusLog = New System.Windows.Forms.Label()
        Me.pbSend = New System.Windows.Forms.ProgressBar()
        Me.lbEstado = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'tlmNumber
        '
        Me.tlmNumber.AutoSize = True
        Me.tlmNumber.Location = New System.Drawing.Point(12, 12)
        Me.tlmNumber.Name = "tlmNumber"
        '
        'statusLog
        '
        Me.statusLog.AutoSize = True
        Me.statusLog.Location = New System.Drawing.Point(150, 12)
        Me.statusLog.Name = "statusLog"
        '
        'pbSend
        '
        Me.pbSend.Location = New System.Drawing.Point(12, 35)
        Me.pbSend.Name = "pbSend"
        Me.pbSend.Size = New System.Drawing.Size(360, 20)
        '
        'lbEstado
        '
        Me.lbEstado.Location = New System.Drawing.Point(12, 64)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(360, 160)
        '
        'EnviarSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 236)
        Me.Controls.Add(Me.tlmNumber)
        Me.Controls.Add(Me.statusLog)
        Me.Controls.Add(Me.pbSend)
        Me.Controls.Add(Me.lbEstado)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EnviarSms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A enviar Sms's..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlmNumber As System.Windows.Forms.Label
    Friend WithEvents statusLog As System.Windows.Forms.Label
    Friend WithEvents pbSend As System.Windows.Forms.ProgressBar
    Friend WithEvents lbEstado As System.Windows.Forms.ListBox
End Class
