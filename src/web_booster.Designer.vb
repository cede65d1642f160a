Partial Class web_booster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(web_booster))
        Me.SkinEngine1 = New Sunisoft.IrisSkin.SkinEngine(CType(Me, System.ComponentModel.Component))
        Me.tb_buy = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tb_login = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cb_theme = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProgressBar11 = New System.Windows.Forms.ProgressBar()
        Me.lb_pass_strength = New System.Windows.Forms.Label()
        Me.txt_regemail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_regname = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_regpass = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_regpass2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_login = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Txt_password = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lk_login = New System.Windows.Forms.LinkLabel()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ProgressBar6 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lb_endtime = New System.Windows.Forms.Label()
        Me.lb_custid = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lb_subscription_type = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lb_enddate = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lb_remain_credits = New System.Windows.Forms.Label()
        Me.lb_subscription_id = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lb_startdate = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lb_credits = New System.Windows.Forms.Label()
        Me.lb_welcome = New System.Windows.Forms.Label()
        Me.GB_pass = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lk_register = New System.Windows.Forms.LinkLabel()
        Me.btn_submit = New System.Windows.Forms.Button()
        Me.PB_Loading = New System.Windows.Forms.PictureBox()
        Me.PB_Connecting = New System.Windows.Forms.PictureBox()
        Me.btn_exit = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tb_keywords = New System.Windows.Forms.TabPage()
        Me.btn_select_all_database = New System.Windows.Forms.Button()
        Me.lb_progress = New System.Windows.Forms.Label()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.btn_retrieve = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Database_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.keywords_Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Demo_Keywords = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Availability = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tb_list = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar7 = New System.Windows.Forms.ProgressBar()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.lb_msg = New System.Windows.Forms.Label()
        Me.ProgressBar5 = New System.Windows.Forms.ProgressBar()
        Me.btn_retrieve2 = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.tb_google = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_captcha = New System.Windows.Forms.TextBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ProgressBar14 = New System.Windows.Forms.ProgressBar()
        Me.txt_pass = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lk_adwords_login = New System.Windows.Forms.LinkLabel()
        Me.ProgressBar15 = New System.Windows.Forms.ProgressBar()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.btn_select_all = New System.Windows.Forms.Button()
        Me.ProgressBar12 = New System.Windows.Forms.ProgressBar()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.ProgressBar13 = New System.Windows.Forms.ProgressBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_search = New System.Windows.Forms.TextBox()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.btn_crawl = New System.Windows.Forms.Button()
        Me.tb_Articles = New System.Windows.Forms.TabPage()
        Me.cb_Search = New System.Windows.Forms.ComboBox()
        Me.wb3 = New System.Windows.Forms.WebBrowser()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_articles_num = New System.Windows.Forms.TextBox()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.nTimeout = New System.Windows.Forms.NumericUpDown()
        Me.nStart = New System.Windows.Forms.NumericUpDown()
        Me.nEnd = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Btn_search = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lb_articles_msg = New System.Windows.Forms.Label()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.btnStartScrap = New System.Windows.Forms.Button()
        Me.tb_template = New System.Windows.Forms.TabPage()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.rb_temp7 = New System.Windows.Forms.RadioButton()
        Me.rb_temp6 = New System.Windows.Forms.RadioButton()
        Me.rb_temp5 = New System.Windows.Forms.RadioButton()
        Me.rb_temp4 = New System.Windows.Forms.RadioButton()
        Me.rb_temp1 = New System.Windows.Forms.RadioButton()
        Me.rb_temp3 = New System.Windows.Forms.RadioButton()
        Me.rb_temp2 = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.tb_logo = New System.Windows.Forms.TabPage()
        Me.rb_logo0 = New System.Windows.Forms.RadioButton()
        Me.tb_logopath = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_selecticon = New System.Windows.Forms.Button()
        Me.rb_logo7 = New System.Windows.Forms.RadioButton()
        Me.rb_logo6 = New System.Windows.Forms.RadioButton()
        Me.rb_logo5 = New System.Windows.Forms.RadioButton()
        Me.rb_logo4 = New System.Windows.Forms.RadioButton()
        Me.rb_logo3 = New System.Windows.Forms.RadioButton()
        Me.rb_logo2 = New System.Windows.Forms.RadioButton()
        Me.rb_logo1 = New System.Windows.Forms.RadioButton()
        Me.pb_logo0 = New System.Windows.Forms.PictureBox()
        Me.pb_logo3 = New System.Windows.Forms.PictureBox()
        Me.pb_logo2 = New System.Windows.Forms.PictureBox()
        Me.pb_logo5 = New System.Windows.Forms.PictureBox()
        Me.pb_logo4 = New System.Windows.Forms.PictureBox()
        Me.pb_logo7 = New System.Windows.Forms.PictureBox()
        Me.pb_logo1 = New System.Windows.Forms.PictureBox()
        Me.pb_logo6 = New System.Windows.Forms.PictureBox()
        Me.tb_generate = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_sitetiltle = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_siteurl = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lk_opendir = New System.Windows.Forms.LinkLabel()
        Me.tb_publisherid = New System.Windows.Forms.TextBox()
        Me.tb_folderpath = New System.Windows.Forms.TextBox()
        Me.lb_message = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_savefolder = New System.Windows.Forms.Button()
        Me.Automateit = New System.Windows.Forms.Button()
        Me.tb_help = New System.Windows.Forms.TabPage()
        Me.Wb4 = New System.Windows.Forms.WebBrowser()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_prev = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel()
        Me.tb_buy.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_login.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PB_Loading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Connecting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tb_keywords.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_list.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_google.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_Articles.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_template.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_logo.SuspendLayout()
        CType(Me.pb_logo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_logo6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_generate.SuspendLayout()
        Me.tb_help.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SkinEngine1
        '
        Me.SkinEngine1.__DrawButtonFocusRectangle = True
        Me.SkinEngine1.DisabledButtonTextColor = System.Drawing.Color.Gray
        Me.SkinEngine1.DisabledMenuFontColor = System.Drawing.SystemColors.GrayText
        Me.SkinEngine1.InactiveCaptionColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.SkinEngine1.SerialNumber = "YOUR_IRISSKIN_SERIAL_NUMBER"
        Me.SkinEngine1.SkinFile = Nothing
        '
        'tb_buy
        '
        Me.tb_buy.Controls.Add(Me.PictureBox3)
        Me.tb_buy.Controls.Add(Me.LinkLabel3)
        Me.tb_buy.Controls.Add(Me.PictureBox22)
        Me.tb_buy.Controls.Add(Me.PictureBox13)
        Me.tb_buy.Controls.Add(Me.PictureBox1)
        Me.tb_buy.Location = New System.Drawing.Point(4, 52)
        Me.tb_buy.Name = "tb_buy"
        Me.tb_buy.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_buy.Size = New System.Drawing.Size(723, 420)
        Me.tb_buy.TabIndex = 1
        Me.tb_buy.Text = "Subscribe Now"
        Me.tb_buy.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(284, 230)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(126, 119)
        Me.PictureBox3.TabIndex = 99
        Me.PictureBox3.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(449, 199)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(126, 19)
        Me.LinkLabel3.TabIndex = 98
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Subscribe Now"
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(284, 35)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(416, 128)
        Me.PictureBox22.TabIndex = 97
        Me.PictureBox22.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(604, 238)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(96, 98)
        Me.PictureBox13.TabIndex = 95
        Me.PictureBox13.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 35)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 317)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'tb_login
        '
        Me.tb_login.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tb_login.Controls.Add(Me.GroupBox4)
        Me.tb_login.Controls.Add(Me.Label14)
        Me.tb_login.Controls.Add(Me.ProgressBar11)
        Me.tb_login.Controls.Add(Me.lb_pass_strength)
        Me.tb_login.Controls.Add(Me.txt_regemail)
        Me.tb_login.Controls.Add(Me.Label11)
        Me.tb_login.Controls.Add(Me.txt_regname)
        Me.tb_login.Controls.Add(Me.Label10)
        Me.tb_login.Controls.Add(Me.txt_regpass)
        Me.tb_login.Controls.Add(Me.Label8)
        Me.tb_login.Controls.Add(Me.txt_regpass2)
        Me.tb_login.Controls.Add(Me.Label9)
        Me.tb_login.Controls.Add(Me.txt_login)
        Me.tb_login.Controls.Add(Me.Label7)
        Me.tb_login.Controls.Add(Me.ProgressBar2)
        Me.tb_login.Controls.Add(Me.Txt_password)
        Me.tb_login.Controls.Add(Me.Label47)
        Me.tb_login.Controls.Add(Me.lk_login)
        Me.tb_login.Controls.Add(Me.Button12)
        Me.tb_login.Controls.Add(Me.Button13)
        Me.tb_login.Controls.Add(Me.Button7)
        Me.tb_login.Controls.Add(Me.Button8)
        Me.tb_login.Controls.Add(Me.Button9)
        Me.tb_login.Controls.Add(Me.Button10)
        Me.tb_login.Controls.Add(Me.Button11)
        Me.tb_login.Controls.Add(Me.Button5)
        Me.tb_login.Controls.Add(Me.Button4)
        Me.tb_login.Controls.Add(Me.Button3)
        Me.tb_login.Controls.Add(Me.ProgressBar6)
        Me.tb_login.Controls.Add(Me.GroupBox7)
        Me.tb_login.Controls.Add(Me.GroupBox6)
        Me.tb_login.Controls.Add(Me.GB_pass)
        Me.tb_login.Controls.Add(Me.GroupBox5)
        Me.tb_login.Controls.Add(Me.PB_Loading)
        Me.tb_login.Controls.Add(Me.PB_Connecting)
        Me.tb_login.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tb_login.Location = New System.Drawing.Point(4, 52)
        Me.tb_login.Name = "tb_login"
        Me.tb_login.Size = New System.Drawing.Size(723, 420)
        Me.tb_login.TabIndex = 5
        Me.tb_login.Text = "Log in"
        Me.tb_login.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cb_theme)
        Me.GroupBox4.Location = New System.Drawing.Point(488, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(210, 43)
        Me.GroupBox4.TabIndex = 107
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Program Theme"
        '
        'cb_theme
        '
        Me.cb_theme.FormattingEnabled = True
        Me.cb_theme.Location = New System.Drawing.Point(15, 16)
        Me.cb_theme.Name = "cb_theme"
        Me.cb_theme.Size = New System.Drawing.Size(179, 21)
        Me.cb_theme.TabIndex = 106
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(41, 385)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 16)
        Me.Label14.TabIndex = 100
        Me.Label14.Text = "Password Strength is: "
        Me.Label14.Visible = False
        '
        'ProgressBar11
        '
        Me.ProgressBar11.Location = New System.Drawing.Point(382, 381)
        Me.ProgressBar11.Maximum = 10
        Me.ProgressBar11.Name = "ProgressBar11"
        Me.ProgressBar11.Size = New System.Drawing.Size(291, 25)
        Me.ProgressBar11.Step = 1
        Me.ProgressBar11.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar11.TabIndex = 99
        Me.ProgressBar11.Visible = False
        '
        'lb_pass_strength
        '
        Me.lb_pass_strength.AutoSize = True
        Me.lb_pass_strength.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_pass_strength.ForeColor = System.Drawing.Color.Maroon
        Me.lb_pass_strength.Location = New System.Drawing.Point(206, 385)
        Me.lb_pass_strength.Name = "lb_pass_strength"
        Me.lb_pass_strength.Size = New System.Drawing.Size(44, 16)
        Me.lb_pass_strength.TabIndex = 96
        Me.lb_pass_strength.Text = "   ......"
        Me.lb_pass_strength.Visible = False
        '
        'txt_regemail
        '
        Me.txt_regemail.Enabled = False
        Me.txt_regemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_regemail.Location = New System.Drawing.Point(482, 255)
        Me.txt_regemail.MaxLength = 30
        Me.txt_regemail.Name = "txt_regemail"
        Me.txt_regemail.Size = New System.Drawing.Size(192, 22)
        Me.txt_regemail.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(383, 255)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 14)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "User E-mail:"
        '
        'txt_regname
        '
        Me.txt_regname.Enabled = False
        Me.txt_regname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_regname.Location = New System.Drawing.Point(120, 257)
        Me.txt_regname.MaxLength = 30
        Me.txt_regname.Name = "txt_regname"
        Me.txt_regname.Size = New System.Drawing.Size(192, 22)
        Me.txt_regname.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(41, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "User Name:"
        '
        'txt_regpass
        '
        Me.txt_regpass.Enabled = False
        Me.txt_regpass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_regpass.Location = New System.Drawing.Point(119, 288)
        Me.txt_regpass.MaxLength = 16
        Me.txt_regpass.Name = "txt_regpass"
        Me.txt_regpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_regpass.Size = New System.Drawing.Size(192, 22)
        Me.txt_regpass.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 293)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 14)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "Password:"
        '
        'txt_regpass2
        '
        Me.txt_regpass2.Enabled = False
        Me.txt_regpass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_regpass2.Location = New System.Drawing.Point(482, 288)
        Me.txt_regpass2.MaxLength = 16
        Me.txt_regpass2.Name = "txt_regpass2"
        Me.txt_regpass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_regpass2.Size = New System.Drawing.Size(192, 22)
        Me.txt_regpass2.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(379, 292)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 14)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "Re_type Password:"
        '
        'txt_login
        '
        Me.txt_login.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_login.Location = New System.Drawing.Point(110, 107)
        Me.txt_login.MaxLength = 30
        Me.txt_login.Name = "txt_login"
        Me.txt_login.Size = New System.Drawing.Size(191, 22)
        Me.txt_login.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(42, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 14)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "User E-mail:"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ProgressBar2.Location = New System.Drawing.Point(38, 100)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(273, 36)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 79
        '
        'Txt_password
        '
        Me.Txt_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_password.Location = New System.Drawing.Point(110, 150)
        Me.Txt_password.MaxLength = 16
        Me.Txt_password.Name = "Txt_password"
        Me.Txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_password.Size = New System.Drawing.Size(191, 22)
        Me.Txt_password.TabIndex = 2
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(46, 151)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 14)
        Me.Label47.TabIndex = 69
        Me.Label47.Text = "Password:"
        '
        'lk_login
        '
        Me.lk_login.AutoSize = True
        Me.lk_login.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lk_login.Location = New System.Drawing.Point(41, 187)
        Me.lk_login.Name = "lk_login"
        Me.lk_login.Size = New System.Drawing.Size(57, 19)
        Me.lk_login.TabIndex = 67
        Me.lk_login.TabStop = True
        Me.lk_login.Text = "Log in"
        '
        'Button12
        '
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Maroon
        Me.Button12.Location = New System.Drawing.Point(443, 16)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(39, 36)
        Me.Button12.TabIndex = 58
        Me.Button12.TabStop = False
        Me.Button12.Text = "R"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Maroon
        Me.Button13.Location = New System.Drawing.Point(398, 16)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(39, 36)
        Me.Button13.TabIndex = 57
        Me.Button13.TabStop = False
        Me.Button13.Text = "E"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Maroon
        Me.Button7.Location = New System.Drawing.Point(353, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(39, 36)
        Me.Button7.TabIndex = 56
        Me.Button7.TabStop = False
        Me.Button7.Text = "T"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Maroon
        Me.Button8.Location = New System.Drawing.Point(308, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(39, 36)
        Me.Button8.TabIndex = 55
        Me.Button8.TabStop = False
        Me.Button8.Text = "S"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Maroon
        Me.Button9.Location = New System.Drawing.Point(263, 16)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(39, 36)
        Me.Button9.TabIndex = 54
        Me.Button9.TabStop = False
        Me.Button9.Text = "O"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Maroon
        Me.Button10.Location = New System.Drawing.Point(218, 16)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(39, 36)
        Me.Button10.TabIndex = 53
        Me.Button10.TabStop = False
        Me.Button10.Text = "O"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Maroon
        Me.Button11.Location = New System.Drawing.Point(174, 16)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(39, 36)
        Me.Button11.TabIndex = 52
        Me.Button11.TabStop = False
        Me.Button11.Text = "B"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Maroon
        Me.Button5.Location = New System.Drawing.Point(109, 16)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(39, 36)
        Me.Button5.TabIndex = 50
        Me.Button5.TabStop = False
        Me.Button5.Text = "B"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Maroon
        Me.Button4.Location = New System.Drawing.Point(64, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 36)
        Me.Button4.TabIndex = 49
        Me.Button4.TabStop = False
        Me.Button4.Text = "E"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Location = New System.Drawing.Point(19, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 36)
        Me.Button3.TabIndex = 48
        Me.Button3.TabStop = False
        Me.Button3.Text = "W"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ProgressBar6
        '
        Me.ProgressBar6.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ProgressBar6.Location = New System.Drawing.Point(38, 142)
        Me.ProgressBar6.Name = "ProgressBar6"
        Me.ProgressBar6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ProgressBar6.RightToLeftLayout = True
        Me.ProgressBar6.Size = New System.Drawing.Size(273, 36)
        Me.ProgressBar6.Step = 1
        Me.ProgressBar6.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar6.TabIndex = 76
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(22, 66)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(302, 161)
        Me.GroupBox7.TabIndex = 104
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Login"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lb_endtime)
        Me.GroupBox6.Controls.Add(Me.lb_custid)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.lb_subscription_type)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.lb_enddate)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.lb_remain_credits)
        Me.GroupBox6.Controls.Add(Me.lb_subscription_id)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.lb_startdate)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.lb_credits)
        Me.GroupBox6.Controls.Add(Me.lb_welcome)
        Me.GroupBox6.Location = New System.Drawing.Point(385, 65)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(313, 166)
        Me.GroupBox6.TabIndex = 103
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Credits"
        '
        'lb_endtime
        '
        Me.lb_endtime.AutoSize = True
        Me.lb_endtime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_endtime.Location = New System.Drawing.Point(240, 110)
        Me.lb_endtime.Name = "lb_endtime"
        Me.lb_endtime.Size = New System.Drawing.Size(37, 14)
        Me.lb_endtime.TabIndex = 116
        Me.lb_endtime.Text = "0        "
        '
        'lb_custid
        '
        Me.lb_custid.AutoSize = True
        Me.lb_custid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_custid.Location = New System.Drawing.Point(175, 39)
        Me.lb_custid.Name = "lb_custid"
        Me.lb_custid.Size = New System.Drawing.Size(37, 14)
        Me.lb_custid.TabIndex = 115
        Me.lb_custid.Text = "0        "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label33.Location = New System.Drawing.Point(173, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 14)
        Me.Label33.TabIndex = 114
        Me.Label33.Text = "Customer ID:"
        '
        'lb_subscription_type
        '
        Me.lb_subscription_type.AutoSize = True
        Me.lb_subscription_type.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_subscription_type.Location = New System.Drawing.Point(13, 144)
        Me.lb_subscription_type.Name = "lb_subscription_type"
        Me.lb_subscription_type.Size = New System.Drawing.Size(34, 14)
        Me.lb_subscription_type.TabIndex = 113
        Me.lb_subscription_type.Text = "Demo"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label28.Location = New System.Drawing.Point(14, 125)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(97, 14)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "Subscription Type:"
        '
        'lb_enddate
        '
        Me.lb_enddate.AutoSize = True
        Me.lb_enddate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_enddate.Location = New System.Drawing.Point(174, 110)
        Me.lb_enddate.Name = "lb_enddate"
        Me.lb_enddate.Size = New System.Drawing.Size(37, 14)
        Me.lb_enddate.TabIndex = 111
        Me.lb_enddate.Text = "0        "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label27.Location = New System.Drawing.Point(173, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 14)
        Me.Label27.TabIndex = 110
        Me.Label27.Text = "Valid till:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label25.Location = New System.Drawing.Point(173, 57)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(99, 14)
        Me.Label25.TabIndex = 109
        Me.Label25.Text = "Remaining Credits: "
        '
        'lb_remain_credits
        '
        Me.lb_remain_credits.AutoSize = True
        Me.lb_remain_credits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_remain_credits.Location = New System.Drawing.Point(175, 74)
        Me.lb_remain_credits.Name = "lb_remain_credits"
        Me.lb_remain_credits.Size = New System.Drawing.Size(37, 14)
        Me.lb_remain_credits.TabIndex = 108
        Me.lb_remain_credits.Text = "0        "
        '
        'lb_subscription_id
        '
        Me.lb_subscription_id.AutoSize = True
        Me.lb_subscription_id.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_subscription_id.Location = New System.Drawing.Point(175, 143)
        Me.lb_subscription_id.Name = "lb_subscription_id"
        Me.lb_subscription_id.Size = New System.Drawing.Size(37, 14)
        Me.lb_subscription_id.TabIndex = 107
        Me.lb_subscription_id.Text = "0        "
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label31.Location = New System.Drawing.Point(173, 125)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 14)
        Me.Label31.TabIndex = 106
        Me.Label31.Text = "Subscription ID:"
        '
        'lb_startdate
        '
        Me.lb_startdate.AutoSize = True
        Me.lb_startdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_startdate.Location = New System.Drawing.Point(17, 108)
        Me.lb_startdate.Name = "lb_startdate"
        Me.lb_startdate.Size = New System.Drawing.Size(37, 14)
        Me.lb_startdate.TabIndex = 103
        Me.lb_startdate.Text = "0        "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label23.Location = New System.Drawing.Point(13, 91)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 14)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Start Date:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(14, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 14)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "Welcome:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label12.Location = New System.Drawing.Point(14, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 14)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "Available Credits: "
        '
        'lb_credits
        '
        Me.lb_credits.AutoSize = True
        Me.lb_credits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_credits.Location = New System.Drawing.Point(17, 72)
        Me.lb_credits.Name = "lb_credits"
        Me.lb_credits.Size = New System.Drawing.Size(37, 14)
        Me.lb_credits.TabIndex = 81
        Me.lb_credits.Text = "0        "
        '
        'lb_welcome
        '
        Me.lb_welcome.AutoSize = True
        Me.lb_welcome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_welcome.Location = New System.Drawing.Point(15, 36)
        Me.lb_welcome.Name = "lb_welcome"
        Me.lb_welcome.Size = New System.Drawing.Size(36, 14)
        Me.lb_welcome.TabIndex = 80
        Me.lb_welcome.Text = "Guest"
        '
        'GB_pass
        '
        Me.GB_pass.Location = New System.Drawing.Point(18, 368)
        Me.GB_pass.Name = "GB_pass"
        Me.GB_pass.Size = New System.Drawing.Size(682, 44)
        Me.GB_pass.TabIndex = 105
        Me.GB_pass.TabStop = False
        Me.GB_pass.Text = "Password Meter"
        Me.GB_pass.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lk_register)
        Me.GroupBox5.Controls.Add(Me.btn_submit)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 240)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(682, 121)
        Me.GroupBox5.TabIndex = 102
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Creat New Account"
        '
        'lk_register
        '
        Me.lk_register.AutoSize = True
        Me.lk_register.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lk_register.Location = New System.Drawing.Point(22, 89)
        Me.lk_register.Name = "lk_register"
        Me.lk_register.Size = New System.Drawing.Size(156, 19)
        Me.lk_register.TabIndex = 82
        Me.lk_register.TabStop = True
        Me.lk_register.Tag = "enable"
        Me.lk_register.Text = "Create New Acount"
        '
        'btn_submit
        '
        Me.btn_submit.Enabled = False
        Me.btn_submit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_submit.Location = New System.Drawing.Point(540, 83)
        Me.btn_submit.Name = "btn_submit"
        Me.btn_submit.Size = New System.Drawing.Size(116, 32)
        Me.btn_submit.TabIndex = 95
        Me.btn_submit.Text = "Create"
        Me.btn_submit.Visible = False
        '
        'PB_Loading
        '
        Me.PB_Loading.BackColor = System.Drawing.Color.Transparent
        Me.PB_Loading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Loading.Image = CType(resources.GetObject("PB_Loading.Image"), System.Drawing.Image)
        Me.PB_Loading.Location = New System.Drawing.Point(109, 10)
        Me.PB_Loading.Name = "PB_Loading"
        Me.PB_Loading.Size = New System.Drawing.Size(49, 47)
        Me.PB_Loading.TabIndex = 109
        Me.PB_Loading.TabStop = False
        Me.PB_Loading.Visible = False
        '
        'PB_Connecting
        '
        Me.PB_Connecting.BackColor = System.Drawing.Color.Transparent
        Me.PB_Connecting.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Connecting.Image = CType(resources.GetObject("PB_Connecting.Image"), System.Drawing.Image)
        Me.PB_Connecting.Location = New System.Drawing.Point(9, 10)
        Me.PB_Connecting.Name = "PB_Connecting"
        Me.PB_Connecting.Size = New System.Drawing.Size(49, 47)
        Me.PB_Connecting.TabIndex = 108
        Me.PB_Connecting.TabStop = False
        Me.PB_Connecting.Visible = False
        '
        'btn_exit
        '
        Me.btn_exit.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btn_exit.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btn_exit.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_exit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_exit.Location = New System.Drawing.Point(12, 580)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(71, 71)
        Me.btn_exit.TabIndex = 39
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tb_login)
        Me.TabControl1.Controls.Add(Me.tb_keywords)
        Me.TabControl1.Controls.Add(Me.tb_list)
        Me.TabControl1.Controls.Add(Me.tb_google)
        Me.TabControl1.Controls.Add(Me.tb_Articles)
        Me.TabControl1.Controls.Add(Me.tb_template)
        Me.TabControl1.Controls.Add(Me.tb_logo)
        Me.TabControl1.Controls.Add(Me.tb_generate)
        Me.TabControl1.Controls.Add(Me.tb_help)
        Me.TabControl1.Controls.Add(Me.tb_buy)
        Me.TabControl1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TabControl1.ItemSize = New System.Drawing.Size(140, 24)
        Me.TabControl1.Location = New System.Drawing.Point(12, 102)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(731, 476)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'tb_keywords
        '
        Me.tb_keywords.Controls.Add(Me.btn_select_all_database)
        Me.tb_keywords.Controls.Add(Me.lb_progress)
        Me.tb_keywords.Controls.Add(Me.ProgressBar3)
        Me.tb_keywords.Controls.Add(Me.btn_retrieve)
        Me.tb_keywords.Controls.Add(Me.DataGridView1)
        Me.tb_keywords.Location = New System.Drawing.Point(4, 52)
        Me.tb_keywords.Name = "tb_keywords"
        Me.tb_keywords.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_keywords.Size = New System.Drawing.Size(723, 420)
        Me.tb_keywords.TabIndex = 8
        Me.tb_keywords.Text = "Keywords Database"
        Me.tb_keywords.UseVisualStyleBackColor = True
        '
        'btn_select_all_database
        '
        Me.btn_select_all_database.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_select_all_database.Location = New System.Drawing.Point(496, 307)
        Me.btn_select_all_database.Name = "btn_select_all_database"
        Me.btn_select_all_database.Size = New System.Drawing.Size(146, 32)
        Me.btn_select_all_database.TabIndex = 100
        Me.btn_select_all_database.Text = "Select all Databases"
        '
        'lb_progress
        '
        Me.lb_progress.AutoSize = True
        Me.lb_progress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_progress.Location = New System.Drawing.Point(56, 337)
        Me.lb_progress.Name = "lb_progress"
        Me.lb_progress.Size = New System.Drawing.Size(485, 19)
        Me.lb_progress.TabIndex = 73
        Me.lb_progress.Text = "......................................................................................................................."
        Me.lb_progress.Visible = False
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(55, 378)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(587, 25)
        Me.ProgressBar3.Step = 1
        Me.ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar3.TabIndex = 72
        Me.ProgressBar3.Visible = False
        '
        'btn_retrieve
        '
        Me.btn_retrieve.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_retrieve.Location = New System.Drawing.Point(55, 7)
        Me.btn_retrieve.Name = "btn_retrieve"
        Me.btn_retrieve.Size = New System.Drawing.Size(587, 32)
        Me.btn_retrieve.TabIndex = 71
        Me.btn_retrieve.Text = "Download Keywords Database"
        Me.btn_retrieve.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Database_Name, Me.keywords_Number, Me.Size, Me.Demo_Keywords, Me.Availability})
        Me.DataGridView1.Location = New System.Drawing.Point(55, 82)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(587, 219)
        Me.DataGridView1.TabIndex = 70
        '
        'Database_Name
        '
        Me.Database_Name.HeaderText = "Database Name"
        Me.Database_Name.Name = "Database_Name"
        Me.Database_Name.ReadOnly = True
        Me.Database_Name.Width = 120
        '
        'keywords_Number
        '
        Me.keywords_Number.HeaderText = "Number of keywords"
        Me.keywords_Number.Name = "keywords_Number"
        Me.keywords_Number.ReadOnly = True
        Me.keywords_Number.Width = 90
        '
        'Size
        '
        Me.Size.HeaderText = "Size"
        Me.Size.Name = "Size"
        Me.Size.ReadOnly = True
        '
        'Demo_Keywords
        '
        Me.Demo_Keywords.HeaderText = "Keywords in Demo"
        Me.Demo_Keywords.Name = "Demo_Keywords"
        Me.Demo_Keywords.ReadOnly = True
        Me.Demo_Keywords.Width = 120
        '
        'Availability
        '
        Me.Availability.HeaderText = "Select"
        Me.Availability.Name = "Availability"
        Me.Availability.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Availability.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'tb_list
        '
        Me.tb_list.Controls.Add(Me.Label5)
        Me.tb_list.Controls.Add(Me.Label1)
        Me.tb_list.Controls.Add(Me.ProgressBar7)
        Me.tb_list.Controls.Add(Me.btn_select)
        Me.tb_list.Controls.Add(Me.lb_msg)
        Me.tb_list.Controls.Add(Me.ProgressBar5)
        Me.tb_list.Controls.Add(Me.btn_retrieve2)
        Me.tb_list.Controls.Add(Me.DataGridView3)
        Me.tb_list.Location = New System.Drawing.Point(4, 52)
        Me.tb_list.Name = "tb_list"
        Me.tb_list.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_list.Size = New System.Drawing.Size(723, 420)
        Me.tb_list.TabIndex = 11
        Me.tb_list.Text = "Keywords List"
        Me.tb_list.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(59, 385)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 14)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "Current Database:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(59, 354)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 14)
        Me.Label1.TabIndex = 80
        Me.Label1.Text = "Overall Progress:"
        '
        'ProgressBar7
        '
        Me.ProgressBar7.Location = New System.Drawing.Point(180, 349)
        Me.ProgressBar7.Name = "ProgressBar7"
        Me.ProgressBar7.Size = New System.Drawing.Size(471, 25)
        Me.ProgressBar7.Step = 1
        Me.ProgressBar7.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar7.TabIndex = 79
        '
        'btn_select
        '
        Me.btn_select.Enabled = False
        Me.btn_select.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_select.Location = New System.Drawing.Point(508, 286)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(144, 32)
        Me.btn_select.TabIndex = 78
        Me.btn_select.Text = "Select all Keywords"
        '
        'lb_msg
        '
        Me.lb_msg.AutoSize = True
        Me.lb_msg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_msg.Location = New System.Drawing.Point(60, 313)
        Me.lb_msg.Name = "lb_msg"
        Me.lb_msg.Size = New System.Drawing.Size(369, 19)
        Me.lb_msg.TabIndex = 77
        Me.lb_msg.Text = ".........................................................................................."
        '
        'ProgressBar5
        '
        Me.ProgressBar5.Location = New System.Drawing.Point(180, 381)
        Me.ProgressBar5.Name = "ProgressBar5"
        Me.ProgressBar5.Size = New System.Drawing.Size(471, 25)
        Me.ProgressBar5.Step = 1
        Me.ProgressBar5.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar5.TabIndex = 76
        '
        'btn_retrieve2
        '
        Me.btn_retrieve2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_retrieve2.Location = New System.Drawing.Point(64, 30)
        Me.btn_retrieve2.Name = "btn_retrieve2"
        Me.btn_retrieve2.Size = New System.Drawing.Size(588, 32)
        Me.btn_retrieve2.TabIndex = 75
        Me.btn_retrieve2.Tag = "start"
        Me.btn_retrieve2.Text = "Retrieve Keywords List"
        '
        'DataGridView3
        '
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewCheckBoxColumn2})
        Me.DataGridView3.Location = New System.Drawing.Point(64, 71)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(588, 203)
        Me.DataGridView3.TabIndex = 74
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Keyword"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 420
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Select"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'tb_google
        '
        Me.tb_google.Controls.Add(Me.Label24)
        Me.tb_google.Controls.Add(Me.txt_captcha)
        Me.tb_google.Controls.Add(Me.txt_email)
        Me.tb_google.Controls.Add(Me.Label16)
        Me.tb_google.Controls.Add(Me.ProgressBar14)
        Me.tb_google.Controls.Add(Me.txt_pass)
        Me.tb_google.Controls.Add(Me.Label17)
        Me.tb_google.Controls.Add(Me.lk_adwords_login)
        Me.tb_google.Controls.Add(Me.ProgressBar15)
        Me.tb_google.Controls.Add(Me.wb)
        Me.tb_google.Controls.Add(Me.btn_select_all)
        Me.tb_google.Controls.Add(Me.ProgressBar12)
        Me.tb_google.Controls.Add(Me.DataGridView6)
        Me.tb_google.Controls.Add(Me.btn_add)
        Me.tb_google.Controls.Add(Me.ProgressBar13)
        Me.tb_google.Controls.Add(Me.Label15)
        Me.tb_google.Controls.Add(Me.txt_search)
        Me.tb_google.Controls.Add(Me.DataGridView4)
        Me.tb_google.Controls.Add(Me.Label18)
        Me.tb_google.Controls.Add(Me.lStatus)
        Me.tb_google.Controls.Add(Me.btn_crawl)
        Me.tb_google.Location = New System.Drawing.Point(4, 52)
        Me.tb_google.Name = "tb_google"
        Me.tb_google.Size = New System.Drawing.Size(723, 420)
        Me.tb_google.TabIndex = 12
        Me.tb_google.Text = "Google Keywords"
        Me.tb_google.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(397, 317)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 108
        Me.Label24.Text = "captcha"
        Me.Label24.Visible = False
        '
        'txt_captcha
        '
        Me.txt_captcha.Location = New System.Drawing.Point(448, 314)
        Me.txt_captcha.Name = "txt_captcha"
        Me.txt_captcha.Size = New System.Drawing.Size(52, 20)
        Me.txt_captcha.TabIndex = 107
        Me.txt_captcha.Visible = False
        '
        'txt_email
        '
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.Location = New System.Drawing.Point(142, 19)
        Me.txt_email.MaxLength = 30
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(166, 22)
        Me.txt_email.TabIndex = 100
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(31, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 14)
        Me.Label16.TabIndex = 105
        Me.Label16.Text = "Adwords E-mail:"
        '
        'ProgressBar14
        '
        Me.ProgressBar14.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ProgressBar14.Location = New System.Drawing.Point(28, 11)
        Me.ProgressBar14.Name = "ProgressBar14"
        Me.ProgressBar14.Size = New System.Drawing.Size(289, 36)
        Me.ProgressBar14.Step = 1
        Me.ProgressBar14.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar14.TabIndex = 106
        '
        'txt_pass
        '
        Me.txt_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_pass.Location = New System.Drawing.Point(142, 61)
        Me.txt_pass.MaxLength = 16
        Me.txt_pass.Name = "txt_pass"
        Me.txt_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_pass.Size = New System.Drawing.Size(166, 22)
        Me.txt_pass.TabIndex = 101
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(31, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(109, 14)
        Me.Label17.TabIndex = 103
        Me.Label17.Text = "Adwords Password:"
        '
        'lk_adwords_login
        '
        Me.lk_adwords_login.AutoSize = True
        Me.lk_adwords_login.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lk_adwords_login.Location = New System.Drawing.Point(31, 92)
        Me.lk_adwords_login.Name = "lk_adwords_login"
        Me.lk_adwords_login.Size = New System.Drawing.Size(240, 19)
        Me.lk_adwords_login.TabIndex = 102
        Me.lk_adwords_login.TabStop = True
        Me.lk_adwords_login.Tag = "login"
        Me.lk_adwords_login.Text = "Login to my Adwords Account"
        '
        'ProgressBar15
        '
        Me.ProgressBar15.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ProgressBar15.Location = New System.Drawing.Point(28, 53)
        Me.ProgressBar15.Name = "ProgressBar15"
        Me.ProgressBar15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ProgressBar15.RightToLeftLayout = True
        Me.ProgressBar15.Size = New System.Drawing.Size(289, 36)
        Me.ProgressBar15.Step = 1
        Me.ProgressBar15.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar15.TabIndex = 104
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(336, 28)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(55, 55)
        Me.wb.TabIndex = 83
        Me.wb.TabStop = False
        Me.wb.Tag = ""
        Me.wb.Url = New System.Uri("https://adwords.google.com/o/Targeting/Explorer?__c=CUSTOMER_ID&__u=USER_ID&ideaRequestType=K" & _
                "EYWORD_IDEAS#search.none", System.UriKind.Absolute)
        Me.wb.Visible = False
        '
        'btn_select_all
        '
        Me.btn_select_all.Enabled = False
        Me.btn_select_all.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_select_all.Location = New System.Drawing.Point(517, 314)
        Me.btn_select_all.Name = "btn_select_all"
        Me.btn_select_all.Size = New System.Drawing.Size(146, 32)
        Me.btn_select_all.TabIndex = 99
        Me.btn_select_all.Text = "Select all Keywords"
        '
        'ProgressBar12
        '
        Me.ProgressBar12.Location = New System.Drawing.Point(33, 352)
        Me.ProgressBar12.Name = "ProgressBar12"
        Me.ProgressBar12.Size = New System.Drawing.Size(630, 25)
        Me.ProgressBar12.Step = 1
        Me.ProgressBar12.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar12.TabIndex = 98
        '
        'DataGridView6
        '
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn3})
        Me.DataGridView6.Location = New System.Drawing.Point(417, 49)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView6.Size = New System.Drawing.Size(246, 102)
        Me.DataGridView6.TabIndex = 97
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Keyword"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Availability"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.ReadOnly = True
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn3.Width = 50
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(610, 20)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(53, 23)
        Me.btn_add.TabIndex = 96
        Me.btn_add.Text = "Add"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'ProgressBar13
        '
        Me.ProgressBar13.Location = New System.Drawing.Point(33, 383)
        Me.ProgressBar13.Name = "ProgressBar13"
        Me.ProgressBar13.Size = New System.Drawing.Size(630, 25)
        Me.ProgressBar13.Step = 1
        Me.ProgressBar13.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar13.TabIndex = 95
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(408, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "Keyword"
        '
        'txt_search
        '
        Me.txt_search.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_search.Location = New System.Drawing.Point(464, 22)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.Size = New System.Drawing.Size(140, 22)
        Me.txt_search.TabIndex = 93
        '
        'DataGridView4
        '
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewCheckBoxColumn4})
        Me.DataGridView4.Location = New System.Drawing.Point(33, 162)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Size = New System.Drawing.Size(630, 146)
        Me.DataGridView4.TabIndex = 92
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Keyword"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 480
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Select"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.ReadOnly = True
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(33, 317)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 86
        Me.Label18.Text = "Crawling status:"
        '
        'lStatus
        '
        Me.lStatus.Location = New System.Drawing.Point(139, 339)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(150, 21)
        Me.lStatus.TabIndex = 85
        '
        'btn_crawl
        '
        Me.btn_crawl.Location = New System.Drawing.Point(30, 120)
        Me.btn_crawl.Name = "btn_crawl"
        Me.btn_crawl.Size = New System.Drawing.Size(287, 32)
        Me.btn_crawl.TabIndex = 84
        Me.btn_crawl.Tag = "start"
        Me.btn_crawl.Text = "Start Crawling"
        Me.btn_crawl.UseVisualStyleBackColor = True
        '
        'tb_Articles
        '
        Me.tb_Articles.Controls.Add(Me.cb_Search)
        Me.tb_Articles.Controls.Add(Me.wb3)
        Me.tb_Articles.Controls.Add(Me.ListBox1)
        Me.tb_Articles.Controls.Add(Me.Label19)
        Me.tb_Articles.Controls.Add(Me.txt_articles_num)
        Me.tb_Articles.Controls.Add(Me.DataGridView5)
        Me.tb_Articles.Controls.Add(Me.btnAdd)
        Me.tb_Articles.Controls.Add(Me.nTimeout)
        Me.tb_Articles.Controls.Add(Me.nStart)
        Me.tb_Articles.Controls.Add(Me.nEnd)
        Me.tb_Articles.Controls.Add(Me.Label21)
        Me.tb_Articles.Controls.Add(Me.Btn_search)
        Me.tb_Articles.Controls.Add(Me.txtSearch)
        Me.tb_Articles.Controls.Add(Me.lb_articles_msg)
        Me.tb_Articles.Controls.Add(Me.ProgressBar4)
        Me.tb_Articles.Controls.Add(Me.btnStartScrap)
        Me.tb_Articles.Location = New System.Drawing.Point(4, 52)
        Me.tb_Articles.Name = "tb_Articles"
        Me.tb_Articles.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_Articles.Size = New System.Drawing.Size(723, 420)
        Me.tb_Articles.TabIndex = 9
        Me.tb_Articles.Text = "Articles Database"
        Me.tb_Articles.UseVisualStyleBackColor = True
        '
        'cb_Search
        '
        Me.cb_Search.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_Search.FormattingEnabled = True
        Me.cb_Search.Location = New System.Drawing.Point(131, 30)
        Me.cb_Search.Name = "cb_Search"
        Me.cb_Search.Size = New System.Drawing.Size(186, 22)
        Me.cb_Search.TabIndex = 94
        '
        'wb3
        '
        Me.wb3.Location = New System.Drawing.Point(660, 299)
        Me.wb3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb3.Name = "wb3"
        Me.wb3.ScriptErrorsSuppressed = True
        Me.wb3.ScrollBarsEnabled = False
        Me.wb3.Size = New System.Drawing.Size(52, 58)
        Me.wb3.TabIndex = 88
        Me.wb3.TabStop = False
        Me.wb3.Tag = ""
        Me.wb3.Url = New System.Uri("", System.UriKind.Relative)
        Me.wb3.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(660, 104)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(55, 43)
        Me.ListBox1.TabIndex = 89
        Me.ListBox1.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(500, 35)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 13)
        Me.Label19.TabIndex = 93
        Me.Label19.Text = "Number of Articles:"
        '
        'txt_articles_num
        '
        Me.txt_articles_num.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_articles_num.Location = New System.Drawing.Point(601, 30)
        Me.txt_articles_num.Name = "txt_articles_num"
        Me.txt_articles_num.Size = New System.Drawing.Size(48, 22)
        Me.txt_articles_num.TabIndex = 92
        Me.txt_articles_num.Text = "10"
        '
        'DataGridView5
        '
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(63, 114)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(581, 221)
        Me.DataGridView5.TabIndex = 91
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(658, 164)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnAdd.TabIndex = 90
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'nTimeout
        '
        Me.nTimeout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nTimeout.Location = New System.Drawing.Point(663, 74)
        Me.nTimeout.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nTimeout.Name = "nTimeout"
        Me.nTimeout.Size = New System.Drawing.Size(52, 20)
        Me.nTimeout.TabIndex = 85
        Me.nTimeout.Value = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nTimeout.Visible = False
        '
        'nStart
        '
        Me.nStart.Location = New System.Drawing.Point(660, 233)
        Me.nStart.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nStart.Name = "nStart"
        Me.nStart.Size = New System.Drawing.Size(52, 20)
        Me.nStart.TabIndex = 83
        Me.nStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nStart.Visible = False
        '
        'nEnd
        '
        Me.nEnd.Location = New System.Drawing.Point(660, 259)
        Me.nEnd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nEnd.Name = "nEnd"
        Me.nEnd.Size = New System.Drawing.Size(52, 20)
        Me.nEnd.TabIndex = 81
        Me.nEnd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nEnd.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(60, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 13)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "Search For:"
        '
        'Btn_search
        '
        Me.Btn_search.Location = New System.Drawing.Point(670, 193)
        Me.Btn_search.Name = "Btn_search"
        Me.Btn_search.Size = New System.Drawing.Size(33, 23)
        Me.Btn_search.TabIndex = 79
        Me.Btn_search.Text = "Go"
        Me.Btn_search.UseVisualStyleBackColor = True
        Me.Btn_search.Visible = False
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(363, 31)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(90, 22)
        Me.txtSearch.TabIndex = 78
        Me.txtSearch.Visible = False
        '
        'lb_articles_msg
        '
        Me.lb_articles_msg.AutoSize = True
        Me.lb_articles_msg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_articles_msg.Location = New System.Drawing.Point(63, 338)
        Me.lb_articles_msg.Name = "lb_articles_msg"
        Me.lb_articles_msg.Size = New System.Drawing.Size(321, 19)
        Me.lb_articles_msg.TabIndex = 77
        Me.lb_articles_msg.Text = ".............................................................................."
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(62, 374)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(587, 25)
        Me.ProgressBar4.Step = 1
        Me.ProgressBar4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar4.TabIndex = 76
        '
        'btnStartScrap
        '
        Me.btnStartScrap.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartScrap.Location = New System.Drawing.Point(62, 74)
        Me.btnStartScrap.Name = "btnStartScrap"
        Me.btnStartScrap.Size = New System.Drawing.Size(587, 32)
        Me.btnStartScrap.TabIndex = 75
        Me.btnStartScrap.Tag = "start"
        Me.btnStartScrap.Text = "Retrieve Articles"
        '
        'tb_template
        '
        Me.tb_template.Controls.Add(Me.PictureBox18)
        Me.tb_template.Controls.Add(Me.rb_temp7)
        Me.tb_template.Controls.Add(Me.rb_temp6)
        Me.tb_template.Controls.Add(Me.rb_temp5)
        Me.tb_template.Controls.Add(Me.rb_temp4)
        Me.tb_template.Controls.Add(Me.rb_temp1)
        Me.tb_template.Controls.Add(Me.rb_temp3)
        Me.tb_template.Controls.Add(Me.rb_temp2)
        Me.tb_template.Controls.Add(Me.PictureBox2)
        Me.tb_template.Controls.Add(Me.PictureBox11)
        Me.tb_template.Controls.Add(Me.PictureBox19)
        Me.tb_template.Controls.Add(Me.PictureBox14)
        Me.tb_template.Controls.Add(Me.PictureBox15)
        Me.tb_template.Controls.Add(Me.PictureBox17)
        Me.tb_template.Location = New System.Drawing.Point(4, 52)
        Me.tb_template.Name = "tb_template"
        Me.tb_template.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_template.Size = New System.Drawing.Size(723, 420)
        Me.tb_template.TabIndex = 7
        Me.tb_template.Text = "Template"
        Me.tb_template.UseVisualStyleBackColor = True
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.InitialImage = Nothing
        Me.PictureBox18.Location = New System.Drawing.Point(534, 15)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox18.TabIndex = 75
        Me.PictureBox18.TabStop = False
        '
        'rb_temp7
        '
        Me.rb_temp7.AutoSize = True
        Me.rb_temp7.Location = New System.Drawing.Point(514, 354)
        Me.rb_temp7.Name = "rb_temp7"
        Me.rb_temp7.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp7.TabIndex = 82
        Me.rb_temp7.UseVisualStyleBackColor = True
        '
        'rb_temp6
        '
        Me.rb_temp6.AutoSize = True
        Me.rb_temp6.FlatAppearance.BorderColor = System.Drawing.Color.Yellow
        Me.rb_temp6.FlatAppearance.BorderSize = 3
        Me.rb_temp6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Green
        Me.rb_temp6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rb_temp6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rb_temp6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rb_temp6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rb_temp6.Location = New System.Drawing.Point(268, 215)
        Me.rb_temp6.Name = "rb_temp6"
        Me.rb_temp6.Size = New System.Drawing.Size(13, 12)
        Me.rb_temp6.TabIndex = 80
        Me.rb_temp6.UseVisualStyleBackColor = True
        '
        'rb_temp5
        '
        Me.rb_temp5.AutoSize = True
        Me.rb_temp5.Location = New System.Drawing.Point(43, 354)
        Me.rb_temp5.Name = "rb_temp5"
        Me.rb_temp5.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp5.TabIndex = 78
        Me.rb_temp5.UseVisualStyleBackColor = True
        '
        'rb_temp4
        '
        Me.rb_temp4.AutoSize = True
        Me.rb_temp4.Location = New System.Drawing.Point(514, 70)
        Me.rb_temp4.Name = "rb_temp4"
        Me.rb_temp4.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp4.TabIndex = 76
        Me.rb_temp4.UseVisualStyleBackColor = True
        '
        'rb_temp1
        '
        Me.rb_temp1.AutoSize = True
        Me.rb_temp1.Checked = True
        Me.rb_temp1.Location = New System.Drawing.Point(43, 70)
        Me.rb_temp1.Name = "rb_temp1"
        Me.rb_temp1.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp1.TabIndex = 40
        Me.rb_temp1.TabStop = True
        Me.rb_temp1.UseVisualStyleBackColor = True
        '
        'rb_temp3
        '
        Me.rb_temp3.AutoSize = True
        Me.rb_temp3.Location = New System.Drawing.Point(268, 70)
        Me.rb_temp3.Name = "rb_temp3"
        Me.rb_temp3.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp3.TabIndex = 34
        Me.rb_temp3.UseVisualStyleBackColor = True
        '
        'rb_temp2
        '
        Me.rb_temp2.AutoSize = True
        Me.rb_temp2.Location = New System.Drawing.Point(268, 354)
        Me.rb_temp2.Name = "rb_temp2"
        Me.rb_temp2.Size = New System.Drawing.Size(14, 13)
        Me.rb_temp2.TabIndex = 22
        Me.rb_temp2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(63, 288)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(300, 152)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox11.TabIndex = 79
        Me.PictureBox11.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(300, 288)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox19.TabIndex = 77
        Me.PictureBox19.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(63, 15)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox14.TabIndex = 39
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(300, 15)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox15.TabIndex = 33
        Me.PictureBox15.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(534, 288)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(150, 120)
        Me.PictureBox17.TabIndex = 21
        Me.PictureBox17.TabStop = False
        '
        'tb_logo
        '
        Me.tb_logo.Controls.Add(Me.rb_logo0)
        Me.tb_logo.Controls.Add(Me.tb_logopath)
        Me.tb_logo.Controls.Add(Me.Label4)
        Me.tb_logo.Controls.Add(Me.btn_selecticon)
        Me.tb_logo.Controls.Add(Me.rb_logo7)
        Me.tb_logo.Controls.Add(Me.rb_logo6)
        Me.tb_logo.Controls.Add(Me.rb_logo5)
        Me.tb_logo.Controls.Add(Me.rb_logo4)
        Me.tb_logo.Controls.Add(Me.rb_logo3)
        Me.tb_logo.Controls.Add(Me.rb_logo2)
        Me.tb_logo.Controls.Add(Me.rb_logo1)
        Me.tb_logo.Controls.Add(Me.pb_logo0)
        Me.tb_logo.Controls.Add(Me.pb_logo3)
        Me.tb_logo.Controls.Add(Me.pb_logo2)
        Me.tb_logo.Controls.Add(Me.pb_logo5)
        Me.tb_logo.Controls.Add(Me.pb_logo4)
        Me.tb_logo.Controls.Add(Me.pb_logo7)
        Me.tb_logo.Controls.Add(Me.pb_logo1)
        Me.tb_logo.Controls.Add(Me.pb_logo6)
        Me.tb_logo.Location = New System.Drawing.Point(4, 52)
        Me.tb_logo.Name = "tb_logo"
        Me.tb_logo.Size = New System.Drawing.Size(723, 420)
        Me.tb_logo.TabIndex = 4
        Me.tb_logo.Text = "Icons"
        Me.tb_logo.UseVisualStyleBackColor = True
        '
        'rb_logo0
        '
        Me.rb_logo0.AutoSize = True
        Me.rb_logo0.Location = New System.Drawing.Point(299, 75)
        Me.rb_logo0.Name = "rb_logo0"
        Me.rb_logo0.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo0.TabIndex = 71
        Me.rb_logo0.UseVisualStyleBackColor = True
        '
        'tb_logopath
        '
        Me.tb_logopath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_logopath.Location = New System.Drawing.Point(98, 87)
        Me.tb_logopath.Name = "tb_logopath"
        Me.tb_logopath.Size = New System.Drawing.Size(162, 22)
        Me.tb_logopath.TabIndex = 68
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(45, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 14)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Logo Path (Recommended  max of 90X90)"
        '
        'btn_selecticon
        '
        Me.btn_selecticon.Location = New System.Drawing.Point(48, 82)
        Me.btn_selecticon.Name = "btn_selecticon"
        Me.btn_selecticon.Size = New System.Drawing.Size(31, 30)
        Me.btn_selecticon.TabIndex = 67
        Me.btn_selecticon.Text = "....."
        Me.btn_selecticon.UseVisualStyleBackColor = True
        '
        'rb_logo7
        '
        Me.rb_logo7.AutoSize = True
        Me.rb_logo7.Location = New System.Drawing.Point(525, 321)
        Me.rb_logo7.Name = "rb_logo7"
        Me.rb_logo7.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo7.TabIndex = 20
        Me.rb_logo7.UseVisualStyleBackColor = True
        '
        'rb_logo6
        '
        Me.rb_logo6.AutoSize = True
        Me.rb_logo6.Location = New System.Drawing.Point(295, 321)
        Me.rb_logo6.Name = "rb_logo6"
        Me.rb_logo6.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo6.TabIndex = 18
        Me.rb_logo6.UseVisualStyleBackColor = True
        '
        'rb_logo5
        '
        Me.rb_logo5.AutoSize = True
        Me.rb_logo5.Location = New System.Drawing.Point(74, 321)
        Me.rb_logo5.Name = "rb_logo5"
        Me.rb_logo5.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo5.TabIndex = 16
        Me.rb_logo5.UseVisualStyleBackColor = True
        '
        'rb_logo4
        '
        Me.rb_logo4.AutoSize = True
        Me.rb_logo4.Location = New System.Drawing.Point(525, 198)
        Me.rb_logo4.Name = "rb_logo4"
        Me.rb_logo4.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo4.TabIndex = 14
        Me.rb_logo4.UseVisualStyleBackColor = True
        '
        'rb_logo3
        '
        Me.rb_logo3.AutoSize = True
        Me.rb_logo3.Location = New System.Drawing.Point(295, 198)
        Me.rb_logo3.Name = "rb_logo3"
        Me.rb_logo3.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo3.TabIndex = 12
        Me.rb_logo3.UseVisualStyleBackColor = True
        '
        'rb_logo2
        '
        Me.rb_logo2.AutoSize = True
        Me.rb_logo2.Location = New System.Drawing.Point(74, 198)
        Me.rb_logo2.Name = "rb_logo2"
        Me.rb_logo2.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo2.TabIndex = 10
        Me.rb_logo2.UseVisualStyleBackColor = True
        '
        'rb_logo1
        '
        Me.rb_logo1.AutoSize = True
        Me.rb_logo1.Checked = True
        Me.rb_logo1.Location = New System.Drawing.Point(525, 84)
        Me.rb_logo1.Name = "rb_logo1"
        Me.rb_logo1.Size = New System.Drawing.Size(14, 13)
        Me.rb_logo1.TabIndex = 8
        Me.rb_logo1.TabStop = True
        Me.rb_logo1.UseVisualStyleBackColor = True
        '
        'pb_logo0
        '
        Me.pb_logo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_logo0.Location = New System.Drawing.Point(336, 53)
        Me.pb_logo0.Name = "pb_logo0"
        Me.pb_logo0.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo0.TabIndex = 70
        Me.pb_logo0.TabStop = False
        '
        'pb_logo3
        '
        Me.pb_logo3.Image = CType(resources.GetObject("pb_logo3.Image"), System.Drawing.Image)
        Me.pb_logo3.Location = New System.Drawing.Point(336, 170)
        Me.pb_logo3.Name = "pb_logo3"
        Me.pb_logo3.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo3.TabIndex = 19
        Me.pb_logo3.TabStop = False
        '
        'pb_logo2
        '
        Me.pb_logo2.Image = CType(resources.GetObject("pb_logo2.Image"), System.Drawing.Image)
        Me.pb_logo2.Location = New System.Drawing.Point(114, 170)
        Me.pb_logo2.Name = "pb_logo2"
        Me.pb_logo2.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo2.TabIndex = 17
        Me.pb_logo2.TabStop = False
        '
        'pb_logo5
        '
        Me.pb_logo5.Image = CType(resources.GetObject("pb_logo5.Image"), System.Drawing.Image)
        Me.pb_logo5.Location = New System.Drawing.Point(114, 283)
        Me.pb_logo5.Name = "pb_logo5"
        Me.pb_logo5.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo5.TabIndex = 15
        Me.pb_logo5.TabStop = False
        '
        'pb_logo4
        '
        Me.pb_logo4.Image = CType(resources.GetObject("pb_logo4.Image"), System.Drawing.Image)
        Me.pb_logo4.Location = New System.Drawing.Point(565, 170)
        Me.pb_logo4.Name = "pb_logo4"
        Me.pb_logo4.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo4.TabIndex = 13
        Me.pb_logo4.TabStop = False
        '
        'pb_logo7
        '
        Me.pb_logo7.Image = CType(resources.GetObject("pb_logo7.Image"), System.Drawing.Image)
        Me.pb_logo7.Location = New System.Drawing.Point(565, 283)
        Me.pb_logo7.Name = "pb_logo7"
        Me.pb_logo7.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo7.TabIndex = 11
        Me.pb_logo7.TabStop = False
        '
        'pb_logo1
        '
        Me.pb_logo1.Image = CType(resources.GetObject("pb_logo1.Image"), System.Drawing.Image)
        Me.pb_logo1.Location = New System.Drawing.Point(565, 53)
        Me.pb_logo1.Name = "pb_logo1"
        Me.pb_logo1.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo1.TabIndex = 9
        Me.pb_logo1.TabStop = False
        '
        'pb_logo6
        '
        Me.pb_logo6.Image = CType(resources.GetObject("pb_logo6.Image"), System.Drawing.Image)
        Me.pb_logo6.Location = New System.Drawing.Point(335, 283)
        Me.pb_logo6.Name = "pb_logo6"
        Me.pb_logo6.Size = New System.Drawing.Size(90, 90)
        Me.pb_logo6.TabIndex = 7
        Me.pb_logo6.TabStop = False
        '
        'tb_generate
        '
        Me.tb_generate.Controls.Add(Me.Label22)
        Me.tb_generate.Controls.Add(Me.txt_sitetiltle)
        Me.tb_generate.Controls.Add(Me.Label20)
        Me.tb_generate.Controls.Add(Me.txt_siteurl)
        Me.tb_generate.Controls.Add(Me.Label6)
        Me.tb_generate.Controls.Add(Me.Lk_opendir)
        Me.tb_generate.Controls.Add(Me.tb_publisherid)
        Me.tb_generate.Controls.Add(Me.tb_folderpath)
        Me.tb_generate.Controls.Add(Me.lb_message)
        Me.tb_generate.Controls.Add(Me.ProgressBar1)
        Me.tb_generate.Controls.Add(Me.Label3)
        Me.tb_generate.Controls.Add(Me.Label2)
        Me.tb_generate.Controls.Add(Me.btn_savefolder)
        Me.tb_generate.Controls.Add(Me.Automateit)
        Me.tb_generate.Location = New System.Drawing.Point(4, 52)
        Me.tb_generate.Name = "tb_generate"
        Me.tb_generate.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_generate.Size = New System.Drawing.Size(723, 420)
        Me.tb_generate.TabIndex = 10
        Me.tb_generate.Text = "Generate Pages"
        Me.tb_generate.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(393, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 14)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "Adsense ID:"
        '
        'txt_sitetiltle
        '
        Me.txt_sitetiltle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_sitetiltle.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.txt_sitetiltle.Location = New System.Drawing.Point(466, 105)
        Me.txt_sitetiltle.Name = "txt_sitetiltle"
        Me.txt_sitetiltle.Size = New System.Drawing.Size(174, 22)
        Me.txt_sitetiltle.TabIndex = 96
        Me.txt_sitetiltle.Text = "My Website"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(399, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 14)
        Me.Label20.TabIndex = 95
        Me.Label20.Text = "Site Title:"
        '
        'txt_siteurl
        '
        Me.txt_siteurl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_siteurl.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.txt_siteurl.Location = New System.Drawing.Point(133, 105)
        Me.txt_siteurl.Name = "txt_siteurl"
        Me.txt_siteurl.Size = New System.Drawing.Size(197, 22)
        Me.txt_siteurl.TabIndex = 94
        Me.txt_siteurl.Text = "http://www.vendor.example"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(74, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "Site URL:"
        '
        'Lk_opendir
        '
        Me.Lk_opendir.AutoSize = True
        Me.Lk_opendir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Lk_opendir.Location = New System.Drawing.Point(437, 275)
        Me.Lk_opendir.Name = "Lk_opendir"
        Me.Lk_opendir.Size = New System.Drawing.Size(203, 19)
        Me.Lk_opendir.TabIndex = 92
        Me.Lk_opendir.TabStop = True
        Me.Lk_opendir.Text = "Browse Generated Pages"
        '
        'tb_publisherid
        '
        Me.tb_publisherid.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.tb_publisherid.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.tb_publisherid.Location = New System.Drawing.Point(466, 66)
        Me.tb_publisherid.MaxLength = 16
        Me.tb_publisherid.Name = "tb_publisherid"
        Me.tb_publisherid.Size = New System.Drawing.Size(174, 22)
        Me.tb_publisherid.TabIndex = 88
        Me.tb_publisherid.Text = "0000000000000000"
        '
        'tb_folderpath
        '
        Me.tb_folderpath.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_folderpath.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.tb_folderpath.Location = New System.Drawing.Point(131, 65)
        Me.tb_folderpath.Name = "tb_folderpath"
        Me.tb_folderpath.Size = New System.Drawing.Size(199, 22)
        Me.tb_folderpath.TabIndex = 85
        '
        'lb_message
        '
        Me.lb_message.AutoSize = True
        Me.lb_message.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_message.Location = New System.Drawing.Point(72, 214)
        Me.lb_message.Name = "lb_message"
        Me.lb_message.Size = New System.Drawing.Size(321, 19)
        Me.lb_message.TabIndex = 91
        Me.lb_message.Text = ".............................................................................."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(77, 311)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(570, 25)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 90
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(393, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 14)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Google Adsense Publisher ID (16 Numbers)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 14)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Generated Pages Path"
        '
        'btn_savefolder
        '
        Me.btn_savefolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_savefolder.Location = New System.Drawing.Point(74, 59)
        Me.btn_savefolder.Name = "btn_savefolder"
        Me.btn_savefolder.Size = New System.Drawing.Size(31, 28)
        Me.btn_savefolder.TabIndex = 84
        Me.btn_savefolder.Text = "....."
        Me.btn_savefolder.UseVisualStyleBackColor = True
        '
        'Automateit
        '
        Me.Automateit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Automateit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Automateit.Location = New System.Drawing.Point(74, 179)
        Me.Automateit.Name = "Automateit"
        Me.Automateit.Size = New System.Drawing.Size(566, 32)
        Me.Automateit.TabIndex = 81
        Me.Automateit.TabStop = False
        Me.Automateit.Tag = "start"
        Me.Automateit.Text = "Generate Pages"
        '
        'tb_help
        '
        Me.tb_help.Controls.Add(Me.Wb4)
        Me.tb_help.Controls.Add(Me.PictureBox4)
        Me.tb_help.Controls.Add(Me.PictureBox5)
        Me.tb_help.Controls.Add(Me.PictureBox23)
        Me.tb_help.Controls.Add(Me.GroupBox3)
        Me.tb_help.Controls.Add(Me.GroupBox1)
        Me.tb_help.Controls.Add(Me.GroupBox2)
        Me.tb_help.Controls.Add(Me.GroupBox8)
        Me.tb_help.Location = New System.Drawing.Point(4, 52)
        Me.tb_help.Name = "tb_help"
        Me.tb_help.Size = New System.Drawing.Size(723, 420)
        Me.tb_help.TabIndex = 13
        Me.tb_help.Text = "Help"
        Me.tb_help.UseVisualStyleBackColor = True
        '
        'Wb4
        '
        Me.Wb4.Location = New System.Drawing.Point(158, 45)
        Me.Wb4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Wb4.Name = "Wb4"
        Me.Wb4.ScriptErrorsSuppressed = True
        Me.Wb4.ScrollBarsEnabled = False
        Me.Wb4.Size = New System.Drawing.Size(200, 83)
        Me.Wb4.TabIndex = 132
        Me.Wb4.TabStop = False
        Me.Wb4.Tag = ""
        Me.Wb4.Url = New System.Uri("http://www.vendor.example/chat.htm", System.UriKind.Absolute)
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(45, 48)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(102, 78)
        Me.PictureBox4.TabIndex = 133
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(422, 68)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(128, 79)
        Me.PictureBox5.TabIndex = 131
        Me.PictureBox5.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(557, 68)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(126, 79)
        Me.PictureBox23.TabIndex = 130
        Me.PictureBox23.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LinkLabel4)
        Me.GroupBox3.Controls.Add(Me.LinkLabel2)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Location = New System.Drawing.Point(416, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(274, 222)
        Me.GroupBox3.TabIndex = 129
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Chat with us"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel4.Location = New System.Drawing.Point(7, 62)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(196, 16)
        Me.LinkLabel4.TabIndex = 118
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "chat.hotmail@vendor.example"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 124)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(221, 16)
        Me.LinkLabel2.TabIndex = 117
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "chat.gtalk@vendor.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(7, 185)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(187, 16)
        Me.LinkLabel1.TabIndex = 116
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "chat.yahoo@vendor.example"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Maroon
        Me.Label32.Location = New System.Drawing.Point(6, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(129, 16)
        Me.Label32.TabIndex = 112
        Me.Label32.Text = "Hotmail Messenger"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(8, 99)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 16)
        Me.Label30.TabIndex = 111
        Me.Label30.Text = "Google Talk"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Maroon
        Me.Label29.Location = New System.Drawing.Point(8, 162)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 16)
        Me.Label29.TabIndex = 110
        Me.Label29.Text = "Yahoo Messenger"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkLabel9)
        Me.GroupBox1.Controls.Add(Me.LinkLabel8)
        Me.GroupBox1.Controls.Add(Me.LinkLabel7)
        Me.GroupBox1.Controls.Add(Me.LinkLabel6)
        Me.GroupBox1.Controls.Add(Me.LinkLabel5)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(34, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 224)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Send us E-mail"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel9.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel9.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel9.Location = New System.Drawing.Point(126, 184)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(202, 16)
        Me.LinkLabel9.TabIndex = 127
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "complain@vendor.example"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel8.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel8.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel8.Location = New System.Drawing.Point(126, 147)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(166, 16)
        Me.LinkLabel8.TabIndex = 126
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "info@vendor.example"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel7.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel7.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel7.Location = New System.Drawing.Point(126, 110)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(182, 16)
        Me.LinkLabel7.TabIndex = 125
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "billing@vendor.example"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel6.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel6.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel6.Location = New System.Drawing.Point(126, 75)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(194, 16)
        Me.LinkLabel6.TabIndex = 124
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "support@vendor.example"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel5.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel5.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLabel5.Location = New System.Drawing.Point(126, 38)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(176, 16)
        Me.LinkLabel5.TabIndex = 123
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "sales@vendor.example"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(16, 184)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 14)
        Me.Label41.TabIndex = 122
        Me.Label41.Text = "For any complaints"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(16, 147)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 14)
        Me.Label39.TabIndex = 120
        Me.Label39.Text = "For any suggestions"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(95, 14)
        Me.Label40.TabIndex = 119
        Me.Label40.Text = "Billing Department:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(16, 75)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(106, 14)
        Me.Label38.TabIndex = 118
        Me.Label38.Text = "Support Department:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(16, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 14)
        Me.Label37.TabIndex = 117
        Me.Label37.Text = "Sales Department:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(34, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 138)
        Me.GroupBox2.TabIndex = 134
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Live Chat"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.LinkLabel10)
        Me.GroupBox8.Location = New System.Drawing.Point(416, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(274, 141)
        Me.GroupBox8.TabIndex = 135
        Me.GroupBox8.TabStop = False
        '
        'btn_next
        '
        Me.btn_next.Enabled = False
        Me.btn_next.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btn_next.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btn_next.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btn_next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_next.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Location = New System.Drawing.Point(671, 580)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(71, 71)
        Me.btn_next.TabIndex = 40
        '
        'btn_prev
        '
        Me.btn_prev.Enabled = False
        Me.btn_prev.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btn_prev.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btn_prev.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btn_prev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_prev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_prev.Location = New System.Drawing.Point(589, 580)
        Me.btn_prev.Name = "btn_prev"
        Me.btn_prev.Size = New System.Drawing.Size(71, 71)
        Me.btn_prev.TabIndex = 41
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 650)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(750, 22)
        Me.StatusStrip1.TabIndex = 45
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(42, 17)
        Me.status.Text = "Status:"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(89, 584)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(104, 58)
        Me.WebBrowser1.TabIndex = 42
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(12, 3)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(727, 93)
        Me.PictureBox12.TabIndex = 47
        Me.PictureBox12.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(200, 100)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Yellow"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(0, 0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(200, 100)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Green"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 100000
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel10.ForeColor = System.Drawing.Color.OliveDrab
        Me.LinkLabel10.LinkColor = System.Drawing.Color.OliveDrab
        Me.LinkLabel10.Location = New System.Drawing.Point(28, 15)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(220, 34)
        Me.LinkLabel10.TabIndex = 124
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Online Tutorial"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LinkLabel11.ForeColor = System.Drawing.Color.OliveDrab
        Me.LinkLabel11.LinkColor = System.Drawing.Color.OliveDrab
        Me.LinkLabel11.Location = New System.Drawing.Point(252, 595)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(220, 34)
        Me.LinkLabel11.TabIndex = 125
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Online Tutorial"
        '
        'web_booster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(752, 654)
        Me.Controls.Add(Me.LinkLabel11)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.btn_prev)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "web_booster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tb_buy.ResumeLayout(False)
        Me.tb_buy.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_login.ResumeLayout(False)
        Me.tb_login.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PB_Loading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Connecting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tb_keywords.ResumeLayout(False)
        Me.tb_keywords.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_list.ResumeLayout(False)
        Me.tb_list.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_google.ResumeLayout(False)
        Me.tb_google.PerformLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_Articles.ResumeLayout(False)
        Me.tb_Articles.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_template.ResumeLayout(False)
        Me.tb_template.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_logo.ResumeLayout(False)
        Me.tb_logo.PerformLayout()
        CType(Me.pb_logo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_logo6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_generate.ResumeLayout(False)
        Me.tb_generate.PerformLayout()
        Me.tb_help.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
