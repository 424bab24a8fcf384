Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SecurityPanel = New System.Windows.Forms.Panel()
        Me.secReset = New System.Windows.Forms.Button()
        Me.secApply = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.sec3 = New System.Windows.Forms.CheckBox()
        Me.sec2 = New System.Windows.Forms.CheckBox()
        Me.sec1 = New System.Windows.Forms.CheckBox()
        Me.BrowsingPanel = New System.Windows.Forms.Panel()
        Me.browsingReset = New System.Windows.Forms.Button()
        Me.browsingApply = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.browsing6 = New System.Windows.Forms.CheckBox()
        Me.browsing7 = New System.Windows.Forms.CheckBox()
        Me.browsing4 = New System.Windows.Forms.CheckBox()
        Me.browsing3 = New System.Windows.Forms.CheckBox()
        Me.browsing2 = New System.Windows.Forms.CheckBox()
        Me.browsing1 = New System.Windows.Forms.CheckBox()
        Me.WelcomePanel = New System.Windows.Forms.Panel()
        Me.Disclaimer = New System.Windows.Forms.LinkLabel()
        Me.DOWNADDON = New System.Windows.Forms.Button()
        Me.RESETALL = New System.Windows.Forms.Button()
        Me.DOWNIE = New System.Windows.Forms.Button()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.CleanPanel = New System.Windows.Forms.Panel()
        Me.Deleteall = New System.Windows.Forms.Button()
        Me.CleanApply = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.filesaddons = New System.Windows.Forms.CheckBox()
        Me.Passwords = New System.Windows.Forms.CheckBox()
        Me.Autodata = New System.Windows.Forms.CheckBox()
        Me.History = New System.Windows.Forms.CheckBox()
        Me.Cookies = New System.Windows.Forms.CheckBox()
        Me.TempFiles = New System.Windows.Forms.CheckBox()
        Me.resPanel = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.rReset = New System.Windows.Forms.Button()
        Me.rApply = New System.Windows.Forms.Button()
        Me.r9 = New System.Windows.Forms.CheckBox()
        Me.r8 = New System.Windows.Forms.CheckBox()
        Me.r7 = New System.Windows.Forms.CheckBox()
        Me.r6 = New System.Windows.Forms.CheckBox()
        Me.r10 = New System.Windows.Forms.CheckBox()
        Me.r5 = New System.Windows.Forms.CheckBox()
        Me.r4 = New System.Windows.Forms.CheckBox()
        Me.r3 = New System.Windows.Forms.CheckBox()
        Me.r2 = New System.Windows.Forms.CheckBox()
        Me.r1 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rsReset = New System.Windows.Forms.Button()
        Me.rsApply = New System.Windows.Forms.Button()
        Me.rs6 = New System.Windows.Forms.CheckBox()
        Me.rs9 = New System.Windows.Forms.CheckBox()
        Me.rs8 = New System.Windows.Forms.CheckBox()
        Me.rs7 = New System.Windows.Forms.CheckBox()
        Me.rs10 = New System.Windows.Forms.CheckBox()
        Me.rs5 = New System.Windows.Forms.CheckBox()
        Me.rs4 = New System.Windows.Forms.CheckBox()
        Me.rs3 = New System.Windows.Forms.CheckBox()
        Me.rs2 = New System.Windows.Forms.CheckBox()
        Me.rs1 = New System.Windows.Forms.CheckBox()
        Me.TweakPanel = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btReset = New System.Windows.Forms.Button()
        Me.btApply = New System.Windows.Forms.Button()
        Me.bt6 = New System.Windows.Forms.CheckBox()
        Me.bt10 = New System.Windows.Forms.CheckBox()
        Me.bt9 = New System.Windows.Forms.CheckBox()
        Me.bt8 = New System.Windows.Forms.CheckBox()
        Me.bt7 = New System.Windows.Forms.CheckBox()
        Me.bt5 = New System.Windows.Forms.CheckBox()
        Me.bt4 = New System.Windows.Forms.CheckBox()
        Me.bt3 = New System.Windows.Forms.CheckBox()
        Me.bt2 = New System.Windows.Forms.CheckBox()
        Me.bt1 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.bmReset = New System.Windows.Forms.Button()
        Me.bmApply = New System.Windows.Forms.Button()
        Me.bm5 = New System.Windows.Forms.CheckBox()
        Me.bm8 = New System.Windows.Forms.CheckBox()
        Me.bm7 = New System.Windows.Forms.CheckBox()
        Me.bm6 = New System.Windows.Forms.CheckBox()
        Me.bm4 = New System.Windows.Forms.CheckBox()
        Me.bm3 = New System.Windows.Forms.CheckBox()
        Me.bm2 = New System.Windows.Forms.CheckBox()
        Me.bm1 = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.tReset = New System.Windows.Forms.Button()
        Me.tApply = New System.Windows.Forms.Button()
        Me.t6 = New System.Windows.Forms.CheckBox()
        Me.t8 = New System.Windows.Forms.CheckBox()
        Me.t7 = New System.Windows.Forms.CheckBox()
        Me.t5 = New System.Windows.Forms.CheckBox()
        Me.t4 = New System.Windows.Forms.CheckBox()
        Me.t3 = New System.Windows.Forms.CheckBox()
        Me.t2 = New System.Windows.Forms.CheckBox()
        Me.t1 = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.InternetOptionsReset = New System.Windows.Forms.Button()
        Me.sec = New System.Windows.Forms.Button()
        Me.pro = New System.Windows.Forms.Button()
        Me.pri = New System.Windows.Forms.Button()
        Me.gen = New System.Windows.Forms.Button()
        Me.cont = New System.Windows.Forms.Button()
        Me.con = New System.Windows.Forms.Button()
        Me.adv = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.advReset = New System.Windows.Forms.Button()
        Me.advApply = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Browse = New System.Windows.Forms.Button()
        Me.DownDir = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Title = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.a5 = New System.Windows.Forms.CheckBox()
        Me.a3 = New System.Windows.Forms.CheckBox()
        Me.a2 = New System.Windows.Forms.CheckBox()
        Me.a1 = New System.Windows.Forms.CheckBox()
        Me.AboutPanel = New System.Windows.Forms.Panel()
        Me.Syvirio = New System.Windows.Forms.LinkLabel()
        Me.ietips = New System.Windows.Forms.LinkLabel()
        Me.beinpc = New System.Windows.Forms.LinkLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.welvero = New System.Windows.Forms.LinkLabel()
        Me.bratatix = New System.Windows.Forms.LinkLabel()
        Me.updates = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RepairPanel = New System.Windows.Forms.Panel()
        Me.freeze = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.processfix = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.getback = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.slowie = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.FIXHTTP = New System.Windows.Forms.Button()
        Me.FIXWhite = New System.Windows.Forms.Button()
        Me.FIXFont = New System.Windows.Forms.Button()
        Me.FIXRUN = New System.Windows.Forms.Button()
        Me.FIXIE = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.About = New System.Windows.Forms.LinkLabel()
        Me.Repair = New System.Windows.Forms.LinkLabel()
        Me.Security = New System.Windows.Forms.LinkLabel()
        Me.Restrictions = New System.Windows.Forms.LinkLabel()
        Me.TweakIE = New System.Windows.Forms.LinkLabel()
        Me.CleanFiles = New System.Windows.Forms.LinkLabel()
        Me.Welcome = New System.Windows.Forms.LinkLabel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.BrowsingOptions = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.SecurityPanel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.BrowsingPanel.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.WelcomePanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CleanPanel.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.resPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TweakPanel.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.AboutPanel.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.RepairPanel.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SecurityPanel
        '
        Me.SecurityPanel.BackColor = System.Drawing.SystemColors.Window
        Me.SecurityPanel.Controls.Add(Me.secReset)
        Me.SecurityPanel.Controls.Add(Me.secApply)
        Me.SecurityPanel.Controls.Add(Me.GroupBox3)
        Me.SecurityPanel.Controls.Add(Me.GroupBox2)
        Me.SecurityPanel.Location = New System.Drawing.Point(169, -3)
        Me.SecurityPanel.Name = "SecurityPanel"
        Me.SecurityPanel.Size = New System.Drawing.Size(601, 459)
        Me.SecurityPanel.TabIndex = 2
        '
        'secReset
        '
        Me.secReset.Location = New System.Drawing.Point(470, 409)
        Me.secReset.Name = "secReset"
        Me.secReset.Size = New System.Drawing.Size(75, 23)
        Me.secReset.TabIndex = 15
        Me.secReset.Text = "Reset"
        Me.secReset.UseVisualStyleBackColor = True
        '
        'secApply
        '
        Me.secApply.Location = New System.Drawing.Point(372, 409)
        Me.secApply.Name = "secApply"
        Me.secApply.Size = New System.Drawing.Size(75, 23)
        Me.secApply.TabIndex = 14
        Me.secApply.Text = "Apply"
        Me.secApply.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox5)
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 171)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(535, 203)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Advanced Configuration"
        '
        'ComboBox5
        '
        Me.ComboBox5.DisplayMember = "0"
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Turn On", "Turn Off"})
        Me.ComboBox5.Location = New System.Drawing.Point(191, 156)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox5.TabIndex = 21
        '
        'ComboBox4
        '
        Me.ComboBox4.DisplayMember = "0"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Turn On", "Turn Off"})
        Me.ComboBox4.Location = New System.Drawing.Point(191, 122)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox4.TabIndex = 20
        '
        'ComboBox3
        '
        Me.ComboBox3.DisplayMember = "0"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Turn On", "Turn Off"})
        Me.ComboBox3.Location = New System.Drawing.Point(191, 88)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox3.TabIndex = 19
        '
        'ComboBox2
        '
        Me.ComboBox2.DisplayMember = "0"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Turn On", "Turn Off"})
        Me.ComboBox2.Location = New System.Drawing.Point(191, 58)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox2.TabIndex = 18
        '
        'ComboBox1
        '
        Me.ComboBox1.DisplayMember = "0"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Automatic", "Manual", "Turn Off"})
        Me.ComboBox1.Location = New System.Drawing.Point(191, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(167, 21)
        Me.ComboBox1.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 15)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "InPrivate Browsing"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "InPrivate Filtering"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Security Setting Check feature"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 15)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Managing SmartScreen Filter"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Managing Phishing Filter"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.sec3)
        Me.GroupBox2.Controls.Add(Me.sec2)
        Me.GroupBox2.Controls.Add(Me.sec1)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(535, 141)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "General"
        '
        'sec3
        '
        Me.sec3.AutoSize = True
        Me.sec3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sec3.Location = New System.Drawing.Point(11, 102)
        Me.sec3.Name = "sec3"
        Me.sec3.Size = New System.Drawing.Size(278, 19)
        Me.sec3.TabIndex = 35
        Me.sec3.Text = "Turn off ""Delete Browsing History"" functionality"
        Me.sec3.UseVisualStyleBackColor = True
        '
        'sec2
        '
        Me.sec2.AutoSize = True
        Me.sec2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sec2.Location = New System.Drawing.Point(11, 65)
        Me.sec2.Name = "sec2"
        Me.sec2.Size = New System.Drawing.Size(350, 19)
        Me.sec2.TabIndex = 3
        Me.sec2.Text = "Disable toolbars and extension when InPrivate Browsing starts"
        Me.sec2.UseVisualStyleBackColor = True
        '
        'sec1
        '
        Me.sec1.AutoSize = True
        Me.sec1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sec1.Location = New System.Drawing.Point(11, 28)
        Me.sec1.Name = "sec1"
        Me.sec1.Size = New System.Drawing.Size(271, 19)
        Me.sec1.TabIndex = 2
        Me.sec1.Text = "Prevent Bypassing Smart Screen Filter Warning"
        Me.sec1.UseVisualStyleBackColor = True
        '
        'BrowsingPanel
        '
        Me.BrowsingPanel.BackColor = System.Drawing.SystemColors.Window
        Me.BrowsingPanel.Controls.Add(Me.browsingReset)
        Me.BrowsingPanel.Controls.Add(Me.browsingApply)
        Me.BrowsingPanel.Controls.Add(Me.GroupBox4)
        Me.BrowsingPanel.Location = New System.Drawing.Point(169, 0)
        Me.BrowsingPanel.Name = "BrowsingPanel"
        Me.BrowsingPanel.Size = New System.Drawing.Size(601, 456)
        Me.BrowsingPanel.TabIndex = 3
        '
        'browsingReset
        '
        Me.browsingReset.Location = New System.Drawing.Point(470, 409)
        Me.browsingReset.Name = "browsingReset"
        Me.browsingReset.Size = New System.Drawing.Size(75, 23)
        Me.browsingReset.TabIndex = 2
        Me.browsingReset.Text = "Reset"
        Me.browsingReset.UseVisualStyleBackColor = True
        '
        'browsingApply
        '
        Me.browsingApply.Location = New System.Drawing.Point(372, 409)
        Me.browsingApply.Name = "browsingApply"
        Me.browsingApply.Size = New System.Drawing.Size(75, 23)
        Me.browsingApply.TabIndex = 1
        Me.browsingApply.Text = "Apply"
        Me.browsingApply.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.browsing6)
        Me.GroupBox4.Controls.Add(Me.browsing7)
        Me.GroupBox4.Controls.Add(Me.browsing4)
        Me.GroupBox4.Controls.Add(Me.browsing3)
        Me.GroupBox4.Controls.Add(Me.browsing2)
        Me.GroupBox4.Controls.Add(Me.browsing1)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(529, 229)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Browsing Options"
        '
        'browsing6
        '
        Me.browsing6.AutoSize = True
        Me.browsing6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing6.Location = New System.Drawing.Point(20, 162)
        Me.browsing6.Name = "browsing6"
        Me.browsing6.Size = New System.Drawing.Size(150, 19)
        Me.browsing6.TabIndex = 29
        Me.browsing6.Text = "Turn off Picture Display"
        Me.browsing6.UseVisualStyleBackColor = True
        '
        'browsing7
        '
        Me.browsing7.AutoSize = True
        Me.browsing7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing7.Location = New System.Drawing.Point(20, 196)
        Me.browsing7.Name = "browsing7"
        Me.browsing7.Size = New System.Drawing.Size(207, 19)
        Me.browsing7.TabIndex = 26
        Me.browsing7.Text = "Turn off Automatic image resizing"
        Me.browsing7.UseVisualStyleBackColor = True
        '
        'browsing4
        '
        Me.browsing4.AutoSize = True
        Me.browsing4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing4.Location = New System.Drawing.Point(20, 128)
        Me.browsing4.Name = "browsing4"
        Me.browsing4.Size = New System.Drawing.Size(110, 19)
        Me.browsing4.TabIndex = 24
        Me.browsing4.Text = "Turn off sounds"
        Me.browsing4.UseVisualStyleBackColor = True
        '
        'browsing3
        '
        Me.browsing3.AutoSize = True
        Me.browsing3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing3.Location = New System.Drawing.Point(20, 94)
        Me.browsing3.Name = "browsing3"
        Me.browsing3.Size = New System.Drawing.Size(128, 19)
        Me.browsing3.TabIndex = 23
        Me.browsing3.Text = "Turn off Animation"
        Me.browsing3.UseVisualStyleBackColor = True
        '
        'browsing2
        '
        Me.browsing2.AutoSize = True
        Me.browsing2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing2.Location = New System.Drawing.Point(20, 60)
        Me.browsing2.Name = "browsing2"
        Me.browsing2.Size = New System.Drawing.Size(125, 19)
        Me.browsing2.TabIndex = 22
        Me.browsing2.Text = "Turn off Clear type"
        Me.browsing2.UseVisualStyleBackColor = True
        '
        'browsing1
        '
        Me.browsing1.AutoSize = True
        Me.browsing1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsing1.Location = New System.Drawing.Point(20, 26)
        Me.browsing1.Name = "browsing1"
        Me.browsing1.Size = New System.Drawing.Size(163, 19)
        Me.browsing1.TabIndex = 21
        Me.browsing1.Text = "Turn off Smooth Scrolling"
        Me.browsing1.UseVisualStyleBackColor = True
        '
        'WelcomePanel
        '
        Me.WelcomePanel.BackColor = System.Drawing.SystemColors.Window
        Me.WelcomePanel.Controls.Add(Me.Disclaimer)
        Me.WelcomePanel.Controls.Add(Me.DOWNADDON)
        Me.WelcomePanel.Controls.Add(Me.RESETALL)
        Me.WelcomePanel.Controls.Add(Me.DOWNIE)
        Me.WelcomePanel.Controls.Add(Me.RichTextBox3)
        Me.WelcomePanel.Controls.Add(Me.PictureBox1)
        Me.WelcomePanel.Controls.Add(Me.RichTextBox4)
        Me.WelcomePanel.Controls.Add(Me.PictureBox3)
        Me.WelcomePanel.Location = New System.Drawing.Point(165, -2)
        Me.WelcomePanel.Name = "WelcomePanel"
        Me.WelcomePanel.Size = New System.Drawing.Size(602, 458)
        Me.WelcomePanel.TabIndex = 4
        '
        'Disclaimer
        '
        Me.Disclaimer.AutoSize = True
        Me.Disclaimer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disclaimer.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Disclaimer.Location = New System.Drawing.Point(15, 408)
        Me.Disclaimer.Name = "Disclaimer"
        Me.Disclaimer.Size = New System.Drawing.Size(68, 17)
        Me.Disclaimer.TabIndex = 4
        Me.Disclaimer.TabStop = True
        Me.Disclaimer.Text = "Disclaimer"
        '
        'DOWNADDON
        '
        Me.DOWNADDON.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOWNADDON.Location = New System.Drawing.Point(400, 278)
        Me.DOWNADDON.Name = "DOWNADDON"
        Me.DOWNADDON.Size = New System.Drawing.Size(130, 24)
        Me.DOWNADDON.TabIndex = 3
        Me.DOWNADDON.Text = "Download Addons"
        Me.DOWNADDON.UseVisualStyleBackColor = True
        '
        'RESETALL
        '
        Me.RESETALL.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESETALL.Location = New System.Drawing.Point(220, 278)
        Me.RESETALL.Name = "RESETALL"
        Me.RESETALL.Size = New System.Drawing.Size(130, 24)
        Me.RESETALL.TabIndex = 2
        Me.RESETALL.Text = "Reset To Defaults"
        Me.RESETALL.UseVisualStyleBackColor = True
        '
        'DOWNIE
        '
        Me.DOWNIE.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOWNIE.Location = New System.Drawing.Point(40, 278)
        Me.DOWNIE.Name = "DOWNIE"
        Me.DOWNIE.Size = New System.Drawing.Size(130, 24)
        Me.DOWNIE.TabIndex = 1
        Me.DOWNIE.Text = "Download IE 8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.DOWNIE.UseVisualStyleBackColor = True
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(14, 60)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(379, 206)
        Me.RichTextBox3.TabIndex = 2
        Me.RichTextBox3.Text = resources.GetString("RichTextBox3.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(403, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(146, 149)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox4.Location = New System.Drawing.Point(17, 339)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(545, 96)
        Me.RichTextBox4.TabIndex = 7
        Me.RichTextBox4.Text = resources.GetString("RichTextBox4.Text")
        '
        'CleanPanel
        '
        Me.CleanPanel.BackColor = System.Drawing.SystemColors.Window
        Me.CleanPanel.Controls.Add(Me.Deleteall)
        Me.CleanPanel.Controls.Add(Me.CleanApply)
        Me.CleanPanel.Controls.Add(Me.GroupBox6)
        Me.CleanPanel.Location = New System.Drawing.Point(165, 1)
        Me.CleanPanel.Name = "CleanPanel"
        Me.CleanPanel.Size = New System.Drawing.Size(605, 455)
        Me.CleanPanel.TabIndex = 5
        '
        'Deleteall
        '
        Me.Deleteall.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deleteall.Location = New System.Drawing.Point(470, 409)
        Me.Deleteall.Name = "Deleteall"
        Me.Deleteall.Size = New System.Drawing.Size(75, 23)
        Me.Deleteall.TabIndex = 7
        Me.Deleteall.Text = "Delete All"
        Me.Deleteall.UseVisualStyleBackColor = True
        '
        'CleanApply
        '
        Me.CleanApply.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CleanApply.Location = New System.Drawing.Point(372, 409)
        Me.CleanApply.Name = "CleanApply"
        Me.CleanApply.Size = New System.Drawing.Size(75, 23)
        Me.CleanApply.TabIndex = 6
        Me.CleanApply.Text = "Apply"
        Me.CleanApply.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.filesaddons)
        Me.GroupBox6.Controls.Add(Me.Passwords)
        Me.GroupBox6.Controls.Add(Me.Autodata)
        Me.GroupBox6.Controls.Add(Me.History)
        Me.GroupBox6.Controls.Add(Me.Cookies)
        Me.GroupBox6.Controls.Add(Me.TempFiles)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(539, 250)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Select files to be deleted"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(366, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(124, 134)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'filesaddons
        '
        Me.filesaddons.AutoSize = True
        Me.filesaddons.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filesaddons.Location = New System.Drawing.Point(22, 209)
        Me.filesaddons.Name = "filesaddons"
        Me.filesaddons.Size = New System.Drawing.Size(274, 19)
        Me.filesaddons.TabIndex = 5
        Me.filesaddons.Text = "Also delete files and settings stored by add-ons"
        Me.filesaddons.UseVisualStyleBackColor = True
        '
        'Passwords
        '
        Me.Passwords.AutoSize = True
        Me.Passwords.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Passwords.Location = New System.Drawing.Point(22, 173)
        Me.Passwords.Name = "Passwords"
        Me.Passwords.Size = New System.Drawing.Size(81, 19)
        Me.Passwords.TabIndex = 4
        Me.Passwords.Text = "Passwords"
        Me.Passwords.UseVisualStyleBackColor = True
        '
        'Autodata
        '
        Me.Autodata.AutoSize = True
        Me.Autodata.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Autodata.Location = New System.Drawing.Point(22, 137)
        Me.Autodata.Name = "Autodata"
        Me.Autodata.Size = New System.Drawing.Size(130, 19)
        Me.Autodata.TabIndex = 3
        Me.Autodata.Text = "AutoComplete data"
        Me.Autodata.UseVisualStyleBackColor = True
        '
        'History
        '
        Me.History.AutoSize = True
        Me.History.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.History.Location = New System.Drawing.Point(22, 101)
        Me.History.Name = "History"
        Me.History.Size = New System.Drawing.Size(64, 19)
        Me.History.TabIndex = 2
        Me.History.Text = "History"
        Me.History.UseVisualStyleBackColor = True
        '
        'Cookies
        '
        Me.Cookies.AutoSize = True
        Me.Cookies.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cookies.Location = New System.Drawing.Point(22, 65)
        Me.Cookies.Name = "Cookies"
        Me.Cookies.Size = New System.Drawing.Size(68, 19)
        Me.Cookies.TabIndex = 1
        Me.Cookies.Text = "Cookies"
        Me.Cookies.UseVisualStyleBackColor = True
        '
        'TempFiles
        '
        Me.TempFiles.AutoSize = True
        Me.TempFiles.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempFiles.Location = New System.Drawing.Point(22, 29)
        Me.TempFiles.Name = "TempFiles"
        Me.TempFiles.Size = New System.Drawing.Size(154, 19)
        Me.TempFiles.TabIndex = 0
        Me.TempFiles.Text = "Temporary Internet Files"
        Me.TempFiles.UseVisualStyleBackColor = True
        '
        'resPanel
        '
        Me.resPanel.BackColor = System.Drawing.SystemColors.Window
        Me.resPanel.Controls.Add(Me.TabControl1)
        Me.resPanel.Location = New System.Drawing.Point(169, -3)
        Me.resPanel.Name = "resPanel"
        Me.resPanel.Size = New System.Drawing.Size(601, 459)
        Me.resPanel.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(10, 15)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(539, 425)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.rReset)
        Me.TabPage1.Controls.Add(Me.rApply)
        Me.TabPage1.Controls.Add(Me.r9)
        Me.TabPage1.Controls.Add(Me.r8)
        Me.TabPage1.Controls.Add(Me.r7)
        Me.TabPage1.Controls.Add(Me.r6)
        Me.TabPage1.Controls.Add(Me.r10)
        Me.TabPage1.Controls.Add(Me.r5)
        Me.TabPage1.Controls.Add(Me.r4)
        Me.TabPage1.Controls.Add(Me.r3)
        Me.TabPage1.Controls.Add(Me.r2)
        Me.TabPage1.Controls.Add(Me.r1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(531, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Restrictions"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'rReset
        '
        Me.rReset.Location = New System.Drawing.Point(439, 356)
        Me.rReset.Name = "rReset"
        Me.rReset.Size = New System.Drawing.Size(75, 23)
        Me.rReset.TabIndex = 12
        Me.rReset.Text = "Reset"
        Me.rReset.UseVisualStyleBackColor = True
        '
        'rApply
        '
        Me.rApply.Location = New System.Drawing.Point(346, 357)
        Me.rApply.Name = "rApply"
        Me.rApply.Size = New System.Drawing.Size(75, 23)
        Me.rApply.TabIndex = 11
        Me.rApply.Text = "Apply"
        Me.rApply.UseVisualStyleBackColor = True
        '
        'r9
        '
        Me.r9.AutoSize = True
        Me.r9.Location = New System.Drawing.Point(15, 291)
        Me.r9.Name = "r9"
        Me.r9.Size = New System.Drawing.Size(294, 19)
        Me.r9.TabIndex = 9
        Me.r9.Text = "Turn off Auto Complete feature for Web Addresses"
        Me.r9.UseVisualStyleBackColor = True
        '
        'r8
        '
        Me.r8.AutoSize = True
        Me.r8.Location = New System.Drawing.Point(15, 257)
        Me.r8.Name = "r8"
        Me.r8.Size = New System.Drawing.Size(227, 19)
        Me.r8.TabIndex = 8
        Me.r8.Text = "Disable the Reset Web Settings feature"
        Me.r8.UseVisualStyleBackColor = True
        '
        'r7
        '
        Me.r7.AutoSize = True
        Me.r7.Location = New System.Drawing.Point(15, 223)
        Me.r7.Name = "r7"
        Me.r7.Size = New System.Drawing.Size(200, 19)
        Me.r7.TabIndex = 7
        Me.r7.Text = "Disable Auto Complete for forms"
        Me.r7.UseVisualStyleBackColor = True
        '
        'r6
        '
        Me.r6.AutoSize = True
        Me.r6.Location = New System.Drawing.Point(15, 189)
        Me.r6.Name = "r6"
        Me.r6.Size = New System.Drawing.Size(212, 19)
        Me.r6.TabIndex = 6
        Me.r6.Text = "Disable Internet Connection Wizard"
        Me.r6.UseVisualStyleBackColor = True
        '
        'r10
        '
        Me.r10.AutoSize = True
        Me.r10.Location = New System.Drawing.Point(15, 325)
        Me.r10.Name = "r10"
        Me.r10.Size = New System.Drawing.Size(164, 19)
        Me.r10.TabIndex = 5
        Me.r10.Text = "Turn off Tabbed Browsing"
        Me.r10.UseVisualStyleBackColor = True
        '
        'r5
        '
        Me.r5.AutoSize = True
        Me.r5.Location = New System.Drawing.Point(15, 155)
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(262, 19)
        Me.r5.TabIndex = 4
        Me.r5.Text = "Restrict changing the default search provider"
        Me.r5.UseVisualStyleBackColor = True
        '
        'r4
        '
        Me.r4.AutoSize = True
        Me.r4.Location = New System.Drawing.Point(15, 121)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(230, 19)
        Me.r4.TabIndex = 3
        Me.r4.Text = "Turn off Reopen Last browsing Session"
        Me.r4.UseVisualStyleBackColor = True
        '
        'r3
        '
        Me.r3.AutoSize = True
        Me.r3.Location = New System.Drawing.Point(15, 87)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(248, 19)
        Me.r3.TabIndex = 2
        Me.r3.Text = "Restrict changing Advanced Page Settings"
        Me.r3.UseVisualStyleBackColor = True
        '
        'r2
        '
        Me.r2.AutoSize = True
        Me.r2.Location = New System.Drawing.Point(15, 53)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(262, 19)
        Me.r2.TabIndex = 1
        Me.r2.Text = "Disable external branding of Internet Explorer"
        Me.r2.UseVisualStyleBackColor = True
        '
        'r1
        '
        Me.r1.AutoSize = True
        Me.r1.Location = New System.Drawing.Point(15, 19)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(286, 19)
        Me.r1.TabIndex = 0
        Me.r1.Text = "Restrict users from Enabling or Disabling Addons "
        Me.r1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.rsReset)
        Me.TabPage2.Controls.Add(Me.rsApply)
        Me.TabPage2.Controls.Add(Me.rs6)
        Me.TabPage2.Controls.Add(Me.rs9)
        Me.TabPage2.Controls.Add(Me.rs8)
        Me.TabPage2.Controls.Add(Me.rs7)
        Me.TabPage2.Controls.Add(Me.rs10)
        Me.TabPage2.Controls.Add(Me.rs5)
        Me.TabPage2.Controls.Add(Me.rs4)
        Me.TabPage2.Controls.Add(Me.rs3)
        Me.TabPage2.Controls.Add(Me.rs2)
        Me.TabPage2.Controls.Add(Me.rs1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(531, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'rsReset
        '
        Me.rsReset.Location = New System.Drawing.Point(439, 356)
        Me.rsReset.Name = "rsReset"
        Me.rsReset.Size = New System.Drawing.Size(75, 23)
        Me.rsReset.TabIndex = 25
        Me.rsReset.Text = "Reset"
        Me.rsReset.UseVisualStyleBackColor = True
        '
        'rsApply
        '
        Me.rsApply.Location = New System.Drawing.Point(346, 357)
        Me.rsApply.Name = "rsApply"
        Me.rsApply.Size = New System.Drawing.Size(75, 23)
        Me.rsApply.TabIndex = 24
        Me.rsApply.Text = "Apply"
        Me.rsApply.UseVisualStyleBackColor = True
        '
        'rs6
        '
        Me.rs6.AutoSize = True
        Me.rs6.Location = New System.Drawing.Point(15, 189)
        Me.rs6.Name = "rs6"
        Me.rs6.Size = New System.Drawing.Size(194, 19)
        Me.rs6.TabIndex = 23
        Me.rs6.Text = "Restrict changing Color settings"
        Me.rs6.UseVisualStyleBackColor = True
        '
        'rs9
        '
        Me.rs9.AutoSize = True
        Me.rs9.Location = New System.Drawing.Point(15, 291)
        Me.rs9.Name = "rs9"
        Me.rs9.Size = New System.Drawing.Size(217, 19)
        Me.rs9.TabIndex = 22
        Me.rs9.Text = "Restrict chnaging Language settings"
        Me.rs9.UseVisualStyleBackColor = True
        '
        'rs8
        '
        Me.rs8.AutoSize = True
        Me.rs8.Location = New System.Drawing.Point(15, 257)
        Me.rs8.Name = "rs8"
        Me.rs8.Size = New System.Drawing.Size(189, 19)
        Me.rs8.TabIndex = 20
        Me.rs8.Text = "Restrict changing Font settings"
        Me.rs8.UseVisualStyleBackColor = True
        '
        'rs7
        '
        Me.rs7.AutoSize = True
        Me.rs7.Location = New System.Drawing.Point(15, 223)
        Me.rs7.Name = "rs7"
        Me.rs7.Size = New System.Drawing.Size(232, 19)
        Me.rs7.TabIndex = 19
        Me.rs7.Text = "Restrict changing Connections settings"
        Me.rs7.UseVisualStyleBackColor = True
        '
        'rs10
        '
        Me.rs10.AutoSize = True
        Me.rs10.Location = New System.Drawing.Point(15, 325)
        Me.rs10.Name = "rs10"
        Me.rs10.Size = New System.Drawing.Size(204, 19)
        Me.rs10.TabIndex = 18
        Me.rs10.Text = "Restrict chnaging Ratings settings"
        Me.rs10.UseVisualStyleBackColor = True
        '
        'rs5
        '
        Me.rs5.AutoSize = True
        Me.rs5.Location = New System.Drawing.Point(15, 155)
        Me.rs5.Name = "rs5"
        Me.rs5.Size = New System.Drawing.Size(224, 19)
        Me.rs5.TabIndex = 17
        Me.rs5.Text = "Restrict changing Certificates settings"
        Me.rs5.UseVisualStyleBackColor = True
        '
        'rs4
        '
        Me.rs4.AutoSize = True
        Me.rs4.Location = New System.Drawing.Point(15, 121)
        Me.rs4.Name = "rs4"
        Me.rs4.Size = New System.Drawing.Size(280, 19)
        Me.rs4.TabIndex = 16
        Me.rs4.Text = "Restrict changing Calender and Contact settings"
        Me.rs4.UseVisualStyleBackColor = True
        '
        'rs3
        '
        Me.rs3.AutoSize = True
        Me.rs3.Location = New System.Drawing.Point(15, 87)
        Me.rs3.Name = "rs3"
        Me.rs3.Size = New System.Drawing.Size(293, 19)
        Me.rs3.TabIndex = 15
        Me.rs3.Text = "Restrict changing Temporary Internet Files settings"
        Me.rs3.UseVisualStyleBackColor = True
        '
        'rs2
        '
        Me.rs2.AutoSize = True
        Me.rs2.Location = New System.Drawing.Point(15, 53)
        Me.rs2.Name = "rs2"
        Me.rs2.Size = New System.Drawing.Size(303, 19)
        Me.rs2.TabIndex = 14
        Me.rs2.Text = "Restrict changing Automatic Configurations settings"
        Me.rs2.UseVisualStyleBackColor = True
        '
        'rs1
        '
        Me.rs1.AutoSize = True
        Me.rs1.Location = New System.Drawing.Point(15, 19)
        Me.rs1.Name = "rs1"
        Me.rs1.Size = New System.Drawing.Size(233, 19)
        Me.rs1.TabIndex = 13
        Me.rs1.Text = "Restrict changing Accessebility settings"
        Me.rs1.UseVisualStyleBackColor = True
        '
        'TweakPanel
        '
        Me.TweakPanel.BackColor = System.Drawing.SystemColors.Window
        Me.TweakPanel.Controls.Add(Me.TabControl2)
        Me.TweakPanel.Location = New System.Drawing.Point(169, -3)
        Me.TweakPanel.Name = "TweakPanel"
        Me.TweakPanel.Size = New System.Drawing.Size(601, 459)
        Me.TweakPanel.TabIndex = 7
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(10, 15)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(539, 427)
        Me.TabControl2.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btReset)
        Me.TabPage4.Controls.Add(Me.btApply)
        Me.TabPage4.Controls.Add(Me.bt6)
        Me.TabPage4.Controls.Add(Me.bt10)
        Me.TabPage4.Controls.Add(Me.bt9)
        Me.TabPage4.Controls.Add(Me.bt8)
        Me.TabPage4.Controls.Add(Me.bt7)
        Me.TabPage4.Controls.Add(Me.bt5)
        Me.TabPage4.Controls.Add(Me.bt4)
        Me.TabPage4.Controls.Add(Me.bt3)
        Me.TabPage4.Controls.Add(Me.bt2)
        Me.TabPage4.Controls.Add(Me.bt1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(531, 399)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Basic Tweaks"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btReset
        '
        Me.btReset.Location = New System.Drawing.Point(439, 356)
        Me.btReset.Name = "btReset"
        Me.btReset.Size = New System.Drawing.Size(75, 23)
        Me.btReset.TabIndex = 12
        Me.btReset.Text = "Reset"
        Me.btReset.UseVisualStyleBackColor = True
        '
        'btApply
        '
        Me.btApply.Location = New System.Drawing.Point(346, 357)
        Me.btApply.Name = "btApply"
        Me.btApply.Size = New System.Drawing.Size(75, 23)
        Me.btApply.TabIndex = 11
        Me.btApply.Text = "Apply"
        Me.btApply.UseVisualStyleBackColor = True
        '
        'bt6
        '
        Me.bt6.AutoSize = True
        Me.bt6.Location = New System.Drawing.Point(15, 189)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(160, 19)
        Me.bt6.TabIndex = 10
        Me.bt6.Text = "Enforce Full Screen mode"
        Me.bt6.UseVisualStyleBackColor = True
        '
        'bt10
        '
        Me.bt10.AutoSize = True
        Me.bt10.Location = New System.Drawing.Point(15, 325)
        Me.bt10.Name = "bt10"
        Me.bt10.Size = New System.Drawing.Size(172, 19)
        Me.bt10.TabIndex = 9
        Me.bt10.Text = "Turn off Compatibility View"
        Me.bt10.UseVisualStyleBackColor = True
        '
        'bt9
        '
        Me.bt9.AutoSize = True
        Me.bt9.Location = New System.Drawing.Point(15, 291)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(195, 19)
        Me.bt9.TabIndex = 8
        Me.bt9.Text = "Turn on Caret Browsing support"
        Me.bt9.UseVisualStyleBackColor = True
        '
        'bt8
        '
        Me.bt8.AutoSize = True
        Me.bt8.Location = New System.Drawing.Point(15, 257)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(170, 19)
        Me.bt8.TabIndex = 7
        Me.bt8.Text = "Remove Search box from IE"
        Me.bt8.UseVisualStyleBackColor = True
        '
        'bt7
        '
        Me.bt7.AutoSize = True
        Me.bt7.Location = New System.Drawing.Point(15, 223)
        Me.bt7.Name = "bt7"
        Me.bt7.Size = New System.Drawing.Size(220, 19)
        Me.bt7.TabIndex = 6
        Me.bt7.Text = "Turn off Page Zooming functionality"
        Me.bt7.UseVisualStyleBackColor = True
        '
        'bt5
        '
        Me.bt5.AutoSize = True
        Me.bt5.Location = New System.Drawing.Point(15, 155)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(153, 19)
        Me.bt5.TabIndex = 4
        Me.bt5.Text = "Turn on Suggested Sites"
        Me.bt5.UseVisualStyleBackColor = True
        '
        'bt4
        '
        Me.bt4.AutoSize = True
        Me.bt4.Location = New System.Drawing.Point(15, 121)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(144, 19)
        Me.bt4.TabIndex = 3
        Me.bt4.Text = "Turn off Tab grouping"
        Me.bt4.UseVisualStyleBackColor = True
        '
        'bt3
        '
        Me.bt3.AutoSize = True
        Me.bt3.Location = New System.Drawing.Point(15, 87)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(277, 19)
        Me.bt3.TabIndex = 2
        Me.bt3.Text = "Moving the Menu bar above the Navigation bar"
        Me.bt3.UseVisualStyleBackColor = True
        '
        'bt2
        '
        Me.bt2.AutoSize = True
        Me.bt2.Location = New System.Drawing.Point(15, 53)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(139, 19)
        Me.bt2.TabIndex = 1
        Me.bt2.Text = "Turn off Favorites bar"
        Me.bt2.UseVisualStyleBackColor = True
        '
        'bt1
        '
        Me.bt1.AutoSize = True
        Me.bt1.Location = New System.Drawing.Point(15, 19)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(178, 19)
        Me.bt1.TabIndex = 0
        Me.bt1.Text = "Turn on Menu Bar by default"
        Me.bt1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.bmReset)
        Me.TabPage5.Controls.Add(Me.bmApply)
        Me.TabPage5.Controls.Add(Me.bm5)
        Me.TabPage5.Controls.Add(Me.bm8)
        Me.TabPage5.Controls.Add(Me.bm7)
        Me.TabPage5.Controls.Add(Me.bm6)
        Me.TabPage5.Controls.Add(Me.bm4)
        Me.TabPage5.Controls.Add(Me.bm3)
        Me.TabPage5.Controls.Add(Me.bm2)
        Me.TabPage5.Controls.Add(Me.bm1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(531, 399)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Browser Menus"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'bmReset
        '
        Me.bmReset.Location = New System.Drawing.Point(439, 356)
        Me.bmReset.Name = "bmReset"
        Me.bmReset.Size = New System.Drawing.Size(75, 23)
        Me.bmReset.TabIndex = 25
        Me.bmReset.Text = "Reset"
        Me.bmReset.UseVisualStyleBackColor = True
        '
        'bmApply
        '
        Me.bmApply.Location = New System.Drawing.Point(346, 357)
        Me.bmApply.Name = "bmApply"
        Me.bmApply.Size = New System.Drawing.Size(75, 23)
        Me.bmApply.TabIndex = 24
        Me.bmApply.Text = "Apply"
        Me.bmApply.UseVisualStyleBackColor = True
        '
        'bm5
        '
        Me.bm5.AutoSize = True
        Me.bm5.Location = New System.Drawing.Point(15, 155)
        Me.bm5.Name = "bm5"
        Me.bm5.Size = New System.Drawing.Size(203, 19)
        Me.bm5.TabIndex = 23
        Me.bm5.Text = "Disable View Source Menu option"
        Me.bm5.UseVisualStyleBackColor = True
        '
        'bm8
        '
        Me.bm8.AutoSize = True
        Me.bm8.Location = New System.Drawing.Point(15, 257)
        Me.bm8.Name = "bm8"
        Me.bm8.Size = New System.Drawing.Size(135, 19)
        Me.bm8.TabIndex = 22
        Me.bm8.Text = "Hide Favorites Menu"
        Me.bm8.UseVisualStyleBackColor = True
        '
        'bm7
        '
        Me.bm7.AutoSize = True
        Me.bm7.Location = New System.Drawing.Point(15, 223)
        Me.bm7.Name = "bm7"
        Me.bm7.Size = New System.Drawing.Size(198, 19)
        Me.bm7.TabIndex = 20
        Me.bm7.Text = "Disable Full Screen Menu Option"
        Me.bm7.UseVisualStyleBackColor = True
        '
        'bm6
        '
        Me.bm6.AutoSize = True
        Me.bm6.Location = New System.Drawing.Point(15, 189)
        Me.bm6.Name = "bm6"
        Me.bm6.Size = New System.Drawing.Size(178, 19)
        Me.bm6.TabIndex = 19
        Me.bm6.Text = "Turn Off Print Menu Options"
        Me.bm6.UseVisualStyleBackColor = True
        '
        'bm4
        '
        Me.bm4.AutoSize = True
        Me.bm4.Location = New System.Drawing.Point(15, 121)
        Me.bm4.Name = "bm4"
        Me.bm4.Size = New System.Drawing.Size(330, 19)
        Me.bm4.TabIndex = 17
        Me.bm4.Text = "Disable Open in New Window and New Tab Menu Option"
        Me.bm4.UseVisualStyleBackColor = True
        '
        'bm3
        '
        Me.bm3.AutoSize = True
        Me.bm3.Location = New System.Drawing.Point(15, 87)
        Me.bm3.Name = "bm3"
        Me.bm3.Size = New System.Drawing.Size(231, 19)
        Me.bm3.TabIndex = 16
        Me.bm3.Text = "Disable Internet Explorer Context menu"
        Me.bm3.UseVisualStyleBackColor = True
        '
        'bm2
        '
        Me.bm2.AutoSize = True
        Me.bm2.Location = New System.Drawing.Point(15, 53)
        Me.bm2.Name = "bm2"
        Me.bm2.Size = New System.Drawing.Size(206, 19)
        Me.bm2.TabIndex = 15
        Me.bm2.Text = "Disable Save As.. File Menu option"
        Me.bm2.UseVisualStyleBackColor = True
        '
        'bm1
        '
        Me.bm1.AutoSize = True
        Me.bm1.Location = New System.Drawing.Point(15, 19)
        Me.bm1.Name = "bm1"
        Me.bm1.Size = New System.Drawing.Size(247, 19)
        Me.bm1.TabIndex = 14
        Me.bm1.Text = "Disable the Tools / Internet Options Menu"
        Me.bm1.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.tReset)
        Me.TabPage6.Controls.Add(Me.tApply)
        Me.TabPage6.Controls.Add(Me.t6)
        Me.TabPage6.Controls.Add(Me.t8)
        Me.TabPage6.Controls.Add(Me.t7)
        Me.TabPage6.Controls.Add(Me.t5)
        Me.TabPage6.Controls.Add(Me.t4)
        Me.TabPage6.Controls.Add(Me.t3)
        Me.TabPage6.Controls.Add(Me.t2)
        Me.TabPage6.Controls.Add(Me.t1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(531, 399)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Toolbars"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'tReset
        '
        Me.tReset.Location = New System.Drawing.Point(439, 356)
        Me.tReset.Name = "tReset"
        Me.tReset.Size = New System.Drawing.Size(75, 23)
        Me.tReset.TabIndex = 38
        Me.tReset.Text = "Reset"
        Me.tReset.UseVisualStyleBackColor = True
        '
        'tApply
        '
        Me.tApply.Location = New System.Drawing.Point(346, 357)
        Me.tApply.Name = "tApply"
        Me.tApply.Size = New System.Drawing.Size(75, 23)
        Me.tApply.TabIndex = 37
        Me.tApply.Text = "Apply"
        Me.tApply.UseVisualStyleBackColor = True
        '
        't6
        '
        Me.t6.AutoSize = True
        Me.t6.Location = New System.Drawing.Point(15, 189)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(262, 19)
        Me.t6.TabIndex = 36
        Me.t6.Text = "Disable customizing browser toolbar buttons"
        Me.t6.UseVisualStyleBackColor = True
        '
        't8
        '
        Me.t8.AutoSize = True
        Me.t8.Location = New System.Drawing.Point(15, 257)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(227, 19)
        Me.t8.TabIndex = 33
        Me.t8.Text = "Use large Icons for Command Buttons"
        Me.t8.UseVisualStyleBackColor = True
        '
        't7
        '
        Me.t7.AutoSize = True
        Me.t7.Location = New System.Drawing.Point(15, 223)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(215, 19)
        Me.t7.TabIndex = 32
        Me.t7.Text = "Customize command label (no text)"
        Me.t7.UseVisualStyleBackColor = True
        '
        't5
        '
        Me.t5.AutoSize = True
        Me.t5.Location = New System.Drawing.Point(15, 155)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(223, 19)
        Me.t5.TabIndex = 30
        Me.t5.Text = "Disable customizing browser toolbars"
        Me.t5.UseVisualStyleBackColor = True
        '
        't4
        '
        Me.t4.AutoSize = True
        Me.t4.Location = New System.Drawing.Point(15, 121)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(115, 19)
        Me.t4.TabIndex = 29
        Me.t4.Text = "Lock all Toolbars"
        Me.t4.UseVisualStyleBackColor = True
        '
        't3
        '
        Me.t3.AutoSize = True
        Me.t3.Location = New System.Drawing.Point(15, 87)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(126, 19)
        Me.t3.TabIndex = 28
        Me.t3.Text = "Hide the Status bar"
        Me.t3.UseVisualStyleBackColor = True
        '
        't2
        '
        Me.t2.AutoSize = True
        Me.t2.Location = New System.Drawing.Point(15, 53)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(151, 19)
        Me.t2.TabIndex = 27
        Me.t2.Text = "Hide the Command bar"
        Me.t2.UseVisualStyleBackColor = True
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.Location = New System.Drawing.Point(15, 19)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(157, 19)
        Me.t1.TabIndex = 26
        Me.t1.Text = "Turn off Developer Tools"
        Me.t1.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.InternetOptionsReset)
        Me.TabPage7.Controls.Add(Me.sec)
        Me.TabPage7.Controls.Add(Me.pro)
        Me.TabPage7.Controls.Add(Me.pri)
        Me.TabPage7.Controls.Add(Me.gen)
        Me.TabPage7.Controls.Add(Me.cont)
        Me.TabPage7.Controls.Add(Me.con)
        Me.TabPage7.Controls.Add(Me.adv)
        Me.TabPage7.Controls.Add(Me.Label15)
        Me.TabPage7.Controls.Add(Me.Label14)
        Me.TabPage7.Controls.Add(Me.Label13)
        Me.TabPage7.Controls.Add(Me.Label12)
        Me.TabPage7.Controls.Add(Me.Label11)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(531, 399)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Control Panel"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'InternetOptionsReset
        '
        Me.InternetOptionsReset.Location = New System.Drawing.Point(439, 356)
        Me.InternetOptionsReset.Name = "InternetOptionsReset"
        Me.InternetOptionsReset.Size = New System.Drawing.Size(75, 23)
        Me.InternetOptionsReset.TabIndex = 23
        Me.InternetOptionsReset.Text = "Reset"
        Me.InternetOptionsReset.UseVisualStyleBackColor = True
        '
        'sec
        '
        Me.sec.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sec.Location = New System.Drawing.Point(210, 258)
        Me.sec.Name = "sec"
        Me.sec.Size = New System.Drawing.Size(75, 23)
        Me.sec.TabIndex = 22
        Me.sec.Text = "Hide"
        Me.sec.UseVisualStyleBackColor = True
        '
        'pro
        '
        Me.pro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pro.Location = New System.Drawing.Point(210, 218)
        Me.pro.Name = "pro"
        Me.pro.Size = New System.Drawing.Size(75, 23)
        Me.pro.TabIndex = 20
        Me.pro.Text = "Hide"
        Me.pro.UseVisualStyleBackColor = True
        '
        'pri
        '
        Me.pri.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pri.Location = New System.Drawing.Point(210, 178)
        Me.pri.Name = "pri"
        Me.pri.Size = New System.Drawing.Size(75, 23)
        Me.pri.TabIndex = 18
        Me.pri.Text = "Hide"
        Me.pri.UseVisualStyleBackColor = True
        '
        'gen
        '
        Me.gen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gen.Location = New System.Drawing.Point(210, 138)
        Me.gen.Name = "gen"
        Me.gen.Size = New System.Drawing.Size(75, 23)
        Me.gen.TabIndex = 16
        Me.gen.Text = "Hide"
        Me.gen.UseVisualStyleBackColor = True
        '
        'cont
        '
        Me.cont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cont.Location = New System.Drawing.Point(210, 98)
        Me.cont.Name = "cont"
        Me.cont.Size = New System.Drawing.Size(75, 23)
        Me.cont.TabIndex = 15
        Me.cont.Text = "Hide"
        Me.cont.UseVisualStyleBackColor = True
        '
        'con
        '
        Me.con.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.con.Location = New System.Drawing.Point(210, 58)
        Me.con.Name = "con"
        Me.con.Size = New System.Drawing.Size(75, 23)
        Me.con.TabIndex = 13
        Me.con.Text = "Hide"
        Me.con.UseVisualStyleBackColor = True
        '
        'adv
        '
        Me.adv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adv.Location = New System.Drawing.Point(210, 18)
        Me.adv.Name = "adv"
        Me.adv.Size = New System.Drawing.Size(75, 23)
        Me.adv.TabIndex = 10
        Me.adv.Text = "Hide"
        Me.adv.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 263)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 15)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Security Tab"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 223)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 15)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Programs Tab"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 15)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Privacy Tab"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 15)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "General Tab"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Content Tab"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 15)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Connections Tab"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Advanced Tab"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.advReset)
        Me.TabPage8.Controls.Add(Me.advApply)
        Me.TabPage8.Controls.Add(Me.GroupBox7)
        Me.TabPage8.Controls.Add(Me.GroupBox1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(531, 399)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Advanced"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'advReset
        '
        Me.advReset.Location = New System.Drawing.Point(439, 356)
        Me.advReset.Name = "advReset"
        Me.advReset.Size = New System.Drawing.Size(75, 23)
        Me.advReset.TabIndex = 26
        Me.advReset.Text = "Reset"
        Me.advReset.UseVisualStyleBackColor = True
        '
        'advApply
        '
        Me.advApply.Location = New System.Drawing.Point(346, 357)
        Me.advApply.Name = "advApply"
        Me.advApply.Size = New System.Drawing.Size(75, 23)
        Me.advApply.TabIndex = 25
        Me.advApply.Text = "Apply"
        Me.advApply.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Browse)
        Me.GroupBox7.Controls.Add(Me.DownDir)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Title)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 193)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(502, 129)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Miscellaneous Settings"
        '
        'Browse
        '
        Me.Browse.Location = New System.Drawing.Point(392, 80)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(30, 23)
        Me.Browse.TabIndex = 10
        Me.Browse.Text = "..."
        Me.Browse.UseVisualStyleBackColor = True
        '
        'DownDir
        '
        Me.DownDir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownDir.Location = New System.Drawing.Point(198, 80)
        Me.DownDir.Name = "DownDir"
        Me.DownDir.Size = New System.Drawing.Size(185, 23)
        Me.DownDir.TabIndex = 9
        Me.DownDir.Text = "Default (not set yet)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Change Download Directory: "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(198, 33)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(185, 23)
        Me.Title.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Change Internet Explorer Title: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.a5)
        Me.GroupBox1.Controls.Add(Me.a3)
        Me.GroupBox1.Controls.Add(Me.a2)
        Me.GroupBox1.Controls.Add(Me.a1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 171)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Basic Settings"
        '
        'a5
        '
        Me.a5.AutoSize = True
        Me.a5.Location = New System.Drawing.Point(20, 129)
        Me.a5.Name = "a5"
        Me.a5.Size = New System.Drawing.Size(194, 19)
        Me.a5.TabIndex = 22
        Me.a5.Text = "Restrict changing Proxy settings"
        Me.a5.UseVisualStyleBackColor = True
        '
        'a3
        '
        Me.a3.AutoSize = True
        Me.a3.Location = New System.Drawing.Point(20, 96)
        Me.a3.Name = "a3"
        Me.a3.Size = New System.Drawing.Size(137, 19)
        Me.a3.TabIndex = 19
        Me.a3.Text = "Turn off Accelarators"
        Me.a3.UseVisualStyleBackColor = True
        '
        'a2
        '
        Me.a2.AutoSize = True
        Me.a2.Location = New System.Drawing.Point(20, 63)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(334, 19)
        Me.a2.TabIndex = 18
        Me.a2.Text = "Remove the Address bar completely from Internet Explorer"
        Me.a2.UseVisualStyleBackColor = True
        '
        'a1
        '
        Me.a1.AutoSize = True
        Me.a1.Location = New System.Drawing.Point(20, 30)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(211, 19)
        Me.a1.TabIndex = 17
        Me.a1.Text = "Turn off Compatibility View button"
        Me.a1.UseVisualStyleBackColor = True
        '
        'AboutPanel
        '
        Me.AboutPanel.BackColor = System.Drawing.SystemColors.Window
        Me.AboutPanel.Controls.Add(Me.Syvirio)
        Me.AboutPanel.Controls.Add(Me.ietips)
        Me.AboutPanel.Controls.Add(Me.beinpc)
        Me.AboutPanel.Controls.Add(Me.GroupBox5)
        Me.AboutPanel.Controls.Add(Me.RichTextBox1)
        Me.AboutPanel.Controls.Add(Me.PictureBox4)
        Me.AboutPanel.Location = New System.Drawing.Point(169, -3)
        Me.AboutPanel.Name = "AboutPanel"
        Me.AboutPanel.Size = New System.Drawing.Size(601, 459)
        Me.AboutPanel.TabIndex = 8
        '
        'Syvirio
        '
        Me.Syvirio.AutoSize = True
        Me.Syvirio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Syvirio.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Syvirio.Location = New System.Drawing.Point(111, 299)
        Me.Syvirio.Name = "Syvirio"
        Me.Syvirio.Size = New System.Drawing.Size(130, 17)
        Me.Syvirio.TabIndex = 15
        Me.Syvirio.TabStop = True
        Me.Syvirio.Text = "Sam Sample (MVP)"
        '
        'ietips
        '
        Me.ietips.AutoSize = True
        Me.ietips.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ietips.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ietips.Location = New System.Drawing.Point(300, 30)
        Me.ietips.Name = "ietips"
        Me.ietips.Size = New System.Drawing.Size(148, 17)
        Me.ietips.TabIndex = 17
        Me.ietips.TabStop = True
        Me.ietips.Text = "Internet Explorer Tips"
        '
        'beinpc
        '
        Me.beinpc.AutoSize = True
        Me.beinpc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beinpc.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.beinpc.Location = New System.Drawing.Point(470, 30)
        Me.beinpc.Name = "beinpc"
        Me.beinpc.Size = New System.Drawing.Size(47, 17)
        Me.beinpc.TabIndex = 18
        Me.beinpc.TabStop = True
        Me.beinpc.Text = "beinpc"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.welvero)
        Me.GroupBox5.Controls.Add(Me.bratatix)
        Me.GroupBox5.Controls.Add(Me.updates)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(10, 356)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(539, 86)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "IE Tweaker"
        '
        'welvero
        '
        Me.welvero.AutoSize = True
        Me.welvero.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welvero.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.welvero.Location = New System.Drawing.Point(266, 41)
        Me.welvero.Name = "welvero"
        Me.welvero.Size = New System.Drawing.Size(63, 17)
        Me.welvero.TabIndex = 2
        Me.welvero.TabStop = True
        Me.welvero.Text = "publisher.example"
        '
        'bratatix
        '
        Me.bratatix.AutoSize = True
        Me.bratatix.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bratatix.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.bratatix.Location = New System.Drawing.Point(75, 41)
        Me.bratatix.Name = "bratatix"
        Me.bratatix.Size = New System.Drawing.Size(104, 17)
        Me.bratatix.TabIndex = 1
        Me.bratatix.TabStop = True
        Me.bratatix.Text = "Alex Example"
        '
        'updates
        '
        Me.updates.AutoSize = True
        Me.updates.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updates.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.updates.Location = New System.Drawing.Point(383, 41)
        Me.updates.Name = "updates"
        Me.updates.Size = New System.Drawing.Size(140, 17)
        Me.updates.TabIndex = 3
        Me.updates.TabStop = True
        Me.updates.Text = "Feedback and Support"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(195, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 17)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Publisher :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Author :"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 62)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(534, 286)
        Me.RichTextBox1.TabIndex = 13
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'RepairPanel
        '
        Me.RepairPanel.BackColor = System.Drawing.SystemColors.Window
        Me.RepairPanel.Controls.Add(Me.freeze)
        Me.RepairPanel.Controls.Add(Me.Label23)
        Me.RepairPanel.Controls.Add(Me.processfix)
        Me.RepairPanel.Controls.Add(Me.Label22)
        Me.RepairPanel.Controls.Add(Me.getback)
        Me.RepairPanel.Controls.Add(Me.Label21)
        Me.RepairPanel.Controls.Add(Me.slowie)
        Me.RepairPanel.Controls.Add(Me.Label20)
        Me.RepairPanel.Controls.Add(Me.FIXHTTP)
        Me.RepairPanel.Controls.Add(Me.FIXWhite)
        Me.RepairPanel.Controls.Add(Me.FIXFont)
        Me.RepairPanel.Controls.Add(Me.FIXRUN)
        Me.RepairPanel.Controls.Add(Me.FIXIE)
        Me.RepairPanel.Controls.Add(Me.Label18)
        Me.RepairPanel.Controls.Add(Me.Label24)
        Me.RepairPanel.Controls.Add(Me.Label25)
        Me.RepairPanel.Controls.Add(Me.Label26)
        Me.RepairPanel.Controls.Add(Me.Label27)
        Me.RepairPanel.Location = New System.Drawing.Point(169, -3)
        Me.RepairPanel.Name = "RepairPanel"
        Me.RepairPanel.Size = New System.Drawing.Size(601, 459)
        Me.RepairPanel.TabIndex = 9
        '
        'freeze
        '
        Me.freeze.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.freeze.Location = New System.Drawing.Point(467, 397)
        Me.freeze.Name = "freeze"
        Me.freeze.Size = New System.Drawing.Size(67, 23)
        Me.freeze.TabIndex = 31
        Me.freeze.Text = "FIX"
        Me.freeze.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 401)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(265, 15)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Internet Explorer may freeze while loading a page"
        '
        'processfix
        '
        Me.processfix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.processfix.Location = New System.Drawing.Point(467, 350)
        Me.processfix.Name = "processfix"
        Me.processfix.Size = New System.Drawing.Size(67, 23)
        Me.processfix.TabIndex = 29
        Me.processfix.Text = "FIX"
        Me.processfix.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 354)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(211, 15)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Make all Tabs run under same process "
        '
        'getback
        '
        Me.getback.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getback.Location = New System.Drawing.Point(467, 303)
        Me.getback.Name = "getback"
        Me.getback.Size = New System.Drawing.Size(67, 23)
        Me.getback.TabIndex = 27
        Me.getback.Text = "FIX"
        Me.getback.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 307)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(263, 15)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Get back ""Do you want to open or save this file?"""
        '
        'slowie
        '
        Me.slowie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slowie.Location = New System.Drawing.Point(467, 256)
        Me.slowie.Name = "slowie"
        Me.slowie.Size = New System.Drawing.Size(67, 23)
        Me.slowie.TabIndex = 25
        Me.slowie.Text = "FIX"
        Me.slowie.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 260)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(265, 15)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Internet Explorer running really slowly (may help)"
        '
        'FIXHTTP
        '
        Me.FIXHTTP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIXHTTP.Location = New System.Drawing.Point(467, 21)
        Me.FIXHTTP.Name = "FIXHTTP"
        Me.FIXHTTP.Size = New System.Drawing.Size(67, 23)
        Me.FIXHTTP.TabIndex = 15
        Me.FIXHTTP.Text = "FIX"
        Me.FIXHTTP.UseVisualStyleBackColor = True
        '
        'FIXWhite
        '
        Me.FIXWhite.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIXWhite.Location = New System.Drawing.Point(467, 68)
        Me.FIXWhite.Name = "FIXWhite"
        Me.FIXWhite.Size = New System.Drawing.Size(67, 23)
        Me.FIXWhite.TabIndex = 17
        Me.FIXWhite.Text = "FIX"
        Me.FIXWhite.UseVisualStyleBackColor = True
        '
        'FIXFont
        '
        Me.FIXFont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIXFont.Location = New System.Drawing.Point(467, 115)
        Me.FIXFont.Name = "FIXFont"
        Me.FIXFont.Size = New System.Drawing.Size(67, 23)
        Me.FIXFont.TabIndex = 19
        Me.FIXFont.Text = "FIX"
        Me.FIXFont.UseVisualStyleBackColor = True
        '
        'FIXRUN
        '
        Me.FIXRUN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIXRUN.Location = New System.Drawing.Point(467, 162)
        Me.FIXRUN.Name = "FIXRUN"
        Me.FIXRUN.Size = New System.Drawing.Size(67, 23)
        Me.FIXRUN.TabIndex = 21
        Me.FIXRUN.Text = "FIX"
        Me.FIXRUN.UseVisualStyleBackColor = True
        '
        'FIXIE
        '
        Me.FIXIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FIXIE.Location = New System.Drawing.Point(467, 209)
        Me.FIXIE.Name = "FIXIE"
        Me.FIXIE.Size = New System.Drawing.Size(67, 23)
        Me.FIXIE.TabIndex = 23
        Me.FIXIE.Text = "FIX"
        Me.FIXIE.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(250, 15)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Re-registers all the concerned Dll and Ocx files"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 166)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(265, 15)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Fix Annoying Internet Explorer RunOnce problem"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(10, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(252, 15)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Web fonts appear blurred in Internet Explorer 7"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(267, 15)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Internet Explorer link opens in a Blank White page"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(323, 15)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "IE is not filling in the http:// in the address bar automatically"
        '
        'About
        '
        Me.About.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.About.AutoSize = True
        Me.About.BackColor = System.Drawing.Color.Transparent
        Me.About.DisabledLinkColor = System.Drawing.Color.White
        Me.About.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.About.ForeColor = System.Drawing.Color.White
        Me.About.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.About.LinkColor = System.Drawing.Color.White
        Me.About.Location = New System.Drawing.Point(12, 265)
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(43, 17)
        Me.About.TabIndex = 16
        Me.About.TabStop = True
        Me.About.Text = "About"
        '
        'Repair
        '
        Me.Repair.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Repair.AutoSize = True
        Me.Repair.BackColor = System.Drawing.Color.Transparent
        Me.Repair.DisabledLinkColor = System.Drawing.Color.White
        Me.Repair.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Repair.ForeColor = System.Drawing.Color.White
        Me.Repair.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Repair.LinkColor = System.Drawing.Color.White
        Me.Repair.Location = New System.Drawing.Point(12, 230)
        Me.Repair.Name = "Repair"
        Me.Repair.Size = New System.Drawing.Size(46, 17)
        Me.Repair.TabIndex = 15
        Me.Repair.TabStop = True
        Me.Repair.Text = "Repair"
        '
        'Security
        '
        Me.Security.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Security.AutoSize = True
        Me.Security.BackColor = System.Drawing.Color.Transparent
        Me.Security.DisabledLinkColor = System.Drawing.Color.White
        Me.Security.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Security.ForeColor = System.Drawing.Color.White
        Me.Security.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Security.LinkColor = System.Drawing.Color.White
        Me.Security.Location = New System.Drawing.Point(12, 195)
        Me.Security.Name = "Security"
        Me.Security.Size = New System.Drawing.Size(53, 17)
        Me.Security.TabIndex = 14
        Me.Security.TabStop = True
        Me.Security.Text = "Security"
        '
        'Restrictions
        '
        Me.Restrictions.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Restrictions.AutoSize = True
        Me.Restrictions.BackColor = System.Drawing.Color.Transparent
        Me.Restrictions.DisabledLinkColor = System.Drawing.Color.White
        Me.Restrictions.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restrictions.ForeColor = System.Drawing.Color.White
        Me.Restrictions.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Restrictions.LinkColor = System.Drawing.Color.White
        Me.Restrictions.Location = New System.Drawing.Point(12, 160)
        Me.Restrictions.Name = "Restrictions"
        Me.Restrictions.Size = New System.Drawing.Size(75, 17)
        Me.Restrictions.TabIndex = 13
        Me.Restrictions.TabStop = True
        Me.Restrictions.Text = "Restrictions"
        '
        'TweakIE
        '
        Me.TweakIE.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.TweakIE.AutoSize = True
        Me.TweakIE.BackColor = System.Drawing.Color.Transparent
        Me.TweakIE.DisabledLinkColor = System.Drawing.Color.White
        Me.TweakIE.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TweakIE.ForeColor = System.Drawing.Color.White
        Me.TweakIE.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.TweakIE.LinkColor = System.Drawing.Color.White
        Me.TweakIE.Location = New System.Drawing.Point(12, 125)
        Me.TweakIE.Name = "TweakIE"
        Me.TweakIE.Size = New System.Drawing.Size(58, 17)
        Me.TweakIE.TabIndex = 12
        Me.TweakIE.TabStop = True
        Me.TweakIE.Text = "Tweak IE"
        '
        'CleanFiles
        '
        Me.CleanFiles.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.CleanFiles.AutoSize = True
        Me.CleanFiles.BackColor = System.Drawing.Color.Transparent
        Me.CleanFiles.DisabledLinkColor = System.Drawing.Color.White
        Me.CleanFiles.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CleanFiles.ForeColor = System.Drawing.Color.White
        Me.CleanFiles.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.CleanFiles.LinkColor = System.Drawing.Color.White
        Me.CleanFiles.Location = New System.Drawing.Point(12, 90)
        Me.CleanFiles.Name = "CleanFiles"
        Me.CleanFiles.Size = New System.Drawing.Size(98, 17)
        Me.CleanFiles.TabIndex = 11
        Me.CleanFiles.TabStop = True
        Me.CleanFiles.Text = "Clean Junk Files"
        '
        'Welcome
        '
        Me.Welcome.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Welcome.AutoSize = True
        Me.Welcome.BackColor = System.Drawing.Color.Transparent
        Me.Welcome.DisabledLinkColor = System.Drawing.Color.White
        Me.Welcome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Welcome.ForeColor = System.Drawing.Color.White
        Me.Welcome.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Welcome.LinkColor = System.Drawing.Color.White
        Me.Welcome.Location = New System.Drawing.Point(12, 20)
        Me.Welcome.Name = "Welcome"
        Me.Welcome.Size = New System.Drawing.Size(62, 17)
        Me.Welcome.TabIndex = 10
        Me.Welcome.TabStop = True
        Me.Welcome.Text = "Welcome"
        '
        'BrowsingOptions
        '
        Me.BrowsingOptions.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.BrowsingOptions.AutoSize = True
        Me.BrowsingOptions.BackColor = System.Drawing.Color.Transparent
        Me.BrowsingOptions.DisabledLinkColor = System.Drawing.Color.White
        Me.BrowsingOptions.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowsingOptions.ForeColor = System.Drawing.Color.White
        Me.BrowsingOptions.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.BrowsingOptions.LinkColor = System.Drawing.Color.White
        Me.BrowsingOptions.Location = New System.Drawing.Point(12, 55)
        Me.BrowsingOptions.Name = "BrowsingOptions"
        Me.BrowsingOptions.Size = New System.Drawing.Size(111, 17)
        Me.BrowsingOptions.TabIndex = 17
        Me.BrowsingOptions.TabStop = True
        Me.BrowsingOptions.Text = "Browsing Options"
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-5, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(141, 43)
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(-9, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(141, 43)
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Menu
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(730, 451)
        Me.Controls.Add(Me.BrowsingOptions)
        Me.Controls.Add(Me.About)
        Me.Controls.Add(Me.Repair)
        Me.Controls.Add(Me.Security)
        Me.Controls.Add(Me.Restrictions)
        Me.Controls.Add(Me.TweakIE)
        Me.Controls.Add(Me.CleanFiles)
        Me.Controls.Add(Me.Welcome)
        Me.Controls.Add(Me.WelcomePanel)
        Me.Controls.Add(Me.RepairPanel)
        Me.Controls.Add(Me.AboutPanel)
        Me.Controls.Add(Me.TweakPanel)
        Me.Controls.Add(Me.resPanel)
        Me.Controls.Add(Me.SecurityPanel)
        Me.Controls.Add(Me.BrowsingPanel)
        Me.Controls.Add(Me.CleanPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "IE Tweaker"
        Me.SecurityPanel.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.BrowsingPanel.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.WelcomePanel.ResumeLayout(False)
        Me.WelcomePanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CleanPanel.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.resPanel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TweakPanel.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.AboutPanel.ResumeLayout(False)
        Me.AboutPanel.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.RepairPanel.ResumeLayout(False)
        Me.RepairPanel.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
