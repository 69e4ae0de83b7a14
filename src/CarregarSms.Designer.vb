<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CarregarSms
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
        Me.nud_sms = New System.Windows.Forms.NumericUpDown()
        Me.lbl_preco = New System.Windows.Forms.Label()
        Me.bt_carregar = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.nud_sms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Número de SMS:"
        '
        'nud_sms
        '
        Me.nud_sms.Location = New System.Drawing.Point(110, 12)
        Me.nud_sms.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nud_sms.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_sms.Name = "nud_sms"
        Me.nud_sms.Size = New System.Drawing.Size(100, 20)
        Me.nud_sms.TabIndex = 0
        Me.nud_sms.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbl_preco
        '
        Me.lbl_preco.AutoSize = True
        Me.lbl_preco.Location = New System.Drawing.Point(220, 15)
        Me.lbl_preco.Name = "lbl_preco"
        Me.lbl_preco.Size = New System.Drawing.Size(39, 13)
        Me.lbl_preco.TabIndex = 11
        Me.lbl_preco.Text = "Preço:"
        '
        'bt_carregar
        '
        Me.bt_carregar.Location = New System.Drawing.Point(372, 9)
        Me.bt_carregar.Name = "bt_carregar"
        Me.bt_carregar.Size = New System.Drawing.Size(100, 25)
        Me.bt_carregar.TabIndex = 1
        Me.bt_carregar.Text = "Carregar"
        Me.bt_carregar.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 44)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(460, 256)
        Me.DataGridView1.TabIndex = 2
        '
        'CarregarSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 312)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.bt_carregar)
        Me.Controls.Add(Me.lbl_preco)
        Me.Controls.Add(Me.nud_sms)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "CarregarSms"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carregar SMS"
        CType(Me.nud_sms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud_sms As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_preco As System.Windows.Forms.Label
    Friend WithEvents bt_carregar As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
