Partial Class RadFormCriarConn
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ThemeSource1 As Telerik.WinControls.ThemeSource = New Telerik.WinControls.ThemeSource
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadFormCriarConn))
        Dim CustomCheckBoxColumn1 As SMS_Design.CustomCheckBoxColumn = New SMS_Design.CustomCheckBoxColumn
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim CustomCheckBoxColumn2 As SMS_Design.CustomCheckBoxColumn = New SMS_Design.CustomCheckBoxColumn
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim CustomCheckBoxColumn3 As SMS_Design.CustomCheckBoxColumn = New SMS_Design.CustomCheckBoxColumn
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim CustomCheckBoxColumn4 As SMS_Design.CustomCheckBoxColumn = New SMS_Design.CustomCheckBoxColumn
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn
        Me.RadThemeManager1 = New Telerik.WinControls.RadThemeManager
        Me.TelerikMetroTheme1 = New Telerik.WinControls.Themes.TelerikMetroTheme
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog3 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.RadWizard1 = New Telerik.WinControls.UI.RadWizard
        Me.WizardCompletionPage1 = New Telerik.WinControls.UI.WizardCompletionPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox1 = New Telerik.WinControls.UI.RadTextBox
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel
        Me.RadRadioButton8 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton7 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton5 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton4 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton6 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton3 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton2 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton1 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadGroupBox6 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList1 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox5 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox4 = New Telerik.WinControls.UI.RadTextBox
        Me.RadGroupBox4 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox3 = New Telerik.WinControls.UI.RadTextBox
        Me.RadRadioButton10 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadRadioButton9 = New Telerik.WinControls.UI.RadRadioButton
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList2 = New Telerik.WinControls.UI.RadDropDownList
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RadGroupBox11 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList6 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadGroupBox12 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox2 = New Telerik.WinControls.UI.RadTextBox
        Me.RadGroupBox13 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox5 = New Telerik.WinControls.UI.RadTextBox
        Me.RadGroupBox10 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox6 = New Telerik.WinControls.UI.RadTextBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RadButton4 = New Telerik.WinControls.UI.RadButton
        Me.RadButton3 = New Telerik.WinControls.UI.RadButton
        Me.RadCheckBox1 = New Telerik.WinControls.UI.RadCheckBox
        Me.RadGroupBox14 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox7 = New Telerik.WinControls.UI.RadTextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadGroupBox20 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox10 = New Telerik.WinControls.UI.RadTextBox
        Me.RadCheckBox2 = New Telerik.WinControls.UI.RadCheckBox
        Me.RadButton6 = New Telerik.WinControls.UI.RadButton
        Me.RadButton7 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox18 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox8 = New Telerik.WinControls.UI.RadTextBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.RadGroupBox26 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList11 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadButton9 = New Telerik.WinControls.UI.RadButton
        Me.RadButton10 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox23 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox9 = New Telerik.WinControls.UI.RadTextBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RadButton14 = New Telerik.WinControls.UI.RadButton
        Me.RadButton13 = New Telerik.WinControls.UI.RadButton
        Me.RadButton12 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox29 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox12 = New Telerik.WinControls.UI.RadTextBox
        Me.RadGroupBox28 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadTextBox11 = New Telerik.WinControls.UI.RadTextBox
        Me.PainelAjuda = New Telerik.WinControls.UI.RadPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.RadGroupBox31 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel
        Me.RadGroupBox30 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox8 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadGroupBox9 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList4 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadGroupBox7 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList3 = New Telerik.WinControls.UI.RadDropDownList
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadButton5 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox17 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList7 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadGroupBox16 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList5 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadGroupBox15 = New Telerik.WinControls.UI.RadGroupBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.RadButton8 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox19 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadGroupBox21 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList8 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadGroupBox22 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList9 = New Telerik.WinControls.UI.RadDropDownList
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.RadGroupBox27 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList12 = New Telerik.WinControls.UI.RadDropDownList
        Me.RadButton11 = New Telerik.WinControls.UI.RadButton
        Me.RadGroupBox24 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadGroupBox25 = New Telerik.WinControls.UI.RadGroupBox
        Me.RadDropDownList10 = New Telerik.WinControls.UI.RadDropDownList
        Me.WizardWelcomePage1 = New Telerik.WinControls.UI.WizardWelcomePage
        Me.WizardPage1 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage2 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage3 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage4 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage5 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage6 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage9 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage7 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage8 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage10 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage11 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage12 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage13 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage14 = New Telerik.WinControls.UI.WizardPage
        Me.WizardPage15 = New Telerik.WinControls.UI.WizardPage
        Me.RadGridView1 = New Telerik.WinControls.UI.RadGridView
        Me.RadGridView2 = New Telerik.WinControls.UI.RadGridView
        Me.RadGridView3 = New Telerik.WinControls.UI.RadGridView
        Me.RadGridView4 = New Telerik.WinControls.UI.RadGridView
        CType(Me.RadWizard1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadWizard1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.RadTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.RadGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox6.SuspendLayout()
        CType(Me.RadDropDownList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox5.SuspendLayout()
        CType(Me.RadTextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox4.SuspendLayout()
        CType(Me.RadTextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadRadioButton9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        CType(Me.RadDropDownList2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.RadGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox11.SuspendLayout()
        CType(Me.RadDropDownList6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox12.SuspendLayout()
        CType(Me.RadTextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox13.SuspendLayout()
        CType(Me.RadTextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox10.SuspendLayout()
        CType(Me.RadTextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox14.SuspendLayout()
        CType(Me.RadTextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.RadGroupBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox20.SuspendLayout()
        CType(Me.RadTextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox18.SuspendLayout()
        CType(Me.RadTextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.RadGroupBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox26.SuspendLayout()
        CType(Me.RadDropDownList11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox23.SuspendLayout()
        CType(Me.RadTextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.RadButton14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox29.SuspendLayout()
        CType(Me.RadTextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox28.SuspendLayout()
        CType(Me.RadTextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PainelAjuda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PainelAjuda.SuspendLayout()
        CType(Me.RadGroupBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox31.SuspendLayout()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox30.SuspendLayout()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox8.SuspendLayout()
        CType(Me.RadGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox9.SuspendLayout()
        CType(Me.RadDropDownList4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox7.SuspendLayout()
        CType(Me.RadDropDownList3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox17.SuspendLayout()
        CType(Me.RadDropDownList7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox16.SuspendLayout()
        CType(Me.RadDropDownList5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.RadButton8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox19.SuspendLayout()
        CType(Me.RadGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox21.SuspendLayout()
        CType(Me.RadDropDownList8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox22.SuspendLayout()
        CType(Me.RadDropDownList9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.RadGroupBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox27.SuspendLayout()
        CType(Me.RadDropDownList12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox24.SuspendLayout()
        CType(Me.RadGroupBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox25.SuspendLayout()
        CType(Me.RadDropDownList10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadThemeManager1
        '
        Me.RadThemeManager1.LoadedThemes.AddRange(New Telerik.WinControls.ThemeSource() {ThemeSource1})
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Excel 97-2003|*.xls|Excel 2007-2010|*.xlsx"
        Me.OpenFileDialog1.Title = "Escolher ficheiro excel"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Access 97-2003|*.mdb|Access 2007-2010|*.accdb"
        Me.OpenFileDialog2.Title = "Escolher ficheiro access"
        '
        'OpenFileDialog3
        '
        Me.OpenFileDialog3.Filter = "Comma-separated values|*.csv|Ficheiro Texto|*.txt"
        Me.OpenFileDialog3.Title = "Escolher ficheiro CSV"
        '
        'RadWizard1
        '
        Me.RadWizard1.CompletionPage = Me.WizardCompletionPage1
        Me.RadWizard1.Controls.Add(Me.Panel1)
        Me.RadWizard1.Controls.Add(Me.Panel2)
        Me.RadWizard1.Controls.Add(Me.Panel3)
        Me.RadWizard1.Controls.Add(Me.Panel4)
        Me.RadWizard1.Controls.Add(Me.Panel5)
        Me.RadWizard1.Controls.Add(Me.Panel6)
        Me.RadWizard1.Controls.Add(Me.Panel7)
        Me.RadWizard1.Controls.Add(Me.Panel8)
        Me.RadWizard1.Controls.Add(Me.Panel11)
        Me.RadWizard1.Controls.Add(Me.Panel9)
        Me.RadWizard1.Controls.Add(Me.Panel10)
        Me.RadWizard1.Controls.Add(Me.Panel12)
        Me.RadWizard1.Controls.Add(Me.Panel13)
        Me.RadWizard1.Controls.Add(Me.Panel14)
        Me.RadWizard1.Controls.Add(Me.Panel15)
        Me.RadWizard1.Controls.Add(Me.Panel16)
        Me.RadWizard1.Controls.Add(Me.Panel17)
        Me.RadWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadWizard1.HideCompletionImage = True
        Me.RadWizard1.Location = New System.Drawing.Point(0, 0)
        Me.RadWizard1.Mode = Telerik.WinControls.UI.WizardMode.Aero
        Me.RadWizard1.Name = "RadWizard1"
        Me.RadWizard1.PageHeaderIcon = My.Resources.Resources.database
        Me.RadWizard1.Pages.Add(Me.WizardWelcomePage1)
        Me.RadWizard1.Pages.Add(Me.WizardPage1)
        Me.RadWizard1.Pages.Add(Me.WizardPage2)
        Me.RadWizard1.Pages.Add(Me.WizardPage3)
        Me.RadWizard1.Pages.Add(Me.WizardPage4)
        Me.RadWizard1.Pages.Add(Me.WizardPage5)
        Me.RadWizard1.Pages.Add(Me.WizardPage6)
        Me.RadWizard1.Pages.Add(Me.WizardPage9)
        Me.RadWizard1.Pages.Add(Me.WizardPage7)
        Me.RadWizard1.Pages.Add(Me.WizardPage8)
        Me.RadWizard1.Pages.Add(Me.WizardPage10)
        Me.RadWizard1.Pages.Add(Me.WizardPage11)
        Me.RadWizard1.Pages.Add(Me.WizardPage12)
        Me.RadWizard1.Pages.Add(Me.WizardPage13)
        Me.RadWizard1.Pages.Add(Me.WizardPage14)
        Me.RadWizard1.Pages.Add(Me.WizardPage15)
        Me.RadWizard1.Pages.Add(Me.WizardCompletionPage1)
        Me.RadWizard1.Size = New System.Drawing.Size(667, 528)
        Me.RadWizard1.TabIndex = 0
        Me.RadWizard1.Text = "RadWizard1"
        Me.RadWizard1.ThemeName = "TelerikMetro"
        Me.RadWizard1.WelcomePage = Me.WizardWelcomePage1
        '
        'WizardCompletionPage1
        '
        Me.WizardCompletionPage1.ContentArea = Me.Panel3
        Me.WizardCompletionPage1.Header = ""
        Me.WizardCompletionPage1.Name = "WizardCompletionPage1"
        Me.WizardCompletionPage1.Title = "Concluído"
        Me.WizardCompletionPage1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.RadLabel4)
        Me.Panel3.Location = New System.Drawing.Point(0, 42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(667, 438)
        Me.Panel3.TabIndex = 2
        '
        'RadLabel4
        '
        Me.RadLabel4.AutoSize = False
        Me.RadLabel4.Location = New System.Drawing.Point(12, 14)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(643, 406)
        Me.RadLabel4.TabIndex = 0
        Me.RadLabel4.Text = "RadLabel4"
        Me.RadLabel4.ThemeName = "TelerikMetro"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.RadGroupBox1)
        Me.Panel1.Controls.Add(Me.RadLabel1)
        Me.Panel1.Location = New System.Drawing.Point(150, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 438)
        Me.Panel1.TabIndex = 0
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.RadTextBox1)
        Me.RadGroupBox1.FooterImageIndex = -1
        Me.RadGroupBox1.FooterImageKey = ""
        Me.RadGroupBox1.HeaderImageIndex = -1
        Me.RadGroupBox1.HeaderImageKey = ""
        Me.RadGroupBox1.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox1.HeaderText = "Nome da Ligação"
        Me.RadGroupBox1.Location = New System.Drawing.Point(15, 170)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox1.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox1.Size = New System.Drawing.Size(490, 67)
        Me.RadGroupBox1.TabIndex = 0
        Me.RadGroupBox1.Text = "Nome da Ligação"
        Me.RadGroupBox1.ThemeName = "TelerikMetro"
        '
        'RadTextBox1
        '
        Me.RadTextBox1.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox1.Name = "RadTextBox1"
        Me.RadTextBox1.Size = New System.Drawing.Size(480, 23)
        Me.RadTextBox1.TabIndex = 0
        Me.RadTextBox1.TabStop = False
        Me.RadTextBox1.ThemeName = "TelerikMetro"
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(15, 14)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(490, 55)
        Me.RadLabel1.TabIndex = 1
        Me.RadLabel1.Text = "<html><p>Bem-Vindo ao sistema de configuração de Base de Dados de contactos do IFS" & _
            "MS.</p><p>Comece por dar um nome à ligação e clique em <em><strong>Seguinte</stron" & _
            "g></em>.</p></html>"
        Me.RadLabel1.ThemeName = "TelerikMetro"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.RadGroupBox2)
        Me.Panel2.Controls.Add(Me.RadRadioButton8)
        Me.Panel2.Controls.Add(Me.RadRadioButton7)
        Me.Panel2.Controls.Add(Me.RadRadioButton5)
        Me.Panel2.Controls.Add(Me.RadRadioButton4)
        Me.Panel2.Controls.Add(Me.RadRadioButton6)
        Me.Panel2.Controls.Add(Me.RadRadioButton3)
        Me.Panel2.Controls.Add(Me.RadRadioButton2)
        Me.Panel2.Controls.Add(Me.RadRadioButton1)
        Me.Panel2.Controls.Add(Me.RadLabel2)
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(667, 438)
        Me.Panel2.TabIndex = 1
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Controls.Add(Me.RadLabel3)
        Me.RadGroupBox2.FooterImageIndex = -1
        Me.RadGroupBox2.FooterImageKey = ""
        Me.RadGroupBox2.GroupBoxStyle = Telerik.WinControls.UI.RadGroupBoxStyle.Office
        Me.RadGroupBox2.HeaderImageIndex = -1
        Me.RadGroupBox2.HeaderImageKey = ""
        Me.RadGroupBox2.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox2.HeaderText = "Descrição"
        Me.RadGroupBox2.Location = New System.Drawing.Point(240, 47)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox2.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox2.Size = New System.Drawing.Size(415, 332)
        Me.RadGroupBox2.TabIndex = 12
        Me.RadGroupBox2.Text = "Descrição"
        Me.RadGroupBox2.ThemeName = "TelerikMetro"
        '
        'RadLabel3
        '
        Me.RadLabel3.AutoSize = False
        Me.RadLabel3.Location = New System.Drawing.Point(5, 33)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(405, 294)
        Me.RadLabel3.TabIndex = 0
        Me.RadLabel3.ThemeName = "TelerikMetro"
        '
        'RadRadioButton8
        '
        Me.RadRadioButton8.Location = New System.Drawing.Point(31, 201)
        Me.RadRadioButton8.Name = "RadRadioButton8"
        Me.RadRadioButton8.Size = New System.Drawing.Size(152, 18)
        Me.RadRadioButton8.TabIndex = 11
        Me.RadRadioButton8.Text = "Outras Base de Dados"
        Me.RadRadioButton8.ThemeName = "TelerikMetro"
        '
        'RadRadioButton7
        '
        Me.RadRadioButton7.Location = New System.Drawing.Point(31, 177)
        Me.RadRadioButton7.Name = "RadRadioButton7"
        Me.RadRadioButton7.Size = New System.Drawing.Size(128, 18)
        Me.RadRadioButton7.TabIndex = 10
        Me.RadRadioButton7.Text = "CSV"
        Me.RadRadioButton7.ThemeName = "TelerikMetro"
        '
        'RadRadioButton5
        '
        Me.RadRadioButton5.Location = New System.Drawing.Point(49, 317)
        Me.RadRadioButton5.Name = "RadRadioButton5"
        Me.RadRadioButton5.Size = New System.Drawing.Size(128, 18)
        Me.RadRadioButton5.TabIndex = 9
        Me.RadRadioButton5.Text = "Access 2007/2010"
        Me.RadRadioButton5.ThemeName = "TelerikMetro"
        Me.RadRadioButton5.Visible = False
        '
        'RadRadioButton4
        '
        Me.RadRadioButton4.Location = New System.Drawing.Point(49, 365)
        Me.RadRadioButton4.Name = "RadRadioButton4"
        Me.RadRadioButton4.Size = New System.Drawing.Size(128, 18)
        Me.RadRadioButton4.TabIndex = 7
        Me.RadRadioButton4.Text = "Excel 2007/2010"
        Me.RadRadioButton4.ThemeName = "TelerikMetro"
        Me.RadRadioButton4.Visible = False
        '
        'RadRadioButton6
        '
        Me.RadRadioButton6.Location = New System.Drawing.Point(31, 153)
        Me.RadRadioButton6.Name = "RadRadioButton6"
        Me.RadRadioButton6.Size = New System.Drawing.Size(128, 18)
        Me.RadRadioButton6.TabIndex = 8
        Me.RadRadioButton6.Text = "Access"
        Me.RadRadioButton6.ThemeName = "TelerikMetro"
        '
        'RadRadioButton3
        '
        Me.RadRadioButton3.Location = New System.Drawing.Point(31, 129)
        Me.RadRadioButton3.Name = "RadRadioButton3"
        Me.RadRadioButton3.Size = New System.Drawing.Size(128, 18)
        Me.RadRadioButton3.TabIndex = 6
        Me.RadRadioButton3.Text = "Excel"
        Me.RadRadioButton3.ThemeName = "TelerikMetro"
        '
        'RadRadioButton2
        '
        Me.RadRadioButton2.Location = New System.Drawing.Point(49, 341)
        Me.RadRadioButton2.Name = "RadRadioButton2"
        Me.RadRadioButton2.Size = New System.Drawing.Size(110, 18)
        Me.RadRadioButton2.TabIndex = 5
        Me.RadRadioButton2.Text = "MySQL"
        Me.RadRadioButton2.ThemeName = "TelerikMetro"
        Me.RadRadioButton2.Visible = False
        '
        'RadRadioButton1
        '
        Me.RadRadioButton1.Location = New System.Drawing.Point(31, 105)
        Me.RadRadioButton1.Name = "RadRadioButton1"
        Me.RadRadioButton1.Size = New System.Drawing.Size(110, 18)
        Me.RadRadioButton1.TabIndex = 4
        Me.RadRadioButton1.Text = "SQL Server"
        Me.RadRadioButton1.ThemeName = "TelerikMetro"
        '
        'RadLabel2
        '
        Me.RadLabel2.AutoSize = False
        Me.RadLabel2.Location = New System.Drawing.Point(12, 14)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(643, 23)
        Me.RadLabel2.TabIndex = 3
        Me.RadLabel2.Text = "<html>Escolha o tipo de base de dados que pretende configurar e clique em <em><str" & _
            "ong>Seguinte</strong></em>.</html>"
        Me.RadLabel2.ThemeName = "TelerikMetro"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.RadGroupBox6)
        Me.Panel4.Controls.Add(Me.RadButton1)
        Me.Panel4.Controls.Add(Me.RadGroupBox5)
        Me.Panel4.Controls.Add(Me.RadGroupBox4)
        Me.Panel4.Controls.Add(Me.RadRadioButton10)
        Me.Panel4.Controls.Add(Me.RadRadioButton9)
        Me.Panel4.Controls.Add(Me.RadGroupBox3)
        Me.Panel4.Location = New System.Drawing.Point(0, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(667, 438)
        Me.Panel4.TabIndex = 3
        '
        'RadGroupBox6
        '
        Me.RadGroupBox6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox6.Controls.Add(Me.RadDropDownList1)
        Me.RadGroupBox6.FooterImageIndex = -1
        Me.RadGroupBox6.FooterImageKey = ""
        Me.RadGroupBox6.HeaderImageIndex = -1
        Me.RadGroupBox6.HeaderImageKey = ""
        Me.RadGroupBox6.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox6.HeaderText = "Base de Dados"
        Me.RadGroupBox6.Location = New System.Drawing.Point(12, 285)
        Me.RadGroupBox6.Name = "RadGroupBox6"
        Me.RadGroupBox6.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox6.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox6.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox6.TabIndex = 13
        Me.RadGroupBox6.Text = "Base de Dados"
        Me.RadGroupBox6.ThemeName = "TelerikMetro"
        '
        'RadDropDownList1
        '
        Me.RadDropDownList1.DropDownAnimationEnabled = True
        Me.RadDropDownList1.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList1.Name = "RadDropDownList1"
        Me.RadDropDownList1.ShowImageInEditorArea = True
        Me.RadDropDownList1.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList1.TabIndex = 0
        Me.RadDropDownList1.ThemeName = "TelerikMetro"
        '
        'RadButton1
        '
        Me.RadButton1.Location = New System.Drawing.Point(525, 402)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(130, 24)
        Me.RadButton1.TabIndex = 13
        Me.RadButton1.Text = "Testar Conecção"
        Me.RadButton1.ThemeName = "TelerikMetro"
        '
        'RadGroupBox5
        '
        Me.RadGroupBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox5.Controls.Add(Me.RadTextBox4)
        Me.RadGroupBox5.FooterImageIndex = -1
        Me.RadGroupBox5.FooterImageKey = ""
        Me.RadGroupBox5.HeaderImageIndex = -1
        Me.RadGroupBox5.HeaderImageKey = ""
        Me.RadGroupBox5.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox5.HeaderText = "Password"
        Me.RadGroupBox5.Location = New System.Drawing.Point(12, 212)
        Me.RadGroupBox5.Name = "RadGroupBox5"
        Me.RadGroupBox5.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox5.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox5.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox5.TabIndex = 12
        Me.RadGroupBox5.Text = "Password"
        Me.RadGroupBox5.ThemeName = "TelerikMetro"
        '
        'RadTextBox4
        '
        Me.RadTextBox4.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox4.Name = "RadTextBox4"
        Me.RadTextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RadTextBox4.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox4.TabIndex = 0
        Me.RadTextBox4.TabStop = False
        Me.RadTextBox4.ThemeName = "TelerikMetro"
        '
        'RadGroupBox4
        '
        Me.RadGroupBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox4.Controls.Add(Me.RadTextBox3)
        Me.RadGroupBox4.FooterImageIndex = -1
        Me.RadGroupBox4.FooterImageKey = ""
        Me.RadGroupBox4.HeaderImageIndex = -1
        Me.RadGroupBox4.HeaderImageKey = ""
        Me.RadGroupBox4.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox4.HeaderText = "Utilizador"
        Me.RadGroupBox4.Location = New System.Drawing.Point(12, 139)
        Me.RadGroupBox4.Name = "RadGroupBox4"
        Me.RadGroupBox4.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox4.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox4.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox4.TabIndex = 11
        Me.RadGroupBox4.Text = "Utilizador"
        Me.RadGroupBox4.ThemeName = "TelerikMetro"
        '
        'RadTextBox3
        '
        Me.RadTextBox3.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox3.Name = "RadTextBox3"
        Me.RadTextBox3.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox3.TabIndex = 0
        Me.RadTextBox3.TabStop = False
        Me.RadTextBox3.ThemeName = "TelerikMetro"
        '
        'RadRadioButton10
        '
        Me.RadRadioButton10.Location = New System.Drawing.Point(185, 101)
        Me.RadRadioButton10.Name = "RadRadioButton10"
        Me.RadRadioButton10.Size = New System.Drawing.Size(167, 18)
        Me.RadRadioButton10.TabIndex = 12
        Me.RadRadioButton10.Text = "Autenticação SQL Server"
        Me.RadRadioButton10.ThemeName = "TelerikMetro"
        '
        'RadRadioButton9
        '
        Me.RadRadioButton9.Location = New System.Drawing.Point(12, 101)
        Me.RadRadioButton9.Name = "RadRadioButton9"
        Me.RadRadioButton9.Size = New System.Drawing.Size(167, 18)
        Me.RadRadioButton9.TabIndex = 11
        Me.RadRadioButton9.Text = "Autenticação Windows"
        Me.RadRadioButton9.ThemeName = "TelerikMetro"
        Me.RadRadioButton9.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadGroupBox3
        '
        Me.RadGroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox3.Controls.Add(Me.RadDropDownList2)
        Me.RadGroupBox3.FooterImageIndex = -1
        Me.RadGroupBox3.FooterImageKey = ""
        Me.RadGroupBox3.HeaderImageIndex = -1
        Me.RadGroupBox3.HeaderImageKey = ""
        Me.RadGroupBox3.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox3.HeaderText = "Servidor"
        Me.RadGroupBox3.Location = New System.Drawing.Point(12, 13)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        Me.RadGroupBox3.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox3.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox3.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox3.TabIndex = 10
        Me.RadGroupBox3.Text = "Servidor"
        Me.RadGroupBox3.ThemeName = "TelerikMetro"
        '
        'RadDropDownList2
        '
        Me.RadDropDownList2.DropDownAnimationEnabled = True
        Me.RadDropDownList2.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList2.Name = "RadDropDownList2"
        Me.RadDropDownList2.ShowImageInEditorArea = True
        Me.RadDropDownList2.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList2.TabIndex = 0
        Me.RadDropDownList2.ThemeName = "TelerikMetro"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.RadGroupBox11)
        Me.Panel5.Controls.Add(Me.RadGroupBox12)
        Me.Panel5.Controls.Add(Me.RadGroupBox13)
        Me.Panel5.Controls.Add(Me.RadGroupBox10)
        Me.Panel5.Location = New System.Drawing.Point(0, 42)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(667, 438)
        Me.Panel5.TabIndex = 4
        '
        'RadGroupBox11
        '
        Me.RadGroupBox11.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox11.Controls.Add(Me.RadDropDownList6)
        Me.RadGroupBox11.FooterImageIndex = -1
        Me.RadGroupBox11.FooterImageKey = ""
        Me.RadGroupBox11.HeaderImageIndex = -1
        Me.RadGroupBox11.HeaderImageKey = ""
        Me.RadGroupBox11.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox11.HeaderText = "Base de Dados"
        Me.RadGroupBox11.Location = New System.Drawing.Point(12, 237)
        Me.RadGroupBox11.Name = "RadGroupBox11"
        Me.RadGroupBox11.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox11.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox11.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox11.TabIndex = 16
        Me.RadGroupBox11.Text = "Base de Dados"
        Me.RadGroupBox11.ThemeName = "TelerikMetro"
        '
        'RadDropDownList6
        '
        Me.RadDropDownList6.DropDownAnimationEnabled = True
        Me.RadDropDownList6.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList6.Name = "RadDropDownList6"
        Me.RadDropDownList6.ShowImageInEditorArea = True
        Me.RadDropDownList6.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList6.TabIndex = 0
        Me.RadDropDownList6.ThemeName = "TelerikMetro"
        '
        'RadGroupBox12
        '
        Me.RadGroupBox12.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox12.Controls.Add(Me.RadTextBox2)
        Me.RadGroupBox12.FooterImageIndex = -1
        Me.RadGroupBox12.FooterImageKey = ""
        Me.RadGroupBox12.HeaderImageIndex = -1
        Me.RadGroupBox12.HeaderImageKey = ""
        Me.RadGroupBox12.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox12.HeaderText = "Password"
        Me.RadGroupBox12.Location = New System.Drawing.Point(12, 164)
        Me.RadGroupBox12.Name = "RadGroupBox12"
        Me.RadGroupBox12.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox12.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox12.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox12.TabIndex = 15
        Me.RadGroupBox12.Text = "Password"
        Me.RadGroupBox12.ThemeName = "TelerikMetro"
        '
        'RadTextBox2
        '
        Me.RadTextBox2.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox2.Name = "RadTextBox2"
        Me.RadTextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RadTextBox2.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox2.TabIndex = 0
        Me.RadTextBox2.TabStop = False
        Me.RadTextBox2.ThemeName = "TelerikMetro"
        '
        'RadGroupBox13
        '
        Me.RadGroupBox13.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox13.Controls.Add(Me.RadTextBox5)
        Me.RadGroupBox13.FooterImageIndex = -1
        Me.RadGroupBox13.FooterImageKey = ""
        Me.RadGroupBox13.HeaderImageIndex = -1
        Me.RadGroupBox13.HeaderImageKey = ""
        Me.RadGroupBox13.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox13.HeaderText = "Utilizador"
        Me.RadGroupBox13.Location = New System.Drawing.Point(12, 91)
        Me.RadGroupBox13.Name = "RadGroupBox13"
        Me.RadGroupBox13.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox13.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox13.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox13.TabIndex = 14
        Me.RadGroupBox13.Text = "Utilizador"
        Me.RadGroupBox13.ThemeName = "TelerikMetro"
        '
        'RadTextBox5
        '
        Me.RadTextBox5.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox5.Name = "RadTextBox5"
        Me.RadTextBox5.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox5.TabIndex = 0
        Me.RadTextBox5.TabStop = False
        Me.RadTextBox5.ThemeName = "TelerikMetro"
        '
        'RadGroupBox10
        '
        Me.RadGroupBox10.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox10.Controls.Add(Me.RadTextBox6)
        Me.RadGroupBox10.FooterImageIndex = -1
        Me.RadGroupBox10.FooterImageKey = ""
        Me.RadGroupBox10.HeaderImageIndex = -1
        Me.RadGroupBox10.HeaderImageKey = ""
        Me.RadGroupBox10.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox10.HeaderText = "Servidor"
        Me.RadGroupBox10.Location = New System.Drawing.Point(12, 18)
        Me.RadGroupBox10.Name = "RadGroupBox10"
        Me.RadGroupBox10.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox10.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox10.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox10.TabIndex = 11
        Me.RadGroupBox10.Text = "Servidor"
        Me.RadGroupBox10.ThemeName = "TelerikMetro"
        '
        'RadTextBox6
        '
        Me.RadTextBox6.Location = New System.Drawing.Point(5, 31)
        Me.RadTextBox6.Name = "RadTextBox6"
        Me.RadTextBox6.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox6.TabIndex = 1
        Me.RadTextBox6.TabStop = False
        Me.RadTextBox6.Text = "localhost"
        Me.RadTextBox6.ThemeName = "TelerikMetro"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.RadButton4)
        Me.Panel6.Controls.Add(Me.RadButton3)
        Me.Panel6.Controls.Add(Me.RadCheckBox1)
        Me.Panel6.Controls.Add(Me.RadGroupBox14)
        Me.Panel6.Location = New System.Drawing.Point(0, 42)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(667, 438)
        Me.Panel6.TabIndex = 5
        '
        'RadButton4
        '
        Me.RadButton4.Location = New System.Drawing.Point(525, 400)
        Me.RadButton4.Name = "RadButton4"
        Me.RadButton4.Size = New System.Drawing.Size(130, 24)
        Me.RadButton4.TabIndex = 15
        Me.RadButton4.Text = "Testar Conecção"
        Me.RadButton4.ThemeName = "TelerikMetro"
        '
        'RadButton3
        '
        Me.RadButton3.Location = New System.Drawing.Point(525, 86)
        Me.RadButton3.Name = "RadButton3"
        Me.RadButton3.Size = New System.Drawing.Size(130, 24)
        Me.RadButton3.TabIndex = 14
        Me.RadButton3.Text = "Indicar Ficheiro"
        Me.RadButton3.ThemeName = "TelerikMetro"
        '
        'RadCheckBox1
        '
        Me.RadCheckBox1.Location = New System.Drawing.Point(12, 86)
        Me.RadCheckBox1.Name = "RadCheckBox1"
        Me.RadCheckBox1.Size = New System.Drawing.Size(166, 19)
        Me.RadCheckBox1.TabIndex = 13
        Me.RadCheckBox1.Text = "Primeira linha é cabeçalho"
        Me.RadCheckBox1.ThemeName = "TelerikMetro"
        Me.RadCheckBox1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadGroupBox14
        '
        Me.RadGroupBox14.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox14.Controls.Add(Me.RadTextBox7)
        Me.RadGroupBox14.FooterImageIndex = -1
        Me.RadGroupBox14.FooterImageKey = ""
        Me.RadGroupBox14.HeaderImageIndex = -1
        Me.RadGroupBox14.HeaderImageKey = ""
        Me.RadGroupBox14.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox14.HeaderText = "Ficheiro Excel"
        Me.RadGroupBox14.Location = New System.Drawing.Point(12, 13)
        Me.RadGroupBox14.Name = "RadGroupBox14"
        Me.RadGroupBox14.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox14.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox14.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox14.TabIndex = 12
        Me.RadGroupBox14.Text = "Ficheiro Excel"
        Me.RadGroupBox14.ThemeName = "TelerikMetro"
        '
        'RadTextBox7
        '
        Me.RadTextBox7.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox7.Name = "RadTextBox7"
        Me.RadTextBox7.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox7.TabIndex = 0
        Me.RadTextBox7.TabStop = False
        Me.RadTextBox7.ThemeName = "TelerikMetro"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(0, 42)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(667, 438)
        Me.Panel7.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.RadGroupBox20)
        Me.Panel8.Controls.Add(Me.RadCheckBox2)
        Me.Panel8.Controls.Add(Me.RadButton6)
        Me.Panel8.Controls.Add(Me.RadButton7)
        Me.Panel8.Controls.Add(Me.RadGroupBox18)
        Me.Panel8.Location = New System.Drawing.Point(0, 42)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(667, 438)
        Me.Panel8.TabIndex = 7
        '
        'RadGroupBox20
        '
        Me.RadGroupBox20.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox20.Controls.Add(Me.RadTextBox10)
        Me.RadGroupBox20.FooterImageIndex = -1
        Me.RadGroupBox20.FooterImageKey = ""
        Me.RadGroupBox20.HeaderImageIndex = -1
        Me.RadGroupBox20.HeaderImageKey = ""
        Me.RadGroupBox20.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox20.HeaderText = "Password"
        Me.RadGroupBox20.Location = New System.Drawing.Point(12, 116)
        Me.RadGroupBox20.Name = "RadGroupBox20"
        Me.RadGroupBox20.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox20.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox20.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox20.TabIndex = 18
        Me.RadGroupBox20.Text = "Password"
        Me.RadGroupBox20.ThemeName = "TelerikMetro"
        Me.RadGroupBox20.Visible = False
        '
        'RadTextBox10
        '
        Me.RadTextBox10.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox10.Name = "RadTextBox10"
        Me.RadTextBox10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RadTextBox10.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox10.TabIndex = 0
        Me.RadTextBox10.TabStop = False
        Me.RadTextBox10.ThemeName = "TelerikMetro"
        '
        'RadCheckBox2
        '
        Me.RadCheckBox2.Location = New System.Drawing.Point(12, 91)
        Me.RadCheckBox2.Name = "RadCheckBox2"
        Me.RadCheckBox2.Size = New System.Drawing.Size(102, 19)
        Me.RadCheckBox2.TabIndex = 19
        Me.RadCheckBox2.Text = "Tem password"
        Me.RadCheckBox2.ThemeName = "TelerikMetro"
        '
        'RadButton6
        '
        Me.RadButton6.Location = New System.Drawing.Point(525, 399)
        Me.RadButton6.Name = "RadButton6"
        Me.RadButton6.Size = New System.Drawing.Size(130, 24)
        Me.RadButton6.TabIndex = 18
        Me.RadButton6.Text = "Testar Conecção"
        Me.RadButton6.ThemeName = "TelerikMetro"
        '
        'RadButton7
        '
        Me.RadButton7.Location = New System.Drawing.Point(525, 86)
        Me.RadButton7.Name = "RadButton7"
        Me.RadButton7.Size = New System.Drawing.Size(130, 24)
        Me.RadButton7.TabIndex = 17
        Me.RadButton7.Text = "Indicar Ficheiro"
        Me.RadButton7.ThemeName = "TelerikMetro"
        '
        'RadGroupBox18
        '
        Me.RadGroupBox18.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox18.Controls.Add(Me.RadTextBox8)
        Me.RadGroupBox18.FooterImageIndex = -1
        Me.RadGroupBox18.FooterImageKey = ""
        Me.RadGroupBox18.HeaderImageIndex = -1
        Me.RadGroupBox18.HeaderImageKey = ""
        Me.RadGroupBox18.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox18.HeaderText = "Ficheiro Access"
        Me.RadGroupBox18.Location = New System.Drawing.Point(12, 13)
        Me.RadGroupBox18.Name = "RadGroupBox18"
        Me.RadGroupBox18.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox18.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox18.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox18.TabIndex = 16
        Me.RadGroupBox18.Text = "Ficheiro Access"
        Me.RadGroupBox18.ThemeName = "TelerikMetro"
        '
        'RadTextBox8
        '
        Me.RadTextBox8.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox8.Name = "RadTextBox8"
        Me.RadTextBox8.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox8.TabIndex = 0
        Me.RadTextBox8.TabStop = False
        Me.RadTextBox8.ThemeName = "TelerikMetro"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(0, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(667, 438)
        Me.Panel11.TabIndex = 10
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.RadGroupBox26)
        Me.Panel9.Controls.Add(Me.RadButton9)
        Me.Panel9.Controls.Add(Me.RadButton10)
        Me.Panel9.Controls.Add(Me.RadGroupBox23)
        Me.Panel9.Location = New System.Drawing.Point(0, 42)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(667, 438)
        Me.Panel9.TabIndex = 8
        '
        'RadGroupBox26
        '
        Me.RadGroupBox26.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox26.Controls.Add(Me.RadDropDownList11)
        Me.RadGroupBox26.FooterImageIndex = -1
        Me.RadGroupBox26.FooterImageKey = ""
        Me.RadGroupBox26.HeaderImageIndex = -1
        Me.RadGroupBox26.HeaderImageKey = ""
        Me.RadGroupBox26.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox26.HeaderText = "Caracter de separação de campos"
        Me.RadGroupBox26.Location = New System.Drawing.Point(12, 115)
        Me.RadGroupBox26.Name = "RadGroupBox26"
        Me.RadGroupBox26.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox26.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox26.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox26.TabIndex = 23
        Me.RadGroupBox26.Text = "Caracter de separação de campos"
        Me.RadGroupBox26.ThemeName = "TelerikMetro"
        '
        'RadDropDownList11
        '
        Me.RadDropDownList11.DropDownAnimationEnabled = True
        Me.RadDropDownList11.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList11.Name = "RadDropDownList11"
        Me.RadDropDownList11.ShowImageInEditorArea = True
        Me.RadDropDownList11.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList11.TabIndex = 0
        Me.RadDropDownList11.ThemeName = "TelerikMetro"
        '
        'RadButton9
        '
        Me.RadButton9.Location = New System.Drawing.Point(525, 411)
        Me.RadButton9.Name = "RadButton9"
        Me.RadButton9.Size = New System.Drawing.Size(130, 24)
        Me.RadButton9.TabIndex = 21
        Me.RadButton9.Text = "Testar Conecção"
        Me.RadButton9.ThemeName = "TelerikMetro"
        '
        'RadButton10
        '
        Me.RadButton10.Location = New System.Drawing.Point(517, 85)
        Me.RadButton10.Name = "RadButton10"
        Me.RadButton10.Size = New System.Drawing.Size(138, 24)
        Me.RadButton10.TabIndex = 20
        Me.RadButton10.Text = "Indicar Pasta dos CSVs"
        Me.RadButton10.ThemeName = "TelerikMetro"
        '
        'RadGroupBox23
        '
        Me.RadGroupBox23.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox23.Controls.Add(Me.RadTextBox9)
        Me.RadGroupBox23.FooterImageIndex = -1
        Me.RadGroupBox23.FooterImageKey = ""
        Me.RadGroupBox23.HeaderImageIndex = -1
        Me.RadGroupBox23.HeaderImageKey = ""
        Me.RadGroupBox23.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox23.HeaderText = "Ficheiro CSV"
        Me.RadGroupBox23.Location = New System.Drawing.Point(12, 12)
        Me.RadGroupBox23.Name = "RadGroupBox23"
        Me.RadGroupBox23.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox23.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox23.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox23.TabIndex = 19
        Me.RadGroupBox23.Text = "Ficheiro CSV"
        Me.RadGroupBox23.ThemeName = "TelerikMetro"
        '
        'RadTextBox9
        '
        Me.RadTextBox9.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox9.Name = "RadTextBox9"
        Me.RadTextBox9.Size = New System.Drawing.Size(633, 23)
        Me.RadTextBox9.TabIndex = 0
        Me.RadTextBox9.TabStop = False
        Me.RadTextBox9.ThemeName = "TelerikMetro"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.RadButton14)
        Me.Panel10.Controls.Add(Me.RadButton13)
        Me.Panel10.Controls.Add(Me.RadButton12)
        Me.Panel10.Controls.Add(Me.RadGroupBox29)
        Me.Panel10.Controls.Add(Me.RadGroupBox28)
        Me.Panel10.Controls.Add(Me.PainelAjuda)
        Me.Panel10.Location = New System.Drawing.Point(0, 42)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(667, 438)
        Me.Panel10.TabIndex = 9
        '
        'RadButton14
        '
        Me.RadButton14.Image = My.Resources.Resources._1329921870_help
        Me.RadButton14.Location = New System.Drawing.Point(12, 406)
        Me.RadButton14.Name = "RadButton14"
        Me.RadButton14.Size = New System.Drawing.Size(56, 24)
        Me.RadButton14.TabIndex = 24
        Me.RadButton14.Text = "Ajuda"
        Me.RadButton14.TextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.RadButton14.ThemeName = "TelerikMetro"
        '
        'RadButton13
        '
        Me.RadButton13.Location = New System.Drawing.Point(525, 195)
        Me.RadButton13.Name = "RadButton13"
        Me.RadButton13.Size = New System.Drawing.Size(130, 24)
        Me.RadButton13.TabIndex = 23
        Me.RadButton13.Text = "Testar Conecção"
        Me.RadButton13.ThemeName = "TelerikMetro"
        '
        'RadButton12
        '
        Me.RadButton12.Location = New System.Drawing.Point(525, 406)
        Me.RadButton12.Name = "RadButton12"
        Me.RadButton12.Size = New System.Drawing.Size(130, 24)
        Me.RadButton12.TabIndex = 22
        Me.RadButton12.Text = "Visualizar Dados"
        Me.RadButton12.ThemeName = "TelerikMetro"
        '
        'RadGroupBox29
        '
        Me.RadGroupBox29.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox29.Controls.Add(Me.RadTextBox12)
        Me.RadGroupBox29.FooterImageIndex = -1
        Me.RadGroupBox29.FooterImageKey = ""
        Me.RadGroupBox29.HeaderImageIndex = -1
        Me.RadGroupBox29.HeaderImageKey = ""
        Me.RadGroupBox29.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox29.HeaderText = "Comando Select"
        Me.RadGroupBox29.Location = New System.Drawing.Point(12, 225)
        Me.RadGroupBox29.Name = "RadGroupBox29"
        Me.RadGroupBox29.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox29.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox29.Size = New System.Drawing.Size(643, 175)
        Me.RadGroupBox29.TabIndex = 21
        Me.RadGroupBox29.Text = "Comando Select"
        Me.RadGroupBox29.ThemeName = "TelerikMetro"
        '
        'RadTextBox12
        '
        Me.RadTextBox12.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox12.Multiline = True
        Me.RadTextBox12.Name = "RadTextBox12"
        Me.RadTextBox12.RootElement.StretchVertically = True
        Me.RadTextBox12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RadTextBox12.Size = New System.Drawing.Size(633, 144)
        Me.RadTextBox12.TabIndex = 0
        Me.RadTextBox12.TabStop = False
        Me.RadTextBox12.ThemeName = "TelerikMetro"
        '
        'RadGroupBox28
        '
        Me.RadGroupBox28.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox28.Controls.Add(Me.RadTextBox11)
        Me.RadGroupBox28.FooterImageIndex = -1
        Me.RadGroupBox28.FooterImageKey = ""
        Me.RadGroupBox28.HeaderImageIndex = -1
        Me.RadGroupBox28.HeaderImageKey = ""
        Me.RadGroupBox28.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox28.HeaderText = "Ligação Base de Dados"
        Me.RadGroupBox28.Location = New System.Drawing.Point(12, 14)
        Me.RadGroupBox28.Name = "RadGroupBox28"
        Me.RadGroupBox28.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox28.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox28.Size = New System.Drawing.Size(643, 174)
        Me.RadGroupBox28.TabIndex = 20
        Me.RadGroupBox28.Text = "Ligação Base de Dados"
        Me.RadGroupBox28.ThemeName = "TelerikMetro"
        '
        'RadTextBox11
        '
        Me.RadTextBox11.Location = New System.Drawing.Point(5, 26)
        Me.RadTextBox11.Multiline = True
        Me.RadTextBox11.Name = "RadTextBox11"
        Me.RadTextBox11.RootElement.StretchVertically = True
        Me.RadTextBox11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RadTextBox11.Size = New System.Drawing.Size(633, 143)
        Me.RadTextBox11.TabIndex = 0
        Me.RadTextBox11.TabStop = False
        Me.RadTextBox11.ThemeName = "TelerikMetro"
        '
        'PainelAjuda
        '
        Me.PainelAjuda.Controls.Add(Me.Button1)
        Me.PainelAjuda.Controls.Add(Me.RadGroupBox31)
        Me.PainelAjuda.Controls.Add(Me.RadGroupBox30)
        Me.PainelAjuda.Location = New System.Drawing.Point(55, 0)
        Me.PainelAjuda.Name = "PainelAjuda"
        Me.PainelAjuda.Size = New System.Drawing.Size(550, 438)
        Me.PainelAjuda.TabIndex = 1
        Me.PainelAjuda.ThemeName = "TelerikMetro"
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = My.Resources.Resources._1329922525_gtk_close
        Me.Button1.Location = New System.Drawing.Point(507, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadGroupBox31
        '
        Me.RadGroupBox31.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox31.Controls.Add(Me.RadLabel6)
        Me.RadGroupBox31.FooterImageIndex = -1
        Me.RadGroupBox31.FooterImageKey = ""
        Me.RadGroupBox31.HeaderImageIndex = -1
        Me.RadGroupBox31.HeaderImageKey = ""
        Me.RadGroupBox31.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox31.HeaderText = "Sobre Comando Select"
        Me.RadGroupBox31.Location = New System.Drawing.Point(12, 236)
        Me.RadGroupBox31.Name = "RadGroupBox31"
        Me.RadGroupBox31.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox31.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox31.Size = New System.Drawing.Size(524, 174)
        Me.RadGroupBox31.TabIndex = 2
        Me.RadGroupBox31.Text = "Sobre Comando Select"
        Me.RadGroupBox31.ThemeName = "TelerikMetro"
        '
        'RadLabel6
        '
        Me.RadLabel6.AutoSize = False
        Me.RadLabel6.Location = New System.Drawing.Point(5, 30)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(514, 130)
        Me.RadLabel6.TabIndex = 0
        Me.RadLabel6.Text = resources.GetString("RadLabel6.Text")
        Me.RadLabel6.ThemeName = "TelerikMetro"
        '
        'RadGroupBox30
        '
        Me.RadGroupBox30.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox30.Controls.Add(Me.RadLabel5)
        Me.RadGroupBox30.FooterImageIndex = -1
        Me.RadGroupBox30.FooterImageKey = ""
        Me.RadGroupBox30.HeaderImageIndex = -1
        Me.RadGroupBox30.HeaderImageKey = ""
        Me.RadGroupBox30.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox30.HeaderText = "Sobre Ligação Base de Dados"
        Me.RadGroupBox30.Location = New System.Drawing.Point(12, 56)
        Me.RadGroupBox30.Name = "RadGroupBox30"
        Me.RadGroupBox30.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox30.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox30.Size = New System.Drawing.Size(524, 174)
        Me.RadGroupBox30.TabIndex = 1
        Me.RadGroupBox30.Text = "Sobre Ligação Base de Dados"
        Me.RadGroupBox30.ThemeName = "TelerikMetro"
        '
        'RadLabel5
        '
        Me.RadLabel5.AutoSize = False
        Me.RadLabel5.Location = New System.Drawing.Point(5, 30)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(514, 130)
        Me.RadLabel5.TabIndex = 0
        Me.RadLabel5.Text = resources.GetString("RadLabel5.Text")
        Me.RadLabel5.ThemeName = "TelerikMetro"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.RadButton2)
        Me.Panel12.Controls.Add(Me.RadGroupBox8)
        Me.Panel12.Controls.Add(Me.RadGroupBox9)
        Me.Panel12.Controls.Add(Me.RadGroupBox7)
        Me.Panel12.Location = New System.Drawing.Point(0, 42)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(667, 438)
        Me.Panel12.TabIndex = 11
        '
        'RadButton2
        '
        Me.RadButton2.Location = New System.Drawing.Point(525, 405)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.Size = New System.Drawing.Size(130, 24)
        Me.RadButton2.TabIndex = 16
        Me.RadButton2.Text = "Visualizar Dados"
        Me.RadButton2.ThemeName = "TelerikMetro"
        '
        'RadGroupBox8
        '
        Me.RadGroupBox8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox8.Controls.Add(Me.RadGridView1)
        Me.RadGroupBox8.FooterImageIndex = -1
        Me.RadGroupBox8.FooterImageKey = ""
        Me.RadGroupBox8.HeaderImageIndex = -1
        Me.RadGroupBox8.HeaderImageKey = ""
        Me.RadGroupBox8.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox8.HeaderText = "Campos"
        Me.RadGroupBox8.Location = New System.Drawing.Point(12, 85)
        Me.RadGroupBox8.Name = "RadGroupBox8"
        Me.RadGroupBox8.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox8.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox8.Size = New System.Drawing.Size(643, 239)
        Me.RadGroupBox8.TabIndex = 15
        Me.RadGroupBox8.Text = "Campos"
        Me.RadGroupBox8.ThemeName = "TelerikMetro"
        '
        'RadGroupBox9
        '
        Me.RadGroupBox9.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox9.Controls.Add(Me.RadDropDownList4)
        Me.RadGroupBox9.FooterImageIndex = -1
        Me.RadGroupBox9.FooterImageKey = ""
        Me.RadGroupBox9.HeaderImageIndex = -1
        Me.RadGroupBox9.HeaderImageKey = ""
        Me.RadGroupBox9.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox9.HeaderText = "Campo correspondente ao Telefone"
        Me.RadGroupBox9.Location = New System.Drawing.Point(12, 332)
        Me.RadGroupBox9.Name = "RadGroupBox9"
        Me.RadGroupBox9.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox9.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox9.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox9.TabIndex = 14
        Me.RadGroupBox9.Text = "Campo correspondente ao Telefone"
        Me.RadGroupBox9.ThemeName = "TelerikMetro"
        '
        'RadDropDownList4
        '
        Me.RadDropDownList4.DropDownAnimationEnabled = True
        Me.RadDropDownList4.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList4.Name = "RadDropDownList4"
        Me.RadDropDownList4.ShowImageInEditorArea = True
        Me.RadDropDownList4.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList4.TabIndex = 0
        Me.RadDropDownList4.ThemeName = "TelerikMetro"
        '
        'RadGroupBox7
        '
        Me.RadGroupBox7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox7.Controls.Add(Me.RadDropDownList3)
        Me.RadGroupBox7.FooterImageIndex = -1
        Me.RadGroupBox7.FooterImageKey = ""
        Me.RadGroupBox7.HeaderImageIndex = -1
        Me.RadGroupBox7.HeaderImageKey = ""
        Me.RadGroupBox7.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox7.HeaderText = "Tabelas"
        Me.RadGroupBox7.Location = New System.Drawing.Point(12, 12)
        Me.RadGroupBox7.Name = "RadGroupBox7"
        Me.RadGroupBox7.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox7.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox7.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox7.TabIndex = 14
        Me.RadGroupBox7.Text = "Tabelas"
        Me.RadGroupBox7.ThemeName = "TelerikMetro"
        '
        'RadDropDownList3
        '
        Me.RadDropDownList3.DropDownAnimationEnabled = True
        Me.RadDropDownList3.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList3.Name = "RadDropDownList3"
        Me.RadDropDownList3.ShowImageInEditorArea = True
        Me.RadDropDownList3.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList3.TabIndex = 0
        Me.RadDropDownList3.ThemeName = "TelerikMetro"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Location = New System.Drawing.Point(0, 42)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(667, 438)
        Me.Panel13.TabIndex = 12
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Controls.Add(Me.RadButton5)
        Me.Panel14.Controls.Add(Me.RadGroupBox17)
        Me.Panel14.Controls.Add(Me.RadGroupBox16)
        Me.Panel14.Controls.Add(Me.RadGroupBox15)
        Me.Panel14.Location = New System.Drawing.Point(0, 42)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(667, 438)
        Me.Panel14.TabIndex = 13
        '
        'RadButton5
        '
        Me.RadButton5.Location = New System.Drawing.Point(525, 406)
        Me.RadButton5.Name = "RadButton5"
        Me.RadButton5.Size = New System.Drawing.Size(130, 24)
        Me.RadButton5.TabIndex = 20
        Me.RadButton5.Text = "Visualizar Dados"
        Me.RadButton5.ThemeName = "TelerikMetro"
        '
        'RadGroupBox17
        '
        Me.RadGroupBox17.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox17.Controls.Add(Me.RadDropDownList7)
        Me.RadGroupBox17.FooterImageIndex = -1
        Me.RadGroupBox17.FooterImageKey = ""
        Me.RadGroupBox17.HeaderImageIndex = -1
        Me.RadGroupBox17.HeaderImageKey = ""
        Me.RadGroupBox17.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox17.HeaderText = "Tabelas"
        Me.RadGroupBox17.Location = New System.Drawing.Point(12, 13)
        Me.RadGroupBox17.Name = "RadGroupBox17"
        Me.RadGroupBox17.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox17.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox17.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox17.TabIndex = 18
        Me.RadGroupBox17.Text = "Tabelas"
        Me.RadGroupBox17.ThemeName = "TelerikMetro"
        '
        'RadDropDownList7
        '
        Me.RadDropDownList7.DropDownAnimationEnabled = True
        Me.RadDropDownList7.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList7.Name = "RadDropDownList7"
        Me.RadDropDownList7.ShowImageInEditorArea = True
        Me.RadDropDownList7.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList7.TabIndex = 0
        Me.RadDropDownList7.ThemeName = "TelerikMetro"
        '
        'RadGroupBox16
        '
        Me.RadGroupBox16.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox16.Controls.Add(Me.RadDropDownList5)
        Me.RadGroupBox16.FooterImageIndex = -1
        Me.RadGroupBox16.FooterImageKey = ""
        Me.RadGroupBox16.HeaderImageIndex = -1
        Me.RadGroupBox16.HeaderImageKey = ""
        Me.RadGroupBox16.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox16.HeaderText = "Campo correspondente ao Telefone"
        Me.RadGroupBox16.Location = New System.Drawing.Point(12, 333)
        Me.RadGroupBox16.Name = "RadGroupBox16"
        Me.RadGroupBox16.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox16.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox16.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox16.TabIndex = 17
        Me.RadGroupBox16.Text = "Campo correspondente ao Telefone"
        Me.RadGroupBox16.ThemeName = "TelerikMetro"
        '
        'RadDropDownList5
        '
        Me.RadDropDownList5.DropDownAnimationEnabled = True
        Me.RadDropDownList5.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList5.Name = "RadDropDownList5"
        Me.RadDropDownList5.ShowImageInEditorArea = True
        Me.RadDropDownList5.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList5.TabIndex = 0
        Me.RadDropDownList5.ThemeName = "TelerikMetro"
        '
        'RadGroupBox15
        '
        Me.RadGroupBox15.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox15.Controls.Add(Me.RadGridView2)
        Me.RadGroupBox15.FooterImageIndex = -1
        Me.RadGroupBox15.FooterImageKey = ""
        Me.RadGroupBox15.HeaderImageIndex = -1
        Me.RadGroupBox15.HeaderImageKey = ""
        Me.RadGroupBox15.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox15.HeaderText = "Campos"
        Me.RadGroupBox15.Location = New System.Drawing.Point(12, 88)
        Me.RadGroupBox15.Name = "RadGroupBox15"
        Me.RadGroupBox15.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox15.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox15.Size = New System.Drawing.Size(643, 239)
        Me.RadGroupBox15.TabIndex = 19
        Me.RadGroupBox15.Text = "Campos"
        Me.RadGroupBox15.ThemeName = "TelerikMetro"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Location = New System.Drawing.Point(0, 42)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(667, 438)
        Me.Panel15.TabIndex = 14
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.Controls.Add(Me.RadButton8)
        Me.Panel16.Controls.Add(Me.RadGroupBox19)
        Me.Panel16.Controls.Add(Me.RadGroupBox21)
        Me.Panel16.Controls.Add(Me.RadGroupBox22)
        Me.Panel16.Location = New System.Drawing.Point(0, 42)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(667, 438)
        Me.Panel16.TabIndex = 15
        '
        'RadButton8
        '
        Me.RadButton8.Location = New System.Drawing.Point(525, 401)
        Me.RadButton8.Name = "RadButton8"
        Me.RadButton8.Size = New System.Drawing.Size(130, 24)
        Me.RadButton8.TabIndex = 20
        Me.RadButton8.Text = "Visualizar Dados"
        Me.RadButton8.ThemeName = "TelerikMetro"
        '
        'RadGroupBox19
        '
        Me.RadGroupBox19.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox19.Controls.Add(Me.RadGridView3)
        Me.RadGroupBox19.FooterImageIndex = -1
        Me.RadGroupBox19.FooterImageKey = ""
        Me.RadGroupBox19.HeaderImageIndex = -1
        Me.RadGroupBox19.HeaderImageKey = ""
        Me.RadGroupBox19.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox19.HeaderText = "Campos"
        Me.RadGroupBox19.Location = New System.Drawing.Point(12, 83)
        Me.RadGroupBox19.Name = "RadGroupBox19"
        Me.RadGroupBox19.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox19.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox19.Size = New System.Drawing.Size(643, 239)
        Me.RadGroupBox19.TabIndex = 19
        Me.RadGroupBox19.Text = "Campos"
        Me.RadGroupBox19.ThemeName = "TelerikMetro"
        '
        'RadGroupBox21
        '
        Me.RadGroupBox21.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox21.Controls.Add(Me.RadDropDownList8)
        Me.RadGroupBox21.FooterImageIndex = -1
        Me.RadGroupBox21.FooterImageKey = ""
        Me.RadGroupBox21.HeaderImageIndex = -1
        Me.RadGroupBox21.HeaderImageKey = ""
        Me.RadGroupBox21.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox21.HeaderText = "Campo correspondente ao Telefone"
        Me.RadGroupBox21.Location = New System.Drawing.Point(12, 328)
        Me.RadGroupBox21.Name = "RadGroupBox21"
        Me.RadGroupBox21.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox21.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox21.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox21.TabIndex = 17
        Me.RadGroupBox21.Text = "Campo correspondente ao Telefone"
        Me.RadGroupBox21.ThemeName = "TelerikMetro"
        '
        'RadDropDownList8
        '
        Me.RadDropDownList8.DropDownAnimationEnabled = True
        Me.RadDropDownList8.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList8.Name = "RadDropDownList8"
        Me.RadDropDownList8.ShowImageInEditorArea = True
        Me.RadDropDownList8.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList8.TabIndex = 0
        Me.RadDropDownList8.ThemeName = "TelerikMetro"
        '
        'RadGroupBox22
        '
        Me.RadGroupBox22.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox22.Controls.Add(Me.RadDropDownList9)
        Me.RadGroupBox22.FooterImageIndex = -1
        Me.RadGroupBox22.FooterImageKey = ""
        Me.RadGroupBox22.HeaderImageIndex = -1
        Me.RadGroupBox22.HeaderImageKey = ""
        Me.RadGroupBox22.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox22.HeaderText = "Tabelas"
        Me.RadGroupBox22.Location = New System.Drawing.Point(12, 10)
        Me.RadGroupBox22.Name = "RadGroupBox22"
        Me.RadGroupBox22.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox22.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox22.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox22.TabIndex = 18
        Me.RadGroupBox22.Text = "Tabelas"
        Me.RadGroupBox22.ThemeName = "TelerikMetro"
        '
        'RadDropDownList9
        '
        Me.RadDropDownList9.DropDownAnimationEnabled = True
        Me.RadDropDownList9.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList9.Name = "RadDropDownList9"
        Me.RadDropDownList9.ShowImageInEditorArea = True
        Me.RadDropDownList9.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList9.TabIndex = 0
        Me.RadDropDownList9.ThemeName = "TelerikMetro"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.Controls.Add(Me.RadGroupBox27)
        Me.Panel17.Controls.Add(Me.RadButton11)
        Me.Panel17.Controls.Add(Me.RadGroupBox24)
        Me.Panel17.Controls.Add(Me.RadGroupBox25)
        Me.Panel17.Location = New System.Drawing.Point(0, 42)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(667, 438)
        Me.Panel17.TabIndex = 16
        '
        'RadGroupBox27
        '
        Me.RadGroupBox27.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox27.Controls.Add(Me.RadDropDownList12)
        Me.RadGroupBox27.FooterImageIndex = -1
        Me.RadGroupBox27.FooterImageKey = ""
        Me.RadGroupBox27.HeaderImageIndex = -1
        Me.RadGroupBox27.HeaderImageKey = ""
        Me.RadGroupBox27.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox27.HeaderText = "Ficheiro CSV"
        Me.RadGroupBox27.Location = New System.Drawing.Point(12, 3)
        Me.RadGroupBox27.Name = "RadGroupBox27"
        Me.RadGroupBox27.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox27.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox27.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox27.TabIndex = 28
        Me.RadGroupBox27.Text = "Ficheiro CSV"
        Me.RadGroupBox27.ThemeName = "TelerikMetro"
        '
        'RadDropDownList12
        '
        Me.RadDropDownList12.DropDownAnimationEnabled = True
        Me.RadDropDownList12.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList12.Name = "RadDropDownList12"
        Me.RadDropDownList12.ShowImageInEditorArea = True
        Me.RadDropDownList12.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList12.TabIndex = 0
        Me.RadDropDownList12.ThemeName = "TelerikMetro"
        '
        'RadButton11
        '
        Me.RadButton11.Location = New System.Drawing.Point(525, 402)
        Me.RadButton11.Name = "RadButton11"
        Me.RadButton11.Size = New System.Drawing.Size(130, 24)
        Me.RadButton11.TabIndex = 27
        Me.RadButton11.Text = "Visualizar Dados"
        Me.RadButton11.ThemeName = "TelerikMetro"
        '
        'RadGroupBox24
        '
        Me.RadGroupBox24.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox24.Controls.Add(Me.RadGridView4)
        Me.RadGroupBox24.FooterImageIndex = -1
        Me.RadGroupBox24.FooterImageKey = ""
        Me.RadGroupBox24.HeaderImageIndex = -1
        Me.RadGroupBox24.HeaderImageKey = ""
        Me.RadGroupBox24.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox24.HeaderText = "Campos"
        Me.RadGroupBox24.Location = New System.Drawing.Point(12, 76)
        Me.RadGroupBox24.Name = "RadGroupBox24"
        Me.RadGroupBox24.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox24.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox24.Size = New System.Drawing.Size(643, 247)
        Me.RadGroupBox24.TabIndex = 26
        Me.RadGroupBox24.Text = "Campos"
        Me.RadGroupBox24.ThemeName = "TelerikMetro"
        '
        'RadGroupBox25
        '
        Me.RadGroupBox25.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox25.Controls.Add(Me.RadDropDownList10)
        Me.RadGroupBox25.FooterImageIndex = -1
        Me.RadGroupBox25.FooterImageKey = ""
        Me.RadGroupBox25.HeaderImageIndex = -1
        Me.RadGroupBox25.HeaderImageKey = ""
        Me.RadGroupBox25.HeaderMargin = New System.Windows.Forms.Padding(0)
        Me.RadGroupBox25.HeaderText = "Campo correspondente ao Telefone"
        Me.RadGroupBox25.Location = New System.Drawing.Point(12, 329)
        Me.RadGroupBox25.Name = "RadGroupBox25"
        Me.RadGroupBox25.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox25.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox25.Size = New System.Drawing.Size(643, 67)
        Me.RadGroupBox25.TabIndex = 25
        Me.RadGroupBox25.Text = "Campo correspondente ao Telefone"
        Me.RadGroupBox25.ThemeName = "TelerikMetro"
        '
        'RadDropDownList10
        '
        Me.RadDropDownList10.DropDownAnimationEnabled = True
        Me.RadDropDownList10.Location = New System.Drawing.Point(5, 31)
        Me.RadDropDownList10.Name = "RadDropDownList10"
        Me.RadDropDownList10.ShowImageInEditorArea = True
        Me.RadDropDownList10.Size = New System.Drawing.Size(633, 20)
        Me.RadDropDownList10.TabIndex = 0
        Me.RadDropDownList10.ThemeName = "TelerikMetro"
        '
        'WizardWelcomePage1
        '
        Me.WizardWelcomePage1.ContentArea = Me.Panel1
        Me.WizardWelcomePage1.CustomizePageHeader = False
        Me.WizardWelcomePage1.HeaderVisibility = Telerik.WinControls.ElementVisibility.Collapsed
        Me.WizardWelcomePage1.Name = "WizardWelcomePage1"
        Me.WizardWelcomePage1.Title = "Bem-vindo"
        Me.WizardWelcomePage1.TitleVisibility = Telerik.WinControls.ElementVisibility.Collapsed
        Me.WizardWelcomePage1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage1
        '
        Me.WizardPage1.ContentArea = Me.Panel2
        Me.WizardPage1.CustomizePageHeader = False
        Me.WizardPage1.Header = ""
        Me.WizardPage1.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Title = "Base de Dados"
        Me.WizardPage1.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage2
        '
        Me.WizardPage2.ContentArea = Me.Panel4
        Me.WizardPage2.Header = ""
        Me.WizardPage2.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Title = "Base de Dados - SQL Server"
        Me.WizardPage2.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage3
        '
        Me.WizardPage3.ContentArea = Me.Panel5
        Me.WizardPage3.Header = ""
        Me.WizardPage3.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Title = "Base de Dados - MySQL"
        Me.WizardPage3.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage4
        '
        Me.WizardPage4.ContentArea = Me.Panel6
        Me.WizardPage4.Header = ""
        Me.WizardPage4.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Title = "Base de Dados - Excel"
        Me.WizardPage4.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage4.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage5
        '
        Me.WizardPage5.ContentArea = Me.Panel7
        Me.WizardPage5.Header = ""
        Me.WizardPage5.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage5.Name = "WizardPage5"
        Me.WizardPage5.Title = "Base de Dados - Excel 2007/2010"
        Me.WizardPage5.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage5.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage6
        '
        Me.WizardPage6.ContentArea = Me.Panel8
        Me.WizardPage6.Header = ""
        Me.WizardPage6.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage6.Name = "WizardPage6"
        Me.WizardPage6.Title = "Base de Dados - Access"
        Me.WizardPage6.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage6.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage9
        '
        Me.WizardPage9.ContentArea = Me.Panel11
        Me.WizardPage9.Header = ""
        Me.WizardPage9.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage9.Name = "WizardPage9"
        Me.WizardPage9.Title = "Base de Dados - Access 2007/2010"
        Me.WizardPage9.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage9.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage7
        '
        Me.WizardPage7.ContentArea = Me.Panel9
        Me.WizardPage7.Header = ""
        Me.WizardPage7.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage7.Name = "WizardPage7"
        Me.WizardPage7.Title = "Base de Dados - CSV"
        Me.WizardPage7.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage7.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage8
        '
        Me.WizardPage8.ContentArea = Me.Panel10
        Me.WizardPage8.Header = ""
        Me.WizardPage8.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage8.Name = "WizardPage8"
        Me.WizardPage8.Title = "Base de Dados - Outras Bases de Dados"
        Me.WizardPage8.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage8.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage10
        '
        Me.WizardPage10.ContentArea = Me.Panel12
        Me.WizardPage10.Header = ""
        Me.WizardPage10.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage10.Name = "WizardPage10"
        Me.WizardPage10.Title = "Base de Dados - SQL Server"
        Me.WizardPage10.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage10.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage11
        '
        Me.WizardPage11.ContentArea = Me.Panel13
        Me.WizardPage11.Header = ""
        Me.WizardPage11.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage11.Name = "WizardPage11"
        Me.WizardPage11.Title = "Base de Dados - MySQL"
        Me.WizardPage11.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage11.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage12
        '
        Me.WizardPage12.ContentArea = Me.Panel14
        Me.WizardPage12.Header = ""
        Me.WizardPage12.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage12.Name = "WizardPage12"
        Me.WizardPage12.Title = "Base de Dados - Excel"
        Me.WizardPage12.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage12.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage13
        '
        Me.WizardPage13.ContentArea = Me.Panel15
        Me.WizardPage13.Header = ""
        Me.WizardPage13.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage13.Name = "WizardPage13"
        Me.WizardPage13.Title = "Base de Dados - Excel 2007/2010"
        Me.WizardPage13.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage13.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage14
        '
        Me.WizardPage14.ContentArea = Me.Panel16
        Me.WizardPage14.Header = ""
        Me.WizardPage14.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage14.Name = "WizardPage14"
        Me.WizardPage14.Title = "Base de Dados - Access"
        Me.WizardPage14.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage14.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'WizardPage15
        '
        Me.WizardPage15.ContentArea = Me.Panel17
        Me.WizardPage15.Header = ""
        Me.WizardPage15.HeaderVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage15.Name = "WizardPage15"
        Me.WizardPage15.Title = "Base de Dados - CSV"
        Me.WizardPage15.TitleVisibility = Telerik.WinControls.ElementVisibility.Hidden
        Me.WizardPage15.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadGridView1
        '
        Me.RadGridView1.AutoScroll = True
        Me.RadGridView1.EnableFastScrolling = True
        Me.RadGridView1.Location = New System.Drawing.Point(5, 21)
        '
        '
        '
        Me.RadGridView1.MasterTemplate.AllowAddNewRow = False
        CustomCheckBoxColumn1.AllowSort = False
        CustomCheckBoxColumn1.HeaderText = "All"
        CustomCheckBoxColumn1.Name = "Select"
        GridViewTextBoxColumn1.FormatString = ""
        GridViewTextBoxColumn1.HeaderText = "Campo Base de Dados"
        GridViewTextBoxColumn1.Name = "nome"
        GridViewTextBoxColumn1.ReadOnly = True
        GridViewTextBoxColumn1.Width = 152
        GridViewTextBoxColumn2.FormatString = ""
        GridViewTextBoxColumn2.HeaderText = "Substituir por Nome"
        GridViewTextBoxColumn2.Name = "alias"
        GridViewTextBoxColumn2.Width = 139
        Me.RadGridView1.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {CustomCheckBoxColumn1, GridViewTextBoxColumn1, GridViewTextBoxColumn2})
        Me.RadGridView1.MasterTemplate.EnableGrouping = False
        Me.RadGridView1.Name = "RadGridView1"
        Me.RadGridView1.Size = New System.Drawing.Size(633, 208)
        Me.RadGridView1.TabIndex = 0
        Me.RadGridView1.Text = "RadGridView1"
        Me.RadGridView1.ThemeName = "TelerikMetro"
        '
        'RadGridView2
        '
        Me.RadGridView2.AutoScroll = True
        Me.RadGridView2.EnableFastScrolling = True
        Me.RadGridView2.Location = New System.Drawing.Point(5, 21)
        '
        '
        '
        Me.RadGridView2.MasterTemplate.AllowAddNewRow = False
        CustomCheckBoxColumn2.AllowSort = False
        CustomCheckBoxColumn2.FormatString = ""
        CustomCheckBoxColumn2.HeaderText = "All"
        CustomCheckBoxColumn2.Name = "Select"
        CustomCheckBoxColumn2.Width = 25
        GridViewTextBoxColumn3.FormatString = ""
        GridViewTextBoxColumn3.HeaderText = "Campo Base de Dados"
        GridViewTextBoxColumn3.Name = "nome"
        GridViewTextBoxColumn3.ReadOnly = True
        GridViewTextBoxColumn3.Width = 152
        GridViewTextBoxColumn4.FormatString = ""
        GridViewTextBoxColumn4.HeaderText = "Substituir por Nome"
        GridViewTextBoxColumn4.Name = "alias"
        GridViewTextBoxColumn4.Width = 139
        Me.RadGridView2.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {CustomCheckBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4})
        Me.RadGridView2.MasterTemplate.EnableGrouping = False
        Me.RadGridView2.Name = "RadGridView2"
        Me.RadGridView2.Size = New System.Drawing.Size(633, 213)
        Me.RadGridView2.TabIndex = 0
        Me.RadGridView2.Text = "RadGridView2"
        Me.RadGridView2.ThemeName = "TelerikMetro"
        '
        'RadGridView3
        '
        Me.RadGridView3.AutoScroll = True
        Me.RadGridView3.EnableFastScrolling = True
        Me.RadGridView3.Location = New System.Drawing.Point(5, 21)
        '
        '
        '
        Me.RadGridView3.MasterTemplate.AllowAddNewRow = False
        CustomCheckBoxColumn3.AllowSort = False
        CustomCheckBoxColumn3.HeaderText = "All"
        CustomCheckBoxColumn3.Name = "Select"
        GridViewTextBoxColumn5.FormatString = ""
        GridViewTextBoxColumn5.HeaderText = "Campo Base de Dados"
        GridViewTextBoxColumn5.Name = "nome"
        GridViewTextBoxColumn5.ReadOnly = True
        GridViewTextBoxColumn5.Width = 152
        GridViewTextBoxColumn6.FormatString = ""
        GridViewTextBoxColumn6.HeaderText = "Substituir por Nome"
        GridViewTextBoxColumn6.Name = "alias"
        GridViewTextBoxColumn6.Width = 139
        Me.RadGridView3.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {CustomCheckBoxColumn3, GridViewTextBoxColumn5, GridViewTextBoxColumn6})
        Me.RadGridView3.MasterTemplate.EnableGrouping = False
        Me.RadGridView3.Name = "RadGridView3"
        Me.RadGridView3.Size = New System.Drawing.Size(633, 208)
        Me.RadGridView3.TabIndex = 0
        Me.RadGridView3.Text = "RadGridView3"
        Me.RadGridView3.ThemeName = "TelerikMetro"
        '
        'RadGridView4
        '
        Me.RadGridView4.AutoScroll = True
        Me.RadGridView4.EnableFastScrolling = True
        Me.RadGridView4.Location = New System.Drawing.Point(5, 21)
        '
        '
        '
        Me.RadGridView4.MasterTemplate.AllowAddNewRow = False
        CustomCheckBoxColumn4.AllowSort = False
        CustomCheckBoxColumn4.HeaderText = "All"
        CustomCheckBoxColumn4.Name = "Select"
        GridViewTextBoxColumn7.FormatString = ""
        GridViewTextBoxColumn7.HeaderText = "Campo Base de Dados"
        GridViewTextBoxColumn7.Name = "nome"
        GridViewTextBoxColumn7.ReadOnly = True
        GridViewTextBoxColumn7.Width = 152
        GridViewTextBoxColumn8.FormatString = ""
        GridViewTextBoxColumn8.HeaderText = "Substituir por Nome"
        GridViewTextBoxColumn8.Name = "alias"
        GridViewTextBoxColumn8.Width = 139
        Me.RadGridView4.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {CustomCheckBoxColumn4, GridViewTextBoxColumn7, GridViewTextBoxColumn8})
        Me.RadGridView4.MasterTemplate.EnableGrouping = False
        Me.RadGridView4.Name = "RadGridView4"
        Me.RadGridView4.Size = New System.Drawing.Size(633, 221)
        Me.RadGridView4.TabIndex = 0
        Me.RadGridView4.Text = "RadGridView4"
        Me.RadGridView4.ThemeName = "TelerikMetro"
        '
        'RadFormCriarConn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 528)
        Me.Controls.Add(Me.RadWizard1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RadFormCriarConn"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ShowItemToolTips = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criar Nova Ligação"
        Me.ThemeName = "TelerikMetro"
        CType(Me.RadWizard1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadWizard1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.RadTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.RadGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox6.ResumeLayout(False)
        Me.RadGroupBox6.PerformLayout()
        CType(Me.RadDropDownList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox5.ResumeLayout(False)
        Me.RadGroupBox5.PerformLayout()
        CType(Me.RadTextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox4.ResumeLayout(False)
        Me.RadGroupBox4.PerformLayout()
        CType(Me.RadTextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadRadioButton9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox3.ResumeLayout(False)
        Me.RadGroupBox3.PerformLayout()
        CType(Me.RadDropDownList2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.RadGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox11.ResumeLayout(False)
        Me.RadGroupBox11.PerformLayout()
        CType(Me.RadDropDownList6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox12.ResumeLayout(False)
        Me.RadGroupBox12.PerformLayout()
        CType(Me.RadTextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox13.ResumeLayout(False)
        Me.RadGroupBox13.PerformLayout()
        CType(Me.RadTextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox10.ResumeLayout(False)
        Me.RadGroupBox10.PerformLayout()
        CType(Me.RadTextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox14.ResumeLayout(False)
        Me.RadGroupBox14.PerformLayout()
        CType(Me.RadTextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.RadGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox20.ResumeLayout(False)
        Me.RadGroupBox20.PerformLayout()
        CType(Me.RadTextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox18.ResumeLayout(False)
        Me.RadGroupBox18.PerformLayout()
        CType(Me.RadTextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.RadGroupBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox26.ResumeLayout(False)
        Me.RadGroupBox26.PerformLayout()
        CType(Me.RadDropDownList11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox23.ResumeLayout(False)
        Me.RadGroupBox23.PerformLayout()
        CType(Me.RadTextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.RadButton14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox29.ResumeLayout(False)
        Me.RadGroupBox29.PerformLayout()
        CType(Me.RadTextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox28.ResumeLayout(False)
        Me.RadGroupBox28.PerformLayout()
        CType(Me.RadTextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PainelAjuda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PainelAjuda.ResumeLayout(False)
        CType(Me.RadGroupBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox31.ResumeLayout(False)
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox30.ResumeLayout(False)
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox8.ResumeLayout(False)
        CType(Me.RadGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox9.ResumeLayout(False)
        Me.RadGroupBox9.PerformLayout()
        CType(Me.RadDropDownList4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox7.ResumeLayout(False)
        Me.RadGroupBox7.PerformLayout()
        CType(Me.RadDropDownList3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox17.ResumeLayout(False)
        Me.RadGroupBox17.PerformLayout()
        CType(Me.RadDropDownList7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox16.ResumeLayout(False)
        Me.RadGroupBox16.PerformLayout()
        CType(Me.RadDropDownList5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        CType(Me.RadButton8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox19.ResumeLayout(False)
        CType(Me.RadGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox21.ResumeLayout(False)
        Me.RadGroupBox21.PerformLayout()
        CType(Me.RadDropDownList8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox22.ResumeLayout(False)
        Me.RadGroupBox22.PerformLayout()
        CType(Me.RadDropDownList9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        CType(Me.RadGroupBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox27.ResumeLayout(False)
        Me.RadGroupBox27.PerformLayout()
        CType(Me.RadDropDownList12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox24.ResumeLayout(False)
        CType(Me.RadGroupBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox25.ResumeLayout(False)
        Me.RadGroupBox25.PerformLayout()
        CType(Me.RadDropDownList10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
