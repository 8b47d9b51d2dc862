Partial Class frmMT0320
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMT0320))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.cntPanel1 = New System.Windows.Forms.Panel()
        Me.lbl06 = New System.Windows.Forms.Label()
        Me.btn06 = New System.Windows.Forms.Button()
        Me.MLmeControl1 = New AxMLMECONTROLLib.AxMLmeControl()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.btn12 = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lbl09 = New System.Windows.Forms.Label()
        Me.lbl07 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl05 = New System.Windows.Forms.Label()
        Me.lbl04 = New System.Windows.Forms.Label()
        Me.lbl03 = New System.Windows.Forms.Label()
        Me.lbl02 = New System.Windows.Forms.Label()
        Me.btn11 = New System.Windows.Forms.Button()
        Me.btn09 = New System.Windows.Forms.Button()
        Me.btn07 = New System.Windows.Forms.Button()
        Me.btn05 = New System.Windows.Forms.Button()
        Me.btn04 = New System.Windows.Forms.Button()
        Me.btn01 = New System.Windows.Forms.Button()
        Me.btn02 = New System.Windows.Forms.Button()
        Me.btn03 = New System.Windows.Forms.Button()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.dgvTAG = New System.Windows.Forms.DataGridView()
        Me.TENDER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LAYOUT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAISUU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DELETE = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TENPO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BUMON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIIRE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAKER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEIKA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UKIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DKIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DKINS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BUMON_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIIRE_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAKER_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HINBAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLOR_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIZE_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLONO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.chkCut = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtMAISUU = New NnsTextBox.NnsTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn登録 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTenpo_NM = New System.Windows.Forms.Label()
        Me.cboTenpo = New System.Windows.Forms.ComboBox()
        Me.txtTenpo = New NnsTextBox.NnsTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboLayout他 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtJan = New NnsTextBox.NnsTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cboLayout値引 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt値引後金額 = New NnsTextBox.NnsTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.grp値引 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtJAN2桁_値引 = New NnsTextBox.NnsTextBox()
        Me.rdo値引_1 = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cboLayout割引 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt割引率 = New NnsTextBox.NnsTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtJAN2桁_割引 = New NnsTextBox.NnsTextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cboLayout顧客 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl顧客_NM = New System.Windows.Forms.Label()
        Me.txt顧客 = New NnsTextBox.NnsTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtJAN2桁_顧客 = New NnsTextBox.NnsTextBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cboLayout担当 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblTanto_NM = New System.Windows.Forms.Label()
        Me.cboTanto = New System.Windows.Forms.ComboBox()
        Me.txtTanto = New NnsTextBox.NnsTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtJAN2桁_担当者 = New NnsTextBox.NnsTextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.cboLayout部門 = New System.Windows.Forms.ComboBox()
        Me.grp部門 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtJAN2桁_部門1 = New NnsTextBox.NnsTextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPRICE = New NnsTextBox.NnsTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblBUMON_NM = New System.Windows.Forms.Label()
        Me.cboBUMON = New System.Windows.Forms.ComboBox()
        Me.txtBUMON = New NnsTextBox.NnsTextBox()
        Me.lblBumonCD = New System.Windows.Forms.Label()
        Me.cntPanel1.SuspendLayout()
        CType(Me.MLmeControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTAG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grp値引.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.grp部門.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl処理区分.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(8, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(152, 28)
        Me.lbl処理区分.TabIndex = 3
        Me.lbl処理区分.Text = "処理区分"
        '
        'cntPanel1
        '
        Me.cntPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cntPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntPanel1.Controls.Add(Me.lbl06)
        Me.cntPanel1.Controls.Add(Me.btn06)
        Me.cntPanel1.Controls.Add(Me.MLmeControl1)
        Me.cntPanel1.Controls.Add(Me.lbl12)
        Me.cntPanel1.Controls.Add(Me.btn12)
        Me.cntPanel1.Controls.Add(Me.lblMessage)
        Me.cntPanel1.Controls.Add(Me.lbl09)
        Me.cntPanel1.Controls.Add(Me.lbl07)
        Me.cntPanel1.Controls.Add(Me.ProgressBar1)
        Me.cntPanel1.Controls.Add(Me.lbl11)
        Me.cntPanel1.Controls.Add(Me.lbl05)
        Me.cntPanel1.Controls.Add(Me.lbl04)
        Me.cntPanel1.Controls.Add(Me.lbl03)
        Me.cntPanel1.Controls.Add(Me.lbl02)
        Me.cntPanel1.Controls.Add(Me.btn11)
        Me.cntPanel1.Controls.Add(Me.btn09)
        Me.cntPanel1.Controls.Add(Me.btn07)
        Me.cntPanel1.Controls.Add(Me.btn05)
        Me.cntPanel1.Controls.Add(Me.btn04)
        Me.cntPanel1.Controls.Add(Me.btn01)
        Me.cntPanel1.Controls.Add(Me.btn02)
        Me.cntPanel1.Controls.Add(Me.btn03)
        Me.cntPanel1.Controls.Add(Me.lbl01)
        Me.cntPanel1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cntPanel1.Location = New System.Drawing.Point(0, 612)
        Me.cntPanel1.Name = "cntPanel1"
        Me.cntPanel1.Size = New System.Drawing.Size(1016, 99)
        Me.cntPanel1.TabIndex = 3
        '
        'lbl06
        '
        Me.lbl06.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl06.BackColor = System.Drawing.Color.Silver
        Me.lbl06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl06.Location = New System.Drawing.Point(468, 40)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(78, 20)
        Me.lbl06.TabIndex = 15
        Me.lbl06.Text = "F6"
        Me.lbl06.Visible = False
        '
        'btn06
        '
        Me.btn06.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn06.Location = New System.Drawing.Point(468, 60)
        Me.btn06.Name = "btn06"
        Me.btn06.Size = New System.Drawing.Size(86, 32)
        Me.btn06.TabIndex = 4
        Me.btn06.Tag = "5"
        Me.btn06.Text = "全 削除"
        Me.btn06.UseVisualStyleBackColor = True
        Me.btn06.Visible = False
        '
        'MLmeControl1
        '
        Me.MLmeControl1.Enabled = True
        Me.MLmeControl1.Location = New System.Drawing.Point(793, 5)
        Me.MLmeControl1.Name = "MLmeControl1"
        Me.MLmeControl1.OcxState = CType(resources.GetObject("MLmeControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MLmeControl1.Size = New System.Drawing.Size(28, 28)
        Me.MLmeControl1.TabIndex = 490
        '
        'lbl12
        '
        Me.lbl12.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl12.BackColor = System.Drawing.Color.Silver
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12.Location = New System.Drawing.Point(900, 40)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(78, 20)
        Me.lbl12.TabIndex = 19
        Me.lbl12.Text = "F12"
        '
        'btn12
        '
        Me.btn12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn12.Location = New System.Drawing.Point(900, 60)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(80, 32)
        Me.btn12.TabIndex = 1
        Me.btn12.Tag = "11"
        Me.btn12.Text = "印刷"
        Me.btn12.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMessage.Location = New System.Drawing.Point(20, 8)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(764, 26)
        Me.lblMessage.TabIndex = 21
        Me.lblMessage.Text = "処理中です"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl09
        '
        Me.lbl09.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl09.BackColor = System.Drawing.Color.Silver
        Me.lbl09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl09.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl09.Location = New System.Drawing.Point(704, 40)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(78, 20)
        Me.lbl09.TabIndex = 17
        Me.lbl09.Text = "F9"
        '
        'lbl07
        '
        Me.lbl07.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl07.BackColor = System.Drawing.Color.Silver
        Me.lbl07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl07.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07.Location = New System.Drawing.Point(556, 40)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(78, 20)
        Me.lbl07.TabIndex = 16
        Me.lbl07.Text = "F7"
        Me.lbl07.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Enabled = False
        Me.ProgressBar1.Location = New System.Drawing.Point(804, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 16)
        Me.ProgressBar1.TabIndex = 20
        '
        'lbl11
        '
        Me.lbl11.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl11.BackColor = System.Drawing.Color.Silver
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11.Location = New System.Drawing.Point(804, 40)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(78, 20)
        Me.lbl11.TabIndex = 18
        Me.lbl11.Text = "F11"
        '
        'lbl05
        '
        Me.lbl05.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl05.BackColor = System.Drawing.Color.Silver
        Me.lbl05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl05.Location = New System.Drawing.Point(380, 40)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(78, 20)
        Me.lbl05.TabIndex = 14
        Me.lbl05.Text = "F5"
        Me.lbl05.Visible = False
        '
        'lbl04
        '
        Me.lbl04.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl04.BackColor = System.Drawing.Color.Silver
        Me.lbl04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl04.Location = New System.Drawing.Point(264, 40)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(78, 20)
        Me.lbl04.TabIndex = 13
        Me.lbl04.Text = "F4"
        '
        'lbl03
        '
        Me.lbl03.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl03.BackColor = System.Drawing.Color.Silver
        Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl03.Location = New System.Drawing.Point(184, 40)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(78, 20)
        Me.lbl03.TabIndex = 12
        Me.lbl03.Text = "F3"
        '
        'lbl02
        '
        Me.lbl02.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl02.BackColor = System.Drawing.Color.Silver
        Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl02.Location = New System.Drawing.Point(96, 40)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(78, 20)
        Me.lbl02.TabIndex = 11
        Me.lbl02.Text = "F2"
        Me.lbl02.Visible = False
        '
        'btn11
        '
        Me.btn11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn11.Location = New System.Drawing.Point(804, 60)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(80, 32)
        Me.btn11.TabIndex = 0
        Me.btn11.Tag = "11"
        Me.btn11.Text = "検索"
        Me.btn11.UseVisualStyleBackColor = True
        '
        'btn09
        '
        Me.btn09.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn09.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn09.Location = New System.Drawing.Point(704, 60)
        Me.btn09.Name = "btn09"
        Me.btn09.Size = New System.Drawing.Size(88, 32)
        Me.btn09.TabIndex = 2
        Me.btn09.Tag = "9"
        Me.btn09.Text = "テスト印刷"
        Me.btn09.UseVisualStyleBackColor = True
        '
        'btn07
        '
        Me.btn07.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn07.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn07.Location = New System.Drawing.Point(556, 60)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(116, 32)
        Me.btn07.TabIndex = 3
        Me.btn07.Tag = "7"
        Me.btn07.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        Me.btn07.UseVisualStyleBackColor = True
        Me.btn07.Visible = False
        '
        'btn05
        '
        Me.btn05.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn05.Location = New System.Drawing.Point(380, 60)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(86, 32)
        Me.btn05.TabIndex = 5
        Me.btn05.Tag = "5"
        Me.btn05.Text = "全 選択"
        Me.btn05.UseVisualStyleBackColor = True
        Me.btn05.Visible = False
        '
        'btn04
        '
        Me.btn04.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn04.Location = New System.Drawing.Point(264, 60)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(116, 32)
        Me.btn04.TabIndex = 6
        Me.btn04.Tag = "4"
        Me.btn04.Text = "レイアウト編集"
        Me.btn04.UseVisualStyleBackColor = True
        '
        'btn01
        '
        Me.btn01.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn01.Location = New System.Drawing.Point(16, 60)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(80, 32)
        Me.btn01.TabIndex = 9
        Me.btn01.Tag = "1"
        Me.btn01.Text = "終了"
        Me.btn01.UseVisualStyleBackColor = True
        '
        'btn02
        '
        Me.btn02.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn02.Location = New System.Drawing.Point(96, 60)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(88, 32)
        Me.btn02.TabIndex = 8
        Me.btn02.Tag = "2"
        Me.btn02.Text = "画面切替"
        Me.btn02.UseVisualStyleBackColor = True
        '
        'btn03
        '
        Me.btn03.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn03.Location = New System.Drawing.Point(184, 60)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(80, 32)
        Me.btn03.TabIndex = 7
        Me.btn03.Tag = "3"
        Me.btn03.Text = "中止"
        Me.btn03.UseVisualStyleBackColor = True
        '
        'lbl01
        '
        Me.lbl01.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl01.BackColor = System.Drawing.Color.Silver
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.Location = New System.Drawing.Point(16, 40)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(78, 20)
        Me.lbl01.TabIndex = 10
        Me.lbl01.Text = "F1"
        '
        'dgvTAG
        '
        Me.dgvTAG.AllowUserToAddRows = False
        Me.dgvTAG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTAG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTAG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvTAG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TENDER, Me.LAYOUT, Me.CODE, Me.NM, Me.PRICE, Me.JAN, Me.MAISUU, Me.DELETE, Me.TENPO, Me.BUMON, Me.SIIRE, Me.MAKER, Me.TEIKA, Me.UKIN, Me.DKIN, Me.DKINS, Me.BUMON_NM, Me.SIIRE_NM, Me.MAKER_NM, Me.HINBAN, Me.COLOR_NM, Me.SIZE_NM, Me.COLONO})
        Me.dgvTAG.Location = New System.Drawing.Point(28, 396)
        Me.dgvTAG.MultiSelect = False
        Me.dgvTAG.Name = "dgvTAG"
        Me.dgvTAG.RowHeadersVisible = False
        Me.dgvTAG.RowTemplate.Height = 21
        Me.dgvTAG.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTAG.Size = New System.Drawing.Size(968, 212)
        Me.dgvTAG.TabIndex = 517
        '
        'TENDER
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TENDER.DefaultCellStyle = DataGridViewCellStyle2
        Me.TENDER.HeaderText = "ラベル種別"
        Me.TENDER.Name = "TENDER"
        Me.TENDER.ReadOnly = True
        Me.TENDER.Width = 90
        '
        'LAYOUT
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Format = "C0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.LAYOUT.DefaultCellStyle = DataGridViewCellStyle3
        Me.LAYOUT.HeaderText = "ラベル レイアウト"
        Me.LAYOUT.Name = "LAYOUT"
        Me.LAYOUT.ReadOnly = True
        Me.LAYOUT.Width = 170
        '
        'CODE
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CODE.DefaultCellStyle = DataGridViewCellStyle4
        Me.CODE.HeaderText = "コード"
        Me.CODE.Name = "CODE"
        Me.CODE.ReadOnly = True
        Me.CODE.Width = 140
        '
        'NM
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NM.DefaultCellStyle = DataGridViewCellStyle5
        Me.NM.HeaderText = "名　称"
        Me.NM.Name = "NM"
        Me.NM.ReadOnly = True
        Me.NM.Width = 210
        '
        'PRICE
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.PRICE.DefaultCellStyle = DataGridViewCellStyle6
        Me.PRICE.HeaderText = "金　額"
        Me.PRICE.Name = "PRICE"
        Me.PRICE.ReadOnly = True
        '
        'JAN
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JAN.DefaultCellStyle = DataGridViewCellStyle7
        Me.JAN.HeaderText = "バーコード"
        Me.JAN.Name = "JAN"
        Me.JAN.ReadOnly = True
        Me.JAN.Width = 130
        '
        'MAISUU
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.MAISUU.DefaultCellStyle = DataGridViewCellStyle8
        Me.MAISUU.HeaderText = "枚数"
        Me.MAISUU.Name = "MAISUU"
        Me.MAISUU.Width = 60
        '
        'DELETE
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Red
        Me.DELETE.DefaultCellStyle = DataGridViewCellStyle9
        Me.DELETE.HeaderText = "削除"
        Me.DELETE.Name = "DELETE"
        Me.DELETE.ReadOnly = True
        Me.DELETE.Text = "削除"
        Me.DELETE.ToolTipText = "削除"
        Me.DELETE.UseColumnTextForButtonValue = True
        Me.DELETE.Width = 50
        '
        'TENPO
        '
        Me.TENPO.HeaderText = "店舗"
        Me.TENPO.Name = "TENPO"
        Me.TENPO.Visible = False
        '
        'BUMON
        '
        Me.BUMON.HeaderText = "部門"
        Me.BUMON.Name = "BUMON"
        Me.BUMON.Visible = False
        '
        'SIIRE
        '
        Me.SIIRE.HeaderText = "仕入先"
        Me.SIIRE.Name = "SIIRE"
        Me.SIIRE.Visible = False
        '
        'MAKER
        '
        Me.MAKER.HeaderText = "メーカー"
        Me.MAKER.Name = "MAKER"
        Me.MAKER.Visible = False
        '
        'TEIKA
        '
        Me.TEIKA.HeaderText = "定価"
        Me.TEIKA.Name = "TEIKA"
        Me.TEIKA.Visible = False
        '
        'UKIN
        '
        Me.UKIN.HeaderText = "売価(税抜)"
        Me.UKIN.Name = "UKIN"
        Me.UKIN.Visible = False
        '
        'DKIN
        '
        Me.DKIN.HeaderText = "原価(税抜)"
        Me.DKIN.Name = "DKIN"
        Me.DKIN.Visible = False
        '
        'DKINS
        '
        Me.DKINS.HeaderText = "原価(税込)"
        Me.DKINS.Name = "DKINS"
        Me.DKINS.Visible = False
        '
        'BUMON_NM
        '
        Me.BUMON_NM.HeaderText = "部門名"
        Me.BUMON_NM.Name = "BUMON_NM"
        Me.BUMON_NM.Visible = False
        '
        'SIIRE_NM
        '
        Me.SIIRE_NM.HeaderText = "仕入先名"
        Me.SIIRE_NM.Name = "SIIRE_NM"
        Me.SIIRE_NM.Visible = False
        '
        'MAKER_NM
        '
        Me.MAKER_NM.HeaderText = "メーカー名"
        Me.MAKER_NM.Name = "MAKER_NM"
        Me.MAKER_NM.Visible = False
        '
        'HINBAN
        '
        Me.HINBAN.HeaderText = "品番"
        Me.HINBAN.Name = "HINBAN"
        Me.HINBAN.Visible = False
        '
        'COLOR_NM
        '
        Me.COLOR_NM.HeaderText = "カラー"
        Me.COLOR_NM.Name = "COLOR_NM"
        Me.COLOR_NM.Visible = False
        '
        'SIZE_NM
        '
        Me.SIZE_NM.HeaderText = "サイズ"
        Me.SIZE_NM.Name = "SIZE_NM"
        Me.SIZE_NM.Visible = False
        '
        'COLONO
        '
        Me.COLONO.HeaderText = "カラーNo"
        Me.COLONO.Name = "COLONO"
        Me.COLONO.Visible = False
        '
        'cboPrinter
        '
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.Location = New System.Drawing.Point(158, 100)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(248, 23)
        Me.cboPrinter.TabIndex = 0
        '
        'chkCut
        '
        Me.chkCut.Checked = True
        Me.chkCut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCut.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkCut.ForeColor = System.Drawing.Color.Red
        Me.chkCut.Location = New System.Drawing.Point(446, 104)
        Me.chkCut.Name = "chkCut"
        Me.chkCut.Size = New System.Drawing.Size(148, 20)
        Me.chkCut.TabIndex = 520
        Me.chkCut.Text = "印刷後にカットする"
        Me.chkCut.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(56, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 22)
        Me.Label2.TabIndex = 521
        Me.Label2.Text = "プリンタ :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtMAISUU)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.btn登録)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(56, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(916, 260)
        Me.Panel1.TabIndex = 1
        '
        'txtMAISUU
        '
        Me.txtMAISUU.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMAISUU.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMAISUU.Location = New System.Drawing.Point(840, 124)
        Me.txtMAISUU.MaxLength = 4
        Me.txtMAISUU.Name = "txtMAISUU"
        Me.txtMAISUU.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtMAISUU.NnsDecimal = 0
        Me.txtMAISUU.NnsDefault = "0"
        Me.txtMAISUU.NnsErrValue = False
        Me.txtMAISUU.NnsExitCheck = True
        Me.txtMAISUU.NnsFormat = ""
        Me.txtMAISUU.NnsMaxByte = 32767
        Me.txtMAISUU.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtMAISUU.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMAISUU.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtMAISUU.NnsMsg = "入力の値が正しくありません"
        Me.txtMAISUU.NnsNextFocus = False
        Me.txtMAISUU.NnsOnlyChar = ""
        Me.txtMAISUU.NnsSelAll = True
        Me.txtMAISUU.Nnsﾏｲﾅｽ = False
        Me.txtMAISUU.Size = New System.Drawing.Size(56, 23)
        Me.txtMAISUU.TabIndex = 0
        Me.txtMAISUU.Tag = "5"
        Me.txtMAISUU.Text = "1234"
        Me.txtMAISUU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(784, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 22)
        Me.Label5.TabIndex = 527
        Me.Label5.Text = "枚数:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn登録
        '
        Me.btn登録.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn登録.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn登録.Location = New System.Drawing.Point(800, 184)
        Me.btn登録.Name = "btn登録"
        Me.btn登録.Size = New System.Drawing.Size(88, 32)
        Me.btn登録.TabIndex = 1
        Me.btn登録.Tag = "9"
        Me.btn登録.Text = "登 録"
        Me.btn登録.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 30)
        Me.TabControl1.Location = New System.Drawing.Point(24, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(16, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(736, 236)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.lblTenpo_NM)
        Me.TabPage1.Controls.Add(Me.cboTenpo)
        Me.TabPage1.Controls.Add(Me.txtTenpo)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cboLayout他)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtJan)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(728, 198)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "商品"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(448, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(228, 16)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "※ Endキー ： チェックディジット自動計算"
        '
        'lblTenpo_NM
        '
        Me.lblTenpo_NM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTenpo_NM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTenpo_NM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTenpo_NM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTenpo_NM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTenpo_NM.Location = New System.Drawing.Point(536, 100)
        Me.lblTenpo_NM.Name = "lblTenpo_NM"
        Me.lblTenpo_NM.Size = New System.Drawing.Size(176, 22)
        Me.lblTenpo_NM.TabIndex = 31
        Me.lblTenpo_NM.Text = "12345678901234567890"
        Me.lblTenpo_NM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTenpo
        '
        Me.cboTenpo.AutoCompleteCustomSource.AddRange(New String() {"01(仕入)", "02(返品)", "03(値引)", "04(現金仕入)", "05(現金返品)"})
        Me.cboTenpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTenpo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTenpo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTenpo.FormattingEnabled = True
        Me.cboTenpo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboTenpo.Location = New System.Drawing.Point(656, 76)
        Me.cboTenpo.MaxDropDownItems = 10
        Me.cboTenpo.Name = "cboTenpo"
        Me.cboTenpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTenpo.Size = New System.Drawing.Size(20, 21)
        Me.cboTenpo.TabIndex = 30
        Me.cboTenpo.TabStop = False
        Me.cboTenpo.Tag = "1"
        '
        'txtTenpo
        '
        Me.txtTenpo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTenpo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTenpo.Location = New System.Drawing.Point(536, 76)
        Me.txtTenpo.MaxLength = 5
        Me.txtTenpo.Name = "txtTenpo"
        Me.txtTenpo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtTenpo.NnsDecimal = 0
        Me.txtTenpo.NnsDefault = "0"
        Me.txtTenpo.NnsErrValue = False
        Me.txtTenpo.NnsExitCheck = True
        Me.txtTenpo.NnsFormat = ""
        Me.txtTenpo.NnsMaxByte = 32767
        Me.txtTenpo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtTenpo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTenpo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtTenpo.NnsMsg = "入力の値が正しくありません"
        Me.txtTenpo.NnsNextFocus = True
        Me.txtTenpo.NnsOnlyChar = ""
        Me.txtTenpo.NnsSelAll = True
        Me.txtTenpo.Nnsﾏｲﾅｽ = False
        Me.txtTenpo.Size = New System.Drawing.Size(120, 23)
        Me.txtTenpo.TabIndex = 1
        Me.txtTenpo.Tag = ""
        Me.txtTenpo.Text = "12345"
        Me.txtTenpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(408, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 22)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "店舗ｺｰﾄﾞ*:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLayout他
        '
        Me.cboLayout他.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout他.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout他.FormattingEnabled = True
        Me.cboLayout他.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout他.Name = "cboLayout他"
        Me.cboLayout他.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout他.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(408, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 22)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "レイアウト :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJan
        '
        Me.txtJan.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJan.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJan.Location = New System.Drawing.Point(536, 132)
        Me.txtJan.MaxLength = 13
        Me.txtJan.Name = "txtJan"
        Me.txtJan.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJan.NnsDecimal = 0
        Me.txtJan.NnsDefault = "0"
        Me.txtJan.NnsErrValue = False
        Me.txtJan.NnsExitCheck = True
        Me.txtJan.NnsFormat = ""
        Me.txtJan.NnsMaxByte = 13
        Me.txtJan.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txtJan.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJan.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJan.NnsMsg = "入力の値が正しくありません"
        Me.txtJan.NnsNextFocus = False
        Me.txtJan.NnsOnlyChar = ""
        Me.txtJan.NnsSelAll = True
        Me.txtJan.Nnsﾏｲﾅｽ = False
        Me.txtJan.Size = New System.Drawing.Size(140, 23)
        Me.txtJan.TabIndex = 2
        Me.txtJan.Tag = ""
        Me.txtJan.Text = "1234567890123"
        Me.txtJan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(408, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 22)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "バーコード*:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboLayout値引)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txt値引後金額)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.grp値引)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(728, 198)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "値引"
        '
        'cboLayout値引
        '
        Me.cboLayout値引.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout値引.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout値引.FormattingEnabled = True
        Me.cboLayout値引.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout値引.Name = "cboLayout値引"
        Me.cboLayout値引.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout値引.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(408, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 22)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "レイアウト :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt値引後金額
        '
        Me.txt値引後金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt値引後金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt値引後金額.Location = New System.Drawing.Point(536, 76)
        Me.txt値引後金額.MaxLength = 10
        Me.txt値引後金額.Name = "txt値引後金額"
        Me.txt値引後金額.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txt値引後金額.NnsDecimal = 0
        Me.txt値引後金額.NnsDefault = "0"
        Me.txt値引後金額.NnsErrValue = False
        Me.txt値引後金額.NnsExitCheck = True
        Me.txt値引後金額.NnsFormat = "###,##0"
        Me.txt値引後金額.NnsMaxByte = 32767
        Me.txt値引後金額.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt値引後金額.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt値引後金額.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt値引後金額.NnsMsg = "入力の値が正しくありません"
        Me.txt値引後金額.NnsNextFocus = False
        Me.txt値引後金額.NnsOnlyChar = ""
        Me.txt値引後金額.NnsSelAll = True
        Me.txt値引後金額.Nnsﾏｲﾅｽ = False
        Me.txt値引後金額.Size = New System.Drawing.Size(108, 23)
        Me.txt値引後金額.TabIndex = 1
        Me.txt値引後金額.Tag = ""
        Me.txt値引後金額.Text = "123,456,789"
        Me.txt値引後金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(408, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 22)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "値引後の金額:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp値引
        '
        Me.grp値引.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp値引.Controls.Add(Me.Label8)
        Me.grp値引.Controls.Add(Me.Label7)
        Me.grp値引.Controls.Add(Me.Label9)
        Me.grp値引.Controls.Add(Me.txtJAN2桁_値引)
        Me.grp値引.Controls.Add(Me.rdo値引_1)
        Me.grp値引.ForeColor = System.Drawing.Color.Blue
        Me.grp値引.Location = New System.Drawing.Point(16, 12)
        Me.grp値引.Name = "grp値引"
        Me.grp値引.Size = New System.Drawing.Size(352, 180)
        Me.grp値引.TabIndex = 13
        Me.grp値引.TabStop = False
        Me.grp値引.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(92, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "P … 値引後の金額"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(92, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "C … チェックディジット"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(196, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "（値引後 金額10桁）"
        '
        'txtJAN2桁_値引
        '
        Me.txtJAN2桁_値引.BackColor = System.Drawing.Color.White
        Me.txtJAN2桁_値引.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN2桁_値引.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJAN2桁_値引.Location = New System.Drawing.Point(44, 32)
        Me.txtJAN2桁_値引.MaxLength = 2
        Me.txtJAN2桁_値引.Name = "txtJAN2桁_値引"
        Me.txtJAN2桁_値引.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJAN2桁_値引.NnsDecimal = 0
        Me.txtJAN2桁_値引.NnsDefault = "0"
        Me.txtJAN2桁_値引.NnsErrValue = False
        Me.txtJAN2桁_値引.NnsExitCheck = True
        Me.txtJAN2桁_値引.NnsFormat = ""
        Me.txtJAN2桁_値引.NnsMaxByte = 32767
        Me.txtJAN2桁_値引.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJAN2桁_値引.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN2桁_値引.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJAN2桁_値引.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN2桁_値引.NnsNextFocus = True
        Me.txtJAN2桁_値引.NnsOnlyChar = ""
        Me.txtJAN2桁_値引.NnsSelAll = True
        Me.txtJAN2桁_値引.Nnsﾏｲﾅｽ = False
        Me.txtJAN2桁_値引.ReadOnly = True
        Me.txtJAN2桁_値引.Size = New System.Drawing.Size(28, 26)
        Me.txtJAN2桁_値引.TabIndex = 3
        Me.txtJAN2桁_値引.Tag = ""
        Me.txtJAN2桁_値引.Text = "12"
        Me.txtJAN2桁_値引.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdo値引_1
        '
        Me.rdo値引_1.AutoSize = True
        Me.rdo値引_1.Checked = True
        Me.rdo値引_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo値引_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rdo値引_1.Location = New System.Drawing.Point(20, 32)
        Me.rdo値引_1.Name = "rdo値引_1"
        Me.rdo値引_1.Size = New System.Drawing.Size(161, 21)
        Me.rdo値引_1.TabIndex = 0
        Me.rdo値引_1.TabStop = True
        Me.rdo値引_1.Text = "    PPPPPPPPPPC"
        Me.rdo値引_1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cboLayout割引)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.txt割引率)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(728, 198)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "％割引"
        '
        'cboLayout割引
        '
        Me.cboLayout割引.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout割引.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout割引.FormattingEnabled = True
        Me.cboLayout割引.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout割引.Name = "cboLayout割引"
        Me.cboLayout割引.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout割引.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(408, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 22)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "レイアウト :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt割引率
        '
        Me.txt割引率.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt割引率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt割引率.Location = New System.Drawing.Point(536, 76)
        Me.txt割引率.MaxLength = 3
        Me.txt割引率.Name = "txt割引率"
        Me.txt割引率.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txt割引率.NnsDecimal = 0
        Me.txt割引率.NnsDefault = "0"
        Me.txt割引率.NnsErrValue = True
        Me.txt割引率.NnsExitCheck = True
        Me.txt割引率.NnsFormat = ""
        Me.txt割引率.NnsMaxByte = 32767
        Me.txt割引率.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt割引率.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt割引率.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt割引率.NnsMsg = "入力の値が正しくありません"
        Me.txt割引率.NnsNextFocus = False
        Me.txt割引率.NnsOnlyChar = ""
        Me.txt割引率.NnsSelAll = True
        Me.txt割引率.Nnsﾏｲﾅｽ = False
        Me.txt割引率.Size = New System.Drawing.Size(120, 23)
        Me.txt割引率.TabIndex = 1
        Me.txt割引率.Tag = ""
        Me.txt割引率.Text = "123,456,789"
        Me.txt割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(408, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 22)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "割引率:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtJAN2桁_割引)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 180)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(92, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 15)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "P … 割引率"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Location = New System.Drawing.Point(92, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 15)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "C … チェックディジット"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label19.Location = New System.Drawing.Point(196, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 15)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "（割引率 10桁）"
        '
        'txtJAN2桁_割引
        '
        Me.txtJAN2桁_割引.BackColor = System.Drawing.Color.White
        Me.txtJAN2桁_割引.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN2桁_割引.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJAN2桁_割引.Location = New System.Drawing.Point(44, 32)
        Me.txtJAN2桁_割引.MaxLength = 2
        Me.txtJAN2桁_割引.Name = "txtJAN2桁_割引"
        Me.txtJAN2桁_割引.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJAN2桁_割引.NnsDecimal = 0
        Me.txtJAN2桁_割引.NnsDefault = "0"
        Me.txtJAN2桁_割引.NnsErrValue = False
        Me.txtJAN2桁_割引.NnsExitCheck = True
        Me.txtJAN2桁_割引.NnsFormat = ""
        Me.txtJAN2桁_割引.NnsMaxByte = 32767
        Me.txtJAN2桁_割引.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJAN2桁_割引.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN2桁_割引.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJAN2桁_割引.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN2桁_割引.NnsNextFocus = True
        Me.txtJAN2桁_割引.NnsOnlyChar = ""
        Me.txtJAN2桁_割引.NnsSelAll = True
        Me.txtJAN2桁_割引.Nnsﾏｲﾅｽ = False
        Me.txtJAN2桁_割引.ReadOnly = True
        Me.txtJAN2桁_割引.Size = New System.Drawing.Size(28, 26)
        Me.txtJAN2桁_割引.TabIndex = 3
        Me.txtJAN2桁_割引.Tag = ""
        Me.txtJAN2桁_割引.Text = "12"
        Me.txtJAN2桁_割引.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioButton2.Location = New System.Drawing.Point(20, 32)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(161, 21)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "    PPPPPPPPPPC"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cboLayout顧客)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.lbl顧客_NM)
        Me.TabPage4.Controls.Add(Me.txt顧客)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(728, 198)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "顧客"
        '
        'cboLayout顧客
        '
        Me.cboLayout顧客.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout顧客.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout顧客.FormattingEnabled = True
        Me.cboLayout顧客.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout顧客.Name = "cboLayout顧客"
        Me.cboLayout顧客.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout顧客.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(408, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(128, 22)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "レイアウト :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl顧客_NM
        '
        Me.lbl顧客_NM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl顧客_NM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客_NM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客_NM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl顧客_NM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客_NM.Location = New System.Drawing.Point(536, 100)
        Me.lbl顧客_NM.Name = "lbl顧客_NM"
        Me.lbl顧客_NM.Size = New System.Drawing.Size(176, 22)
        Me.lbl顧客_NM.TabIndex = 2
        Me.lbl顧客_NM.Text = "12345678901234567890"
        Me.lbl顧客_NM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt顧客
        '
        Me.txt顧客.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客.Location = New System.Drawing.Point(536, 76)
        Me.txt顧客.MaxLength = 10
        Me.txt顧客.Name = "txt顧客"
        Me.txt顧客.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txt顧客.NnsDecimal = 0
        Me.txt顧客.NnsDefault = "0"
        Me.txt顧客.NnsErrValue = False
        Me.txt顧客.NnsExitCheck = True
        Me.txt顧客.NnsFormat = ""
        Me.txt顧客.NnsMaxByte = 32767
        Me.txt顧客.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt顧客.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt顧客.NnsMsg = "入力の値が正しくありません"
        Me.txt顧客.NnsNextFocus = False
        Me.txt顧客.NnsOnlyChar = ""
        Me.txt顧客.NnsSelAll = True
        Me.txt顧客.Nnsﾏｲﾅｽ = False
        Me.txt顧客.Size = New System.Drawing.Size(120, 23)
        Me.txt顧客.TabIndex = 1
        Me.txt顧客.Tag = ""
        Me.txt顧客.Text = "1234"
        Me.txt顧客.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label33.Location = New System.Drawing.Point(408, 76)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 22)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "顧客ｺｰﾄﾞ*:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.txtJAN2桁_顧客)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 180)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(92, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 15)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "C … チェックディジット"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label26.Location = New System.Drawing.Point(92, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 15)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "A … 顧客コード"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(196, 36)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(117, 15)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "（顧客コード10桁）"
        '
        'txtJAN2桁_顧客
        '
        Me.txtJAN2桁_顧客.BackColor = System.Drawing.Color.White
        Me.txtJAN2桁_顧客.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN2桁_顧客.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJAN2桁_顧客.Location = New System.Drawing.Point(44, 32)
        Me.txtJAN2桁_顧客.MaxLength = 2
        Me.txtJAN2桁_顧客.Name = "txtJAN2桁_顧客"
        Me.txtJAN2桁_顧客.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJAN2桁_顧客.NnsDecimal = 0
        Me.txtJAN2桁_顧客.NnsDefault = "0"
        Me.txtJAN2桁_顧客.NnsErrValue = False
        Me.txtJAN2桁_顧客.NnsExitCheck = True
        Me.txtJAN2桁_顧客.NnsFormat = ""
        Me.txtJAN2桁_顧客.NnsMaxByte = 32767
        Me.txtJAN2桁_顧客.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJAN2桁_顧客.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN2桁_顧客.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJAN2桁_顧客.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN2桁_顧客.NnsNextFocus = True
        Me.txtJAN2桁_顧客.NnsOnlyChar = ""
        Me.txtJAN2桁_顧客.NnsSelAll = True
        Me.txtJAN2桁_顧客.Nnsﾏｲﾅｽ = False
        Me.txtJAN2桁_顧客.ReadOnly = True
        Me.txtJAN2桁_顧客.Size = New System.Drawing.Size(28, 26)
        Me.txtJAN2桁_顧客.TabIndex = 3
        Me.txtJAN2桁_顧客.Tag = ""
        Me.txtJAN2桁_顧客.Text = "12"
        Me.txtJAN2桁_顧客.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioButton3.Location = New System.Drawing.Point(20, 32)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(161, 21)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "    AAAAAAAAAAC"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cboLayout担当)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.lblTanto_NM)
        Me.TabPage5.Controls.Add(Me.cboTanto)
        Me.TabPage5.Controls.Add(Me.txtTanto)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(728, 198)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "担当者"
        '
        'cboLayout担当
        '
        Me.cboLayout担当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout担当.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout担当.FormattingEnabled = True
        Me.cboLayout担当.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout担当.Name = "cboLayout担当"
        Me.cboLayout担当.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout担当.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Location = New System.Drawing.Point(408, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(128, 22)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "レイアウト :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTanto_NM
        '
        Me.lblTanto_NM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTanto_NM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTanto_NM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTanto_NM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTanto_NM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTanto_NM.Location = New System.Drawing.Point(536, 100)
        Me.lblTanto_NM.Name = "lblTanto_NM"
        Me.lblTanto_NM.Size = New System.Drawing.Size(176, 22)
        Me.lblTanto_NM.TabIndex = 3
        Me.lblTanto_NM.Text = "12345678901234567890"
        Me.lblTanto_NM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTanto
        '
        Me.cboTanto.AutoCompleteCustomSource.AddRange(New String() {"01(仕入)", "02(返品)", "03(値引)", "04(現金仕入)", "05(現金返品)"})
        Me.cboTanto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTanto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTanto.FormattingEnabled = True
        Me.cboTanto.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboTanto.Location = New System.Drawing.Point(656, 76)
        Me.cboTanto.MaxDropDownItems = 10
        Me.cboTanto.Name = "cboTanto"
        Me.cboTanto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTanto.Size = New System.Drawing.Size(20, 21)
        Me.cboTanto.TabIndex = 2
        Me.cboTanto.TabStop = False
        Me.cboTanto.Tag = "1"
        '
        'txtTanto
        '
        Me.txtTanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTanto.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTanto.Location = New System.Drawing.Point(536, 76)
        Me.txtTanto.MaxLength = 5
        Me.txtTanto.Name = "txtTanto"
        Me.txtTanto.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtTanto.NnsDecimal = 0
        Me.txtTanto.NnsDefault = "0"
        Me.txtTanto.NnsErrValue = False
        Me.txtTanto.NnsExitCheck = True
        Me.txtTanto.NnsFormat = ""
        Me.txtTanto.NnsMaxByte = 32767
        Me.txtTanto.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtTanto.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTanto.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtTanto.NnsMsg = "入力の値が正しくありません"
        Me.txtTanto.NnsNextFocus = False
        Me.txtTanto.NnsOnlyChar = ""
        Me.txtTanto.NnsSelAll = True
        Me.txtTanto.Nnsﾏｲﾅｽ = False
        Me.txtTanto.Size = New System.Drawing.Size(120, 23)
        Me.txtTanto.TabIndex = 1
        Me.txtTanto.Tag = ""
        Me.txtTanto.Text = "1234"
        Me.txtTanto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Location = New System.Drawing.Point(408, 76)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(128, 22)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "担当者ｺｰﾄﾞ*:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.txtJAN2桁_担当者)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(352, 180)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(92, 152)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(134, 15)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "C … チェックディジット"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(92, 136)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 15)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "H … 担当者コード"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label37.Location = New System.Drawing.Point(196, 36)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 15)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "（担当者コード10桁）"
        '
        'txtJAN2桁_担当者
        '
        Me.txtJAN2桁_担当者.BackColor = System.Drawing.Color.White
        Me.txtJAN2桁_担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN2桁_担当者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJAN2桁_担当者.Location = New System.Drawing.Point(44, 32)
        Me.txtJAN2桁_担当者.MaxLength = 2
        Me.txtJAN2桁_担当者.Name = "txtJAN2桁_担当者"
        Me.txtJAN2桁_担当者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJAN2桁_担当者.NnsDecimal = 0
        Me.txtJAN2桁_担当者.NnsDefault = "0"
        Me.txtJAN2桁_担当者.NnsErrValue = False
        Me.txtJAN2桁_担当者.NnsExitCheck = True
        Me.txtJAN2桁_担当者.NnsFormat = ""
        Me.txtJAN2桁_担当者.NnsMaxByte = 32767
        Me.txtJAN2桁_担当者.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJAN2桁_担当者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN2桁_担当者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJAN2桁_担当者.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN2桁_担当者.NnsNextFocus = True
        Me.txtJAN2桁_担当者.NnsOnlyChar = ""
        Me.txtJAN2桁_担当者.NnsSelAll = True
        Me.txtJAN2桁_担当者.Nnsﾏｲﾅｽ = False
        Me.txtJAN2桁_担当者.ReadOnly = True
        Me.txtJAN2桁_担当者.Size = New System.Drawing.Size(28, 26)
        Me.txtJAN2桁_担当者.TabIndex = 0
        Me.txtJAN2桁_担当者.Tag = ""
        Me.txtJAN2桁_担当者.Text = "12"
        Me.txtJAN2桁_担当者.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioButton4.Location = New System.Drawing.Point(20, 32)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(161, 21)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "    HHHHHHHHHHC"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.cboLayout部門)
        Me.TabPage6.Controls.Add(Me.grp部門)
        Me.TabPage6.Controls.Add(Me.Label1)
        Me.TabPage6.Controls.Add(Me.txtPRICE)
        Me.TabPage6.Controls.Add(Me.Label10)
        Me.TabPage6.Controls.Add(Me.lblBUMON_NM)
        Me.TabPage6.Controls.Add(Me.cboBUMON)
        Me.TabPage6.Controls.Add(Me.txtBUMON)
        Me.TabPage6.Controls.Add(Me.lblBumonCD)
        Me.TabPage6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(728, 198)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "部門"
        '
        'cboLayout部門
        '
        Me.cboLayout部門.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout部門.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout部門.FormattingEnabled = True
        Me.cboLayout部門.Location = New System.Drawing.Point(408, 40)
        Me.cboLayout部門.Name = "cboLayout部門"
        Me.cboLayout部門.Size = New System.Drawing.Size(288, 23)
        Me.cboLayout部門.TabIndex = 0
        '
        'grp部門
        '
        Me.grp部門.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grp部門.Controls.Add(Me.Label11)
        Me.grp部門.Controls.Add(Me.Label6)
        Me.grp部門.Controls.Add(Me.Label4)
        Me.grp部門.Controls.Add(Me.Label3)
        Me.grp部門.Controls.Add(Me.txtJAN2桁_部門1)
        Me.grp部門.Controls.Add(Me.RadioButton1)
        Me.grp部門.ForeColor = System.Drawing.Color.Blue
        Me.grp部門.Location = New System.Drawing.Point(16, 12)
        Me.grp部門.Name = "grp部門"
        Me.grp部門.Size = New System.Drawing.Size(352, 180)
        Me.grp部門.TabIndex = 12
        Me.grp部門.TabStop = False
        Me.grp部門.Text = "ﾊﾞｰｺｰﾄﾞ構成"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(92, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 15)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "C … チェックディジット"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(92, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "P … 金額"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(92, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "D … 部門"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(196, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "（部門４桁 金額６桁）"
        '
        'txtJAN2桁_部門1
        '
        Me.txtJAN2桁_部門1.BackColor = System.Drawing.Color.White
        Me.txtJAN2桁_部門1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN2桁_部門1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJAN2桁_部門1.Location = New System.Drawing.Point(44, 32)
        Me.txtJAN2桁_部門1.MaxLength = 2
        Me.txtJAN2桁_部門1.Name = "txtJAN2桁_部門1"
        Me.txtJAN2桁_部門1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtJAN2桁_部門1.NnsDecimal = 0
        Me.txtJAN2桁_部門1.NnsDefault = "0"
        Me.txtJAN2桁_部門1.NnsErrValue = False
        Me.txtJAN2桁_部門1.NnsExitCheck = True
        Me.txtJAN2桁_部門1.NnsFormat = ""
        Me.txtJAN2桁_部門1.NnsMaxByte = 32767
        Me.txtJAN2桁_部門1.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJAN2桁_部門1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN2桁_部門1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtJAN2桁_部門1.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN2桁_部門1.NnsNextFocus = True
        Me.txtJAN2桁_部門1.NnsOnlyChar = ""
        Me.txtJAN2桁_部門1.NnsSelAll = True
        Me.txtJAN2桁_部門1.Nnsﾏｲﾅｽ = False
        Me.txtJAN2桁_部門1.ReadOnly = True
        Me.txtJAN2桁_部門1.Size = New System.Drawing.Size(28, 26)
        Me.txtJAN2桁_部門1.TabIndex = 3
        Me.txtJAN2桁_部門1.Tag = "5"
        Me.txtJAN2桁_部門1.Text = "12"
        Me.txtJAN2桁_部門1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioButton1.Location = New System.Drawing.Point(20, 32)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(161, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "    DDDDPPPPPPC"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(408, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 22)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "レイアウト :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPRICE
        '
        Me.txtPRICE.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPRICE.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtPRICE.Location = New System.Drawing.Point(536, 136)
        Me.txtPRICE.MaxLength = 9
        Me.txtPRICE.Name = "txtPRICE"
        Me.txtPRICE.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtPRICE.NnsDecimal = 0
        Me.txtPRICE.NnsDefault = "0"
        Me.txtPRICE.NnsErrValue = False
        Me.txtPRICE.NnsExitCheck = True
        Me.txtPRICE.NnsFormat = "###,##0"
        Me.txtPRICE.NnsMaxByte = 32767
        Me.txtPRICE.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtPRICE.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPRICE.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtPRICE.NnsMsg = "入力の値が正しくありません"
        Me.txtPRICE.NnsNextFocus = False
        Me.txtPRICE.NnsOnlyChar = ""
        Me.txtPRICE.NnsSelAll = True
        Me.txtPRICE.Nnsﾏｲﾅｽ = False
        Me.txtPRICE.Size = New System.Drawing.Size(108, 23)
        Me.txtPRICE.TabIndex = 3
        Me.txtPRICE.Tag = "5"
        Me.txtPRICE.Text = "123456789"
        Me.txtPRICE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(408, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 22)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "印字金額:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBUMON_NM
        '
        Me.lblBUMON_NM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBUMON_NM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBUMON_NM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBUMON_NM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBUMON_NM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBUMON_NM.Location = New System.Drawing.Point(536, 100)
        Me.lblBUMON_NM.Name = "lblBUMON_NM"
        Me.lblBUMON_NM.Size = New System.Drawing.Size(176, 22)
        Me.lblBUMON_NM.TabIndex = 11
        Me.lblBUMON_NM.Text = "12345678901234567890"
        Me.lblBUMON_NM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBUMON
        '
        Me.cboBUMON.AutoCompleteCustomSource.AddRange(New String() {"01(仕入)", "02(返品)", "03(値引)", "04(現金仕入)", "05(現金返品)"})
        Me.cboBUMON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBUMON.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBUMON.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBUMON.FormattingEnabled = True
        Me.cboBUMON.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboBUMON.Location = New System.Drawing.Point(656, 76)
        Me.cboBUMON.MaxDropDownItems = 10
        Me.cboBUMON.Name = "cboBUMON"
        Me.cboBUMON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBUMON.Size = New System.Drawing.Size(20, 21)
        Me.cboBUMON.TabIndex = 10
        Me.cboBUMON.TabStop = False
        Me.cboBUMON.Tag = "1"
        '
        'txtBUMON
        '
        Me.txtBUMON.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBUMON.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBUMON.Location = New System.Drawing.Point(536, 76)
        Me.txtBUMON.MaxLength = 4
        Me.txtBUMON.Name = "txtBUMON"
        Me.txtBUMON.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.日本語可
        Me.txtBUMON.NnsDecimal = 0
        Me.txtBUMON.NnsDefault = "0"
        Me.txtBUMON.NnsErrValue = False
        Me.txtBUMON.NnsExitCheck = True
        Me.txtBUMON.NnsFormat = ""
        Me.txtBUMON.NnsMaxByte = 32767
        Me.txtBUMON.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtBUMON.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBUMON.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtBUMON.NnsMsg = "入力の値が正しくありません"
        Me.txtBUMON.NnsNextFocus = True
        Me.txtBUMON.NnsOnlyChar = ""
        Me.txtBUMON.NnsSelAll = True
        Me.txtBUMON.Nnsﾏｲﾅｽ = False
        Me.txtBUMON.Size = New System.Drawing.Size(120, 23)
        Me.txtBUMON.TabIndex = 2
        Me.txtBUMON.Tag = "5"
        Me.txtBUMON.Text = "1234"
        Me.txtBUMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBumonCD
        '
        Me.lblBumonCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBumonCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBumonCD.ForeColor = System.Drawing.Color.Black
        Me.lblBumonCD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBumonCD.Location = New System.Drawing.Point(408, 76)
        Me.lblBumonCD.Name = "lblBumonCD"
        Me.lblBumonCD.Size = New System.Drawing.Size(128, 22)
        Me.lblBumonCD.TabIndex = 6
        Me.lblBumonCD.Text = "部門ｺｰﾄﾞ*:"
        Me.lblBumonCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMT0320
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1011, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkCut)
        Me.Controls.Add(Me.cboPrinter)
        Me.Controls.Add(Me.dgvTAG)
        Me.Controls.Add(Me.cntPanel1)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntHP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "frmMT0320"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "MT0320 特殊タグ 発行"
        Me.cntPanel1.ResumeLayout(False)
        CType(Me.MLmeControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTAG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.grp値引.ResumeLayout(False)
        Me.grp値引.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.grp部門.ResumeLayout(False)
        Me.grp部門.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
