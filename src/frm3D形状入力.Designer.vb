Partial Class frm3D形状入力
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3D形状入力))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1_2 = New System.Windows.Forms.Label()
        Me.GroupBox1_3 = New System.Windows.Forms.GroupBox()
        Me.Label1_1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1_1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1_2 = New System.Windows.Forms.GroupBox()
        Me.Label1_3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.As_TreeView1 = New As_TreeView.As_TreeView()
        Me.GroupBox1_1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1_1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GlControl2 = New OpenTK.GLControl()
        Me.GlControl1 = New OpenTK.GLControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextBox2_15 = New System.Windows.Forms.TextBox()
        Me.Label2_15 = New System.Windows.Forms.Label()
        Me.GroupBox2_5 = New System.Windows.Forms.GroupBox()
        Me.Label2_12 = New System.Windows.Forms.Label()
        Me.TextBox2_12 = New System.Windows.Forms.TextBox()
        Me.TextBox2_1 = New System.Windows.Forms.TextBox()
        Me.Label2_1 = New System.Windows.Forms.Label()
        Me.GroupBox2_4 = New System.Windows.Forms.GroupBox()
        Me.Label2_14 = New System.Windows.Forms.Label()
        Me.TextBox2_14 = New System.Windows.Forms.TextBox()
        Me.Label2_11 = New System.Windows.Forms.Label()
        Me.Label2_10 = New System.Windows.Forms.Label()
        Me.Label2_9 = New System.Windows.Forms.Label()
        Me.Label2_8 = New System.Windows.Forms.Label()
        Me.TextBox2_11 = New System.Windows.Forms.TextBox()
        Me.TextBox2_10 = New System.Windows.Forms.TextBox()
        Me.TextBox2_9 = New System.Windows.Forms.TextBox()
        Me.TextBox2_8 = New System.Windows.Forms.TextBox()
        Me.GroupBox2_3 = New System.Windows.Forms.GroupBox()
        Me.Button2_1 = New System.Windows.Forms.Button()
        Me.Panel2_1 = New System.Windows.Forms.Panel()
        Me.GroupBox2_2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2_7 = New System.Windows.Forms.GroupBox()
        Me.TextBox2_13 = New System.Windows.Forms.TextBox()
        Me.Label2_13 = New System.Windows.Forms.Label()
        Me.GroupBox2_6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2_6 = New System.Windows.Forms.TextBox()
        Me.Label2_5 = New System.Windows.Forms.Label()
        Me.Label2_6 = New System.Windows.Forms.Label()
        Me.TextBox2_7 = New System.Windows.Forms.TextBox()
        Me.TextBox2_5 = New System.Windows.Forms.TextBox()
        Me.Label2_7 = New System.Windows.Forms.Label()
        Me.GroupBox2_1 = New System.Windows.Forms.GroupBox()
        Me.TextBox2_4 = New System.Windows.Forms.TextBox()
        Me.TextBox2_3 = New System.Windows.Forms.TextBox()
        Me.TextBox2_2 = New System.Windows.Forms.TextBox()
        Me.Label2_4 = New System.Windows.Forms.Label()
        Me.Label2_3 = New System.Windows.Forms.Label()
        Me.Label2_2 = New System.Windows.Forms.Label()
        Me.PictureBox2_1 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3_4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3_1 = New System.Windows.Forms.CheckBox()
        Me.Label3_11 = New System.Windows.Forms.Label()
        Me.Label3_10 = New System.Windows.Forms.Label()
        Me.Label3_9 = New System.Windows.Forms.Label()
        Me.Label3_8 = New System.Windows.Forms.Label()
        Me.TextBox3_11 = New System.Windows.Forms.TextBox()
        Me.TextBox3_10 = New System.Windows.Forms.TextBox()
        Me.TextBox3_9 = New System.Windows.Forms.TextBox()
        Me.TextBox3_8 = New System.Windows.Forms.TextBox()
        Me.GroupBox3_3 = New System.Windows.Forms.GroupBox()
        Me.Button3_1 = New System.Windows.Forms.Button()
        Me.Panel3_1 = New System.Windows.Forms.Panel()
        Me.GroupBox3_2 = New System.Windows.Forms.GroupBox()
        Me.TextBox3_7 = New System.Windows.Forms.TextBox()
        Me.Label3_7 = New System.Windows.Forms.Label()
        Me.TextBox3_6 = New System.Windows.Forms.TextBox()
        Me.TextBox3_5 = New System.Windows.Forms.TextBox()
        Me.Label3_6 = New System.Windows.Forms.Label()
        Me.Label3_5 = New System.Windows.Forms.Label()
        Me.GroupBox3_1 = New System.Windows.Forms.GroupBox()
        Me.TextBox3_4 = New System.Windows.Forms.TextBox()
        Me.TextBox3_3 = New System.Windows.Forms.TextBox()
        Me.TextBox3_2 = New System.Windows.Forms.TextBox()
        Me.Label3_4 = New System.Windows.Forms.Label()
        Me.Label3_3 = New System.Windows.Forms.Label()
        Me.Label3_2 = New System.Windows.Forms.Label()
        Me.TextBox3_1 = New System.Windows.Forms.TextBox()
        Me.Label3_1 = New System.Windows.Forms.Label()
        Me.PictureBox3_1 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox4_4 = New System.Windows.Forms.GroupBox()
        Me.Label4_10 = New System.Windows.Forms.Label()
        Me.Label4_9 = New System.Windows.Forms.Label()
        Me.Label4_8 = New System.Windows.Forms.Label()
        Me.TextBox4_10 = New System.Windows.Forms.TextBox()
        Me.TextBox4_9 = New System.Windows.Forms.TextBox()
        Me.TextBox4_8 = New System.Windows.Forms.TextBox()
        Me.GroupBox4_3 = New System.Windows.Forms.GroupBox()
        Me.Button4_1 = New System.Windows.Forms.Button()
        Me.Panel4_1 = New System.Windows.Forms.Panel()
        Me.GroupBox4_2 = New System.Windows.Forms.GroupBox()
        Me.TextBox4_7 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox4_6 = New System.Windows.Forms.TextBox()
        Me.TextBox4_5 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox4_1 = New System.Windows.Forms.GroupBox()
        Me.TextBox4_4 = New System.Windows.Forms.TextBox()
        Me.TextBox4_3 = New System.Windows.Forms.TextBox()
        Me.TextBox4_2 = New System.Windows.Forms.TextBox()
        Me.Label4_4 = New System.Windows.Forms.Label()
        Me.Label4_3 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBox4_1 = New System.Windows.Forms.TextBox()
        Me.Label4_1 = New System.Windows.Forms.Label()
        Me.PictureBox4_1 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox5_4 = New System.Windows.Forms.GroupBox()
        Me.Label5_10 = New System.Windows.Forms.Label()
        Me.Label5_9 = New System.Windows.Forms.Label()
        Me.Label5_8 = New System.Windows.Forms.Label()
        Me.TextBox5_10 = New System.Windows.Forms.TextBox()
        Me.TextBox5_9 = New System.Windows.Forms.TextBox()
        Me.TextBox5_8 = New System.Windows.Forms.TextBox()
        Me.GroupBox5_3 = New System.Windows.Forms.GroupBox()
        Me.Button5_1 = New System.Windows.Forms.Button()
        Me.Panel5_1 = New System.Windows.Forms.Panel()
        Me.GroupBox5_2 = New System.Windows.Forms.GroupBox()
        Me.TextBox5_7 = New System.Windows.Forms.TextBox()
        Me.Label5_7 = New System.Windows.Forms.Label()
        Me.TextBox5_6 = New System.Windows.Forms.TextBox()
        Me.TextBox5_5 = New System.Windows.Forms.TextBox()
        Me.Label5_6 = New System.Windows.Forms.Label()
        Me.Label5_5 = New System.Windows.Forms.Label()
        Me.GroupBox5_1 = New System.Windows.Forms.GroupBox()
        Me.TextBox5_4 = New System.Windows.Forms.TextBox()
        Me.TextBox5_3 = New System.Windows.Forms.TextBox()
        Me.TextBox5_2 = New System.Windows.Forms.TextBox()
        Me.Label5_4 = New System.Windows.Forms.Label()
        Me.Label5_3 = New System.Windows.Forms.Label()
        Me.Label5_2 = New System.Windows.Forms.Label()
        Me.TextBox5_1 = New System.Windows.Forms.TextBox()
        Me.Label5_1 = New System.Windows.Forms.Label()
        Me.PictureBox5_1 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button6_2 = New System.Windows.Forms.Button()
        Me.Button6_1 = New System.Windows.Forms.Button()
        Me.ComboBox6_1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6_5 = New System.Windows.Forms.GroupBox()
        Me.GardeNia_GRIDXY = New WindowsApplication1.AEC_GRID()
        Me.Label6_9 = New System.Windows.Forms.Label()
        Me.TextBox6_7 = New System.Windows.Forms.TextBox()
        Me.GroupBox6_4 = New System.Windows.Forms.GroupBox()
        Me.Button6_6 = New System.Windows.Forms.Button()
        Me.Panel6_1 = New System.Windows.Forms.Panel()
        Me.GroupBox6_3 = New System.Windows.Forms.GroupBox()
        Me.TextBox6_6 = New System.Windows.Forms.TextBox()
        Me.Label6_8 = New System.Windows.Forms.Label()
        Me.TextBox6_5 = New System.Windows.Forms.TextBox()
        Me.TextBox6_4 = New System.Windows.Forms.TextBox()
        Me.Label6_7 = New System.Windows.Forms.Label()
        Me.Label6_6 = New System.Windows.Forms.Label()
        Me.GroupBox6_1 = New System.Windows.Forms.GroupBox()
        Me.Label6_2 = New System.Windows.Forms.Label()
        Me.RadioButton6_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6_3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6_1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6_2 = New System.Windows.Forms.GroupBox()
        Me.Button6_3 = New System.Windows.Forms.Button()
        Me.Button6_5 = New System.Windows.Forms.Button()
        Me.Button6_4 = New System.Windows.Forms.Button()
        Me.TextBox6_3 = New System.Windows.Forms.TextBox()
        Me.TextBox6_2 = New System.Windows.Forms.TextBox()
        Me.TextBox6_1 = New System.Windows.Forms.TextBox()
        Me.Label6_5 = New System.Windows.Forms.Label()
        Me.Label6_4 = New System.Windows.Forms.Label()
        Me.Label6_3 = New System.Windows.Forms.Label()
        Me.Label6_1 = New System.Windows.Forms.Label()
        Me.PictureBox6_1 = New System.Windows.Forms.PictureBox()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Help = New System.Windows.Forms.Label()
        Me.Label2_16 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1_3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1_2.SuspendLayout()
        Me.GroupBox1_1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2_5.SuspendLayout()
        Me.GroupBox2_4.SuspendLayout()
        Me.GroupBox2_3.SuspendLayout()
        Me.GroupBox2_2.SuspendLayout()
        Me.GroupBox2_7.SuspendLayout()
        Me.GroupBox2_6.SuspendLayout()
        Me.GroupBox2_1.SuspendLayout()
        CType(Me.PictureBox2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3_4.SuspendLayout()
        Me.GroupBox3_3.SuspendLayout()
        Me.GroupBox3_2.SuspendLayout()
        Me.GroupBox3_1.SuspendLayout()
        CType(Me.PictureBox3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4_4.SuspendLayout()
        Me.GroupBox4_3.SuspendLayout()
        Me.GroupBox4_2.SuspendLayout()
        Me.GroupBox4_1.SuspendLayout()
        CType(Me.PictureBox4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox5_4.SuspendLayout()
        Me.GroupBox5_3.SuspendLayout()
        Me.GroupBox5_2.SuspendLayout()
        Me.GroupBox5_1.SuspendLayout()
        CType(Me.PictureBox5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox6_5.SuspendLayout()
        CType(Me.GardeNia_GRIDXY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6_4.SuspendLayout()
        Me.GroupBox6_3.SuspendLayout()
        Me.GroupBox6_1.SuspendLayout()
        Me.GroupBox6_2.SuspendLayout()
        CType(Me.PictureBox6_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.ItemSize = New System.Drawing.Size(96, 21)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.MinimumSize = New System.Drawing.Size(933, 665)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(933, 665)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label1_2)
        Me.TabPage1.Controls.Add(Me.GroupBox1_3)
        Me.TabPage1.Controls.Add(Me.GroupBox1_2)
        Me.TabPage1.Controls.Add(Me.GroupBox1_1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.GlControl2)
        Me.TabPage1.Controls.Add(Me.GlControl1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(925, 636)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "3D描画"
        '
        'Label1_2
        '
        Me.Label1_2.AutoSize = True
        Me.Label1_2.BackColor = System.Drawing.Color.Transparent
        Me.Label1_2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1_2.Location = New System.Drawing.Point(12, 12)
        Me.Label1_2.Name = "Label1_2"
        Me.Label1_2.Size = New System.Drawing.Size(61, 15)
        Me.Label1_2.TabIndex = 13
        Me.Label1_2.Text = "Label1_2"
        '
        'GroupBox1_3
        '
        Me.GroupBox1_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1_3.Controls.Add(Me.Label1_1)
        Me.GroupBox1_3.Controls.Add(Me.PictureBox1)
        Me.GroupBox1_3.Controls.Add(Me.CheckBox1_1)
        Me.GroupBox1_3.Location = New System.Drawing.Point(684, 9)
        Me.GroupBox1_3.Name = "GroupBox1_3"
        Me.GroupBox1_3.Size = New System.Drawing.Size(231, 189)
        Me.GroupBox1_3.TabIndex = 0
        Me.GroupBox1_3.TabStop = False
        Me.GroupBox1_3.Text = "形状入力方法"
        '
        'Label1_1
        '
        Me.Label1_1.AutoSize = True
        Me.Label1_1.ForeColor = System.Drawing.Color.Blue
        Me.Label1_1.Location = New System.Drawing.Point(18, 42)
        Me.Label1_1.Name = "Label1_1"
        Me.Label1_1.Size = New System.Drawing.Size(167, 15)
        Me.Label1_1.TabIndex = 4
        Me.Label1_1.Text = "※対象は黄色箇所の形状"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.WindowsApplication1.My.Resources.Resources._3D形状
        Me.PictureBox1.Location = New System.Drawing.Point(8, 66)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(216, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'CheckBox1_1
        '
        Me.CheckBox1_1.AutoSize = True
        Me.CheckBox1_1.Location = New System.Drawing.Point(21, 21)
        Me.CheckBox1_1.Name = "CheckBox1_1"
        Me.CheckBox1_1.Size = New System.Drawing.Size(173, 19)
        Me.CheckBox1_1.TabIndex = 0
        Me.CheckBox1_1.Text = "陸閘用形状入力の利用"
        Me.CheckBox1_1.UseVisualStyleBackColor = True
        '
        'GroupBox1_2
        '
        Me.GroupBox1_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1_2.Controls.Add(Me.Label1_3)
        Me.GroupBox1_2.Controls.Add(Me.Button2)
        Me.GroupBox1_2.Controls.Add(Me.Button1)
        Me.GroupBox1_2.Controls.Add(Me.As_TreeView1)
        Me.GroupBox1_2.Location = New System.Drawing.Point(684, 264)
        Me.GroupBox1_2.Name = "GroupBox1_2"
        Me.GroupBox1_2.Size = New System.Drawing.Size(231, 369)
        Me.GroupBox1_2.TabIndex = 2
        Me.GroupBox1_2.TabStop = False
        Me.GroupBox1_2.Text = "3Dモデル表示リスト"
        '
        'Label1_3
        '
        Me.Label1_3.AutoSize = True
        Me.Label1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_3.Location = New System.Drawing.Point(174, 30)
        Me.Label1_3.Name = "Label1_3"
        Me.Label1_3.Size = New System.Drawing.Size(47, 15)
        Me.Label1_3.TabIndex = 3
        Me.Label1_3.Text = "00/20"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(96, 27)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "全解除"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(18, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "全選択"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'As_TreeView1
        '
        Me.As_TreeView1.CheckBoxes = True
        Me.As_TreeView1.Location = New System.Drawing.Point(18, 58)
        Me.As_TreeView1.Name = "As_TreeView1"
        Me.As_TreeView1.ShowPlusMinus = False
        Me.As_TreeView1.Size = New System.Drawing.Size(192, 302)
        Me.As_TreeView1.TabIndex = 2
        '
        'GroupBox1_1
        '
        Me.GroupBox1_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1_1.Controls.Add(Me.RadioButton1_2)
        Me.GroupBox1_1.Controls.Add(Me.RadioButton1_1)
        Me.GroupBox1_1.Location = New System.Drawing.Point(684, 204)
        Me.GroupBox1_1.Name = "GroupBox1_1"
        Me.GroupBox1_1.Size = New System.Drawing.Size(231, 54)
        Me.GroupBox1_1.TabIndex = 1
        Me.GroupBox1_1.TabStop = False
        Me.GroupBox1_1.Text = "背景色"
        '
        'RadioButton1_2
        '
        Me.RadioButton1_2.AutoSize = True
        Me.RadioButton1_2.Location = New System.Drawing.Point(84, 21)
        Me.RadioButton1_2.Name = "RadioButton1_2"
        Me.RadioButton1_2.Size = New System.Drawing.Size(40, 19)
        Me.RadioButton1_2.TabIndex = 1
        Me.RadioButton1_2.Text = "白"
        Me.RadioButton1_2.UseVisualStyleBackColor = True
        '
        'RadioButton1_1
        '
        Me.RadioButton1_1.AutoSize = True
        Me.RadioButton1_1.Checked = True
        Me.RadioButton1_1.Location = New System.Drawing.Point(21, 21)
        Me.RadioButton1_1.Name = "RadioButton1_1"
        Me.RadioButton1_1.Size = New System.Drawing.Size(40, 19)
        Me.RadioButton1_1.TabIndex = 0
        Me.RadioButton1_1.TabStop = True
        Me.RadioButton1_1.Text = "黒"
        Me.RadioButton1_1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Location = New System.Drawing.Point(12, 611)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'GlControl2
        '
        Me.GlControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlControl2.BackColor = System.Drawing.Color.Black
        Me.GlControl2.Location = New System.Drawing.Point(540, 506)
        Me.GlControl2.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.GlControl2.Name = "GlControl2"
        Me.GlControl2.Size = New System.Drawing.Size(133, 125)
        Me.GlControl2.TabIndex = 11
        Me.GlControl2.TabStop = False
        Me.GlControl2.VSync = False
        '
        'GlControl1
        '
        Me.GlControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlControl1.BackColor = System.Drawing.Color.Black
        Me.GlControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GlControl1.Location = New System.Drawing.Point(4, 4)
        Me.GlControl1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.GlControl1.Name = "GlControl1"
        Me.GlControl1.Size = New System.Drawing.Size(671, 628)
        Me.GlControl1.TabIndex = 10
        Me.GlControl1.TabStop = False
        Me.GlControl1.VSync = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox2_5)
        Me.TabPage2.Controls.Add(Me.GroupBox2_4)
        Me.TabPage2.Controls.Add(Me.GroupBox2_3)
        Me.TabPage2.Controls.Add(Me.GroupBox2_2)
        Me.TabPage2.Controls.Add(Me.GroupBox2_1)
        Me.TabPage2.Controls.Add(Me.PictureBox2_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(925, 636)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "戸当り"
        '
        'TextBox2_15
        '
        Me.TextBox2_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_15.Location = New System.Drawing.Point(150, 198)
        Me.TextBox2_15.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_15.Name = "TextBox2_15"
        Me.TextBox2_15.ReadOnly = True
        Me.TextBox2_15.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_15.TabIndex = 22
        '
        'Label2_15
        '
        Me.Label2_15.AutoSize = True
        Me.Label2_15.Location = New System.Drawing.Point(66, 201)
        Me.Label2_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_15.Name = "Label2_15"
        Me.Label2_15.Size = New System.Drawing.Size(67, 15)
        Me.Label2_15.TabIndex = 22
        Me.Label2_15.Text = "純径間長"
        '
        'GroupBox2_5
        '
        Me.GroupBox2_5.Controls.Add(Me.Label2_12)
        Me.GroupBox2_5.Controls.Add(Me.TextBox2_12)
        Me.GroupBox2_5.Controls.Add(Me.TextBox2_1)
        Me.GroupBox2_5.Controls.Add(Me.Label2_1)
        Me.GroupBox2_5.Location = New System.Drawing.Point(594, 9)
        Me.GroupBox2_5.Name = "GroupBox2_5"
        Me.GroupBox2_5.Size = New System.Drawing.Size(324, 87)
        Me.GroupBox2_5.TabIndex = 0
        Me.GroupBox2_5.TabStop = False
        Me.GroupBox2_5.Text = "名称"
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.Location = New System.Drawing.Point(6, 54)
        Me.Label2_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.Size = New System.Drawing.Size(37, 15)
        Me.Label2_12.TabIndex = 4
        Me.Label2_12.Text = "左側"
        '
        'TextBox2_12
        '
        Me.TextBox2_12.Location = New System.Drawing.Point(45, 51)
        Me.TextBox2_12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_12.Name = "TextBox2_12"
        Me.TextBox2_12.Size = New System.Drawing.Size(270, 22)
        Me.TextBox2_12.TabIndex = 1
        '
        'TextBox2_1
        '
        Me.TextBox2_1.Location = New System.Drawing.Point(45, 21)
        Me.TextBox2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_1.Name = "TextBox2_1"
        Me.TextBox2_1.Size = New System.Drawing.Size(270, 22)
        Me.TextBox2_1.TabIndex = 0
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.Location = New System.Drawing.Point(6, 24)
        Me.Label2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.Size = New System.Drawing.Size(37, 15)
        Me.Label2_1.TabIndex = 3
        Me.Label2_1.Text = "右側"
        '
        'GroupBox2_4
        '
        Me.GroupBox2_4.Controls.Add(Me.Label2_16)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_15)
        Me.GroupBox2_4.Controls.Add(Me.Label2_14)
        Me.GroupBox2_4.Controls.Add(Me.Label2_15)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_14)
        Me.GroupBox2_4.Controls.Add(Me.Label2_11)
        Me.GroupBox2_4.Controls.Add(Me.Label2_10)
        Me.GroupBox2_4.Controls.Add(Me.Label2_9)
        Me.GroupBox2_4.Controls.Add(Me.Label2_8)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_11)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_10)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_9)
        Me.GroupBox2_4.Controls.Add(Me.TextBox2_8)
        Me.GroupBox2_4.Location = New System.Drawing.Point(594, 390)
        Me.GroupBox2_4.Name = "GroupBox2_4"
        Me.GroupBox2_4.Size = New System.Drawing.Size(324, 232)
        Me.GroupBox2_4.TabIndex = 4
        Me.GroupBox2_4.TabStop = False
        Me.GroupBox2_4.Text = "形状設定(m)"
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.Location = New System.Drawing.Point(66, 165)
        Me.Label2_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.Size = New System.Drawing.Size(77, 15)
        Me.Label2_14.TabIndex = 21
        Me.Label2_14.Text = "延長(左側)"
        '
        'TextBox2_14
        '
        Me.TextBox2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_14.Location = New System.Drawing.Point(150, 162)
        Me.TextBox2_14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_14.Name = "TextBox2_14"
        Me.TextBox2_14.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_14.TabIndex = 4
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.Location = New System.Drawing.Point(66, 129)
        Me.Label2_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.Size = New System.Drawing.Size(77, 15)
        Me.Label2_11.TabIndex = 19
        Me.Label2_11.Text = "延長(右側)"
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.Location = New System.Drawing.Point(66, 93)
        Me.Label2_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.Size = New System.Drawing.Size(32, 15)
        Me.Label2_10.TabIndex = 18
        Me.Label2_10.Text = "高さ"
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.Location = New System.Drawing.Point(66, 57)
        Me.Label2_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.Size = New System.Drawing.Size(52, 15)
        Me.Label2_9.TabIndex = 17
        Me.Label2_9.Text = "下端幅"
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.Location = New System.Drawing.Point(66, 24)
        Me.Label2_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.Size = New System.Drawing.Size(52, 15)
        Me.Label2_8.TabIndex = 16
        Me.Label2_8.Text = "天端幅"
        '
        'TextBox2_11
        '
        Me.TextBox2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_11.Location = New System.Drawing.Point(150, 126)
        Me.TextBox2_11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_11.Name = "TextBox2_11"
        Me.TextBox2_11.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_11.TabIndex = 3
        '
        'TextBox2_10
        '
        Me.TextBox2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_10.Location = New System.Drawing.Point(150, 90)
        Me.TextBox2_10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_10.Name = "TextBox2_10"
        Me.TextBox2_10.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_10.TabIndex = 2
        '
        'TextBox2_9
        '
        Me.TextBox2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_9.Location = New System.Drawing.Point(150, 54)
        Me.TextBox2_9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_9.Name = "TextBox2_9"
        Me.TextBox2_9.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_9.TabIndex = 1
        '
        'TextBox2_8
        '
        Me.TextBox2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_8.Location = New System.Drawing.Point(150, 21)
        Me.TextBox2_8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_8.Name = "TextBox2_8"
        Me.TextBox2_8.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_8.TabIndex = 0
        '
        'GroupBox2_3
        '
        Me.GroupBox2_3.Controls.Add(Me.Button2_1)
        Me.GroupBox2_3.Controls.Add(Me.Panel2_1)
        Me.GroupBox2_3.Location = New System.Drawing.Point(594, 327)
        Me.GroupBox2_3.Name = "GroupBox2_3"
        Me.GroupBox2_3.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox2_3.TabIndex = 3
        Me.GroupBox2_3.TabStop = False
        Me.GroupBox2_3.Text = "色設定"
        '
        'Button2_1
        '
        Me.Button2_1.Location = New System.Drawing.Point(240, 21)
        Me.Button2_1.Name = "Button2_1"
        Me.Button2_1.Size = New System.Drawing.Size(75, 24)
        Me.Button2_1.TabIndex = 1
        Me.Button2_1.Text = "設定"
        Me.Button2_1.UseVisualStyleBackColor = True
        '
        'Panel2_1
        '
        Me.Panel2_1.BackColor = System.Drawing.Color.Gold
        Me.Panel2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2_1.Location = New System.Drawing.Point(12, 21)
        Me.Panel2_1.Name = "Panel2_1"
        Me.Panel2_1.Size = New System.Drawing.Size(225, 24)
        Me.Panel2_1.TabIndex = 0
        '
        'GroupBox2_2
        '
        Me.GroupBox2_2.Controls.Add(Me.GroupBox2_7)
        Me.GroupBox2_2.Controls.Add(Me.GroupBox2_6)
        Me.GroupBox2_2.Location = New System.Drawing.Point(594, 165)
        Me.GroupBox2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2_2.Name = "GroupBox2_2"
        Me.GroupBox2_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2_2.Size = New System.Drawing.Size(323, 156)
        Me.GroupBox2_2.TabIndex = 2
        Me.GroupBox2_2.TabStop = False
        Me.GroupBox2_2.Text = "ブロック配置基準(m)"
        '
        'GroupBox2_7
        '
        Me.GroupBox2_7.Controls.Add(Me.TextBox2_13)
        Me.GroupBox2_7.Controls.Add(Me.Label2_13)
        Me.GroupBox2_7.Location = New System.Drawing.Point(6, 87)
        Me.GroupBox2_7.Name = "GroupBox2_7"
        Me.GroupBox2_7.Size = New System.Drawing.Size(312, 57)
        Me.GroupBox2_7.TabIndex = 1
        Me.GroupBox2_7.TabStop = False
        Me.GroupBox2_7.Text = "左側"
        '
        'TextBox2_13
        '
        Me.TextBox2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_13.Location = New System.Drawing.Point(252, 21)
        Me.TextBox2_13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_13.Name = "TextBox2_13"
        Me.TextBox2_13.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_13.TabIndex = 0
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.Location = New System.Drawing.Point(231, 24)
        Me.Label2_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.Size = New System.Drawing.Size(15, 15)
        Me.Label2_13.TabIndex = 14
        Me.Label2_13.Text = "Z"
        '
        'GroupBox2_6
        '
        Me.GroupBox2_6.Controls.Add(Me.TextBox2_6)
        Me.GroupBox2_6.Controls.Add(Me.Label2_5)
        Me.GroupBox2_6.Controls.Add(Me.Label2_6)
        Me.GroupBox2_6.Controls.Add(Me.TextBox2_7)
        Me.GroupBox2_6.Controls.Add(Me.TextBox2_5)
        Me.GroupBox2_6.Controls.Add(Me.Label2_7)
        Me.GroupBox2_6.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox2_6.Name = "GroupBox2_6"
        Me.GroupBox2_6.Size = New System.Drawing.Size(312, 57)
        Me.GroupBox2_6.TabIndex = 0
        Me.GroupBox2_6.TabStop = False
        Me.GroupBox2_6.Text = "右側"
        '
        'TextBox2_6
        '
        Me.TextBox2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_6.Location = New System.Drawing.Point(144, 21)
        Me.TextBox2_6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_6.Name = "TextBox2_6"
        Me.TextBox2_6.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_6.TabIndex = 1
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.Location = New System.Drawing.Point(18, 24)
        Me.Label2_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.Size = New System.Drawing.Size(16, 15)
        Me.Label2_5.TabIndex = 9
        Me.Label2_5.Text = "X"
        '
        'Label2_6
        '
        Me.Label2_6.AutoSize = True
        Me.Label2_6.Location = New System.Drawing.Point(123, 24)
        Me.Label2_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.Size = New System.Drawing.Size(16, 15)
        Me.Label2_6.TabIndex = 10
        Me.Label2_6.Text = "Y"
        '
        'TextBox2_7
        '
        Me.TextBox2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_7.Location = New System.Drawing.Point(252, 21)
        Me.TextBox2_7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_7.Name = "TextBox2_7"
        Me.TextBox2_7.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_7.TabIndex = 2
        '
        'TextBox2_5
        '
        Me.TextBox2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_5.Location = New System.Drawing.Point(39, 21)
        Me.TextBox2_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_5.Name = "TextBox2_5"
        Me.TextBox2_5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_5.TabIndex = 0
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.Location = New System.Drawing.Point(231, 24)
        Me.Label2_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.Size = New System.Drawing.Size(15, 15)
        Me.Label2_7.TabIndex = 12
        Me.Label2_7.Text = "Z"
        '
        'GroupBox2_1
        '
        Me.GroupBox2_1.Controls.Add(Me.TextBox2_4)
        Me.GroupBox2_1.Controls.Add(Me.TextBox2_3)
        Me.GroupBox2_1.Controls.Add(Me.TextBox2_2)
        Me.GroupBox2_1.Controls.Add(Me.Label2_4)
        Me.GroupBox2_1.Controls.Add(Me.Label2_3)
        Me.GroupBox2_1.Controls.Add(Me.Label2_2)
        Me.GroupBox2_1.Location = New System.Drawing.Point(594, 102)
        Me.GroupBox2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2_1.Name = "GroupBox2_1"
        Me.GroupBox2_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2_1.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox2_1.TabIndex = 1
        Me.GroupBox2_1.TabStop = False
        Me.GroupBox2_1.Text = "単位体積重量(kN/m3)"
        '
        'TextBox2_4
        '
        Me.TextBox2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_4.Location = New System.Drawing.Point(257, 21)
        Me.TextBox2_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_4.Name = "TextBox2_4"
        Me.TextBox2_4.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_4.TabIndex = 2
        '
        'TextBox2_3
        '
        Me.TextBox2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_3.Location = New System.Drawing.Point(151, 21)
        Me.TextBox2_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_3.Name = "TextBox2_3"
        Me.TextBox2_3.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_3.TabIndex = 1
        '
        'TextBox2_2
        '
        Me.TextBox2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2_2.Location = New System.Drawing.Point(45, 21)
        Me.TextBox2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2_2.Name = "TextBox2_2"
        Me.TextBox2_2.Size = New System.Drawing.Size(57, 22)
        Me.TextBox2_2.TabIndex = 0
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.Location = New System.Drawing.Point(216, 24)
        Me.Label2_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.Size = New System.Drawing.Size(37, 15)
        Me.Label2_4.TabIndex = 8
        Me.Label2_4.Text = "水中"
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.Location = New System.Drawing.Point(111, 24)
        Me.Label2_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.Size = New System.Drawing.Size(37, 15)
        Me.Label2_3.TabIndex = 7
        Me.Label2_3.Text = "湿潤"
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.Location = New System.Drawing.Point(6, 24)
        Me.Label2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.Size = New System.Drawing.Size(37, 15)
        Me.Label2_2.TabIndex = 6
        Me.Label2_2.Text = "飽和"
        '
        'PictureBox2_1
        '
        Me.PictureBox2_1.BackColor = System.Drawing.Color.Black
        Me.PictureBox2_1.Image = Global.WindowsApplication1.My.Resources.Resources.戸当り
        Me.PictureBox2_1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2_1.Name = "PictureBox2_1"
        Me.PictureBox2_1.Size = New System.Drawing.Size(581, 629)
        Me.PictureBox2_1.TabIndex = 0
        Me.PictureBox2_1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3_4)
        Me.TabPage3.Controls.Add(Me.GroupBox3_3)
        Me.TabPage3.Controls.Add(Me.GroupBox3_2)
        Me.TabPage3.Controls.Add(Me.GroupBox3_1)
        Me.TabPage3.Controls.Add(Me.TextBox3_1)
        Me.TabPage3.Controls.Add(Me.Label3_1)
        Me.TabPage3.Controls.Add(Me.PictureBox3_1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(925, 636)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "戸当たりB"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3_4
        '
        Me.GroupBox3_4.Controls.Add(Me.CheckBox3_1)
        Me.GroupBox3_4.Controls.Add(Me.Label3_11)
        Me.GroupBox3_4.Controls.Add(Me.Label3_10)
        Me.GroupBox3_4.Controls.Add(Me.Label3_9)
        Me.GroupBox3_4.Controls.Add(Me.Label3_8)
        Me.GroupBox3_4.Controls.Add(Me.TextBox3_11)
        Me.GroupBox3_4.Controls.Add(Me.TextBox3_10)
        Me.GroupBox3_4.Controls.Add(Me.TextBox3_9)
        Me.GroupBox3_4.Controls.Add(Me.TextBox3_8)
        Me.GroupBox3_4.Location = New System.Drawing.Point(594, 273)
        Me.GroupBox3_4.Name = "GroupBox3_4"
        Me.GroupBox3_4.Size = New System.Drawing.Size(324, 192)
        Me.GroupBox3_4.TabIndex = 14
        Me.GroupBox3_4.TabStop = False
        Me.GroupBox3_4.Text = "形状設定"
        '
        'CheckBox3_1
        '
        Me.CheckBox3_1.AutoSize = True
        Me.CheckBox3_1.Location = New System.Drawing.Point(69, 162)
        Me.CheckBox3_1.Name = "CheckBox3_1"
        Me.CheckBox3_1.Size = New System.Drawing.Size(151, 19)
        Me.CheckBox3_1.TabIndex = 20
        Me.CheckBox3_1.Text = "戸当たりAと同じ形状"
        Me.CheckBox3_1.UseVisualStyleBackColor = True
        '
        'Label3_11
        '
        Me.Label3_11.AutoSize = True
        Me.Label3_11.Location = New System.Drawing.Point(84, 129)
        Me.Label3_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_11.Name = "Label3_11"
        Me.Label3_11.Size = New System.Drawing.Size(37, 15)
        Me.Label3_11.TabIndex = 19
        Me.Label3_11.Text = "延長"
        '
        'Label3_10
        '
        Me.Label3_10.AutoSize = True
        Me.Label3_10.Location = New System.Drawing.Point(84, 93)
        Me.Label3_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_10.Name = "Label3_10"
        Me.Label3_10.Size = New System.Drawing.Size(32, 15)
        Me.Label3_10.TabIndex = 18
        Me.Label3_10.Text = "高さ"
        '
        'Label3_9
        '
        Me.Label3_9.AutoSize = True
        Me.Label3_9.Location = New System.Drawing.Point(84, 57)
        Me.Label3_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_9.Name = "Label3_9"
        Me.Label3_9.Size = New System.Drawing.Size(60, 15)
        Me.Label3_9.TabIndex = 17
        Me.Label3_9.Text = "下部-幅"
        '
        'Label3_8
        '
        Me.Label3_8.AutoSize = True
        Me.Label3_8.Location = New System.Drawing.Point(84, 24)
        Me.Label3_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_8.Name = "Label3_8"
        Me.Label3_8.Size = New System.Drawing.Size(60, 15)
        Me.Label3_8.TabIndex = 16
        Me.Label3_8.Text = "上部-幅"
        '
        'TextBox3_11
        '
        Me.TextBox3_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_11.Location = New System.Drawing.Point(150, 126)
        Me.TextBox3_11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_11.Name = "TextBox3_11"
        Me.TextBox3_11.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_11.TabIndex = 15
        '
        'TextBox3_10
        '
        Me.TextBox3_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_10.Location = New System.Drawing.Point(150, 90)
        Me.TextBox3_10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_10.Name = "TextBox3_10"
        Me.TextBox3_10.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_10.TabIndex = 14
        '
        'TextBox3_9
        '
        Me.TextBox3_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_9.Location = New System.Drawing.Point(150, 54)
        Me.TextBox3_9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_9.Name = "TextBox3_9"
        Me.TextBox3_9.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_9.TabIndex = 13
        '
        'TextBox3_8
        '
        Me.TextBox3_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_8.Location = New System.Drawing.Point(150, 21)
        Me.TextBox3_8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_8.Name = "TextBox3_8"
        Me.TextBox3_8.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_8.TabIndex = 12
        '
        'GroupBox3_3
        '
        Me.GroupBox3_3.Controls.Add(Me.Button3_1)
        Me.GroupBox3_3.Controls.Add(Me.Panel3_1)
        Me.GroupBox3_3.Location = New System.Drawing.Point(594, 198)
        Me.GroupBox3_3.Name = "GroupBox3_3"
        Me.GroupBox3_3.Size = New System.Drawing.Size(323, 54)
        Me.GroupBox3_3.TabIndex = 13
        Me.GroupBox3_3.TabStop = False
        Me.GroupBox3_3.Text = "色設定"
        '
        'Button3_1
        '
        Me.Button3_1.Location = New System.Drawing.Point(240, 21)
        Me.Button3_1.Name = "Button3_1"
        Me.Button3_1.Size = New System.Drawing.Size(75, 24)
        Me.Button3_1.TabIndex = 1
        Me.Button3_1.Text = "設定"
        Me.Button3_1.UseVisualStyleBackColor = True
        '
        'Panel3_1
        '
        Me.Panel3_1.BackColor = System.Drawing.Color.Yellow
        Me.Panel3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3_1.Location = New System.Drawing.Point(12, 21)
        Me.Panel3_1.Name = "Panel3_1"
        Me.Panel3_1.Size = New System.Drawing.Size(225, 24)
        Me.Panel3_1.TabIndex = 0
        '
        'GroupBox3_2
        '
        Me.GroupBox3_2.Controls.Add(Me.TextBox3_7)
        Me.GroupBox3_2.Controls.Add(Me.Label3_7)
        Me.GroupBox3_2.Controls.Add(Me.TextBox3_6)
        Me.GroupBox3_2.Controls.Add(Me.TextBox3_5)
        Me.GroupBox3_2.Controls.Add(Me.Label3_6)
        Me.GroupBox3_2.Controls.Add(Me.Label3_5)
        Me.GroupBox3_2.Location = New System.Drawing.Point(594, 123)
        Me.GroupBox3_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3_2.Name = "GroupBox3_2"
        Me.GroupBox3_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3_2.Size = New System.Drawing.Size(323, 54)
        Me.GroupBox3_2.TabIndex = 12
        Me.GroupBox3_2.TabStop = False
        Me.GroupBox3_2.Text = "ブロック配置基準(m)"
        '
        'TextBox3_7
        '
        Me.TextBox3_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_7.Location = New System.Drawing.Point(255, 21)
        Me.TextBox3_7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_7.Name = "TextBox3_7"
        Me.TextBox3_7.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_7.TabIndex = 11
        '
        'Label3_7
        '
        Me.Label3_7.AutoSize = True
        Me.Label3_7.Location = New System.Drawing.Point(234, 24)
        Me.Label3_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_7.Name = "Label3_7"
        Me.Label3_7.Size = New System.Drawing.Size(15, 15)
        Me.Label3_7.TabIndex = 12
        Me.Label3_7.Text = "Z"
        '
        'TextBox3_6
        '
        Me.TextBox3_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_6.Location = New System.Drawing.Point(150, 21)
        Me.TextBox3_6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_6.Name = "TextBox3_6"
        Me.TextBox3_6.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_6.TabIndex = 1
        '
        'TextBox3_5
        '
        Me.TextBox3_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_5.Location = New System.Drawing.Point(45, 21)
        Me.TextBox3_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_5.Name = "TextBox3_5"
        Me.TextBox3_5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_5.TabIndex = 0
        '
        'Label3_6
        '
        Me.Label3_6.AutoSize = True
        Me.Label3_6.Location = New System.Drawing.Point(129, 24)
        Me.Label3_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_6.Name = "Label3_6"
        Me.Label3_6.Size = New System.Drawing.Size(16, 15)
        Me.Label3_6.TabIndex = 10
        Me.Label3_6.Text = "Y"
        '
        'Label3_5
        '
        Me.Label3_5.AutoSize = True
        Me.Label3_5.Location = New System.Drawing.Point(24, 24)
        Me.Label3_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_5.Name = "Label3_5"
        Me.Label3_5.Size = New System.Drawing.Size(16, 15)
        Me.Label3_5.TabIndex = 9
        Me.Label3_5.Text = "X"
        '
        'GroupBox3_1
        '
        Me.GroupBox3_1.Controls.Add(Me.TextBox3_4)
        Me.GroupBox3_1.Controls.Add(Me.TextBox3_3)
        Me.GroupBox3_1.Controls.Add(Me.TextBox3_2)
        Me.GroupBox3_1.Controls.Add(Me.Label3_4)
        Me.GroupBox3_1.Controls.Add(Me.Label3_3)
        Me.GroupBox3_1.Controls.Add(Me.Label3_2)
        Me.GroupBox3_1.Location = New System.Drawing.Point(594, 51)
        Me.GroupBox3_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3_1.Name = "GroupBox3_1"
        Me.GroupBox3_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3_1.Size = New System.Drawing.Size(323, 54)
        Me.GroupBox3_1.TabIndex = 11
        Me.GroupBox3_1.TabStop = False
        Me.GroupBox3_1.Text = "単位体積重量(kN/m3)"
        '
        'TextBox3_4
        '
        Me.TextBox3_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_4.Location = New System.Drawing.Point(257, 21)
        Me.TextBox3_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_4.Name = "TextBox3_4"
        Me.TextBox3_4.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_4.TabIndex = 2
        '
        'TextBox3_3
        '
        Me.TextBox3_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_3.Location = New System.Drawing.Point(151, 21)
        Me.TextBox3_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_3.Name = "TextBox3_3"
        Me.TextBox3_3.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_3.TabIndex = 1
        '
        'TextBox3_2
        '
        Me.TextBox3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3_2.Location = New System.Drawing.Point(45, 21)
        Me.TextBox3_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_2.Name = "TextBox3_2"
        Me.TextBox3_2.Size = New System.Drawing.Size(57, 22)
        Me.TextBox3_2.TabIndex = 0
        '
        'Label3_4
        '
        Me.Label3_4.AutoSize = True
        Me.Label3_4.Location = New System.Drawing.Point(216, 24)
        Me.Label3_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_4.Name = "Label3_4"
        Me.Label3_4.Size = New System.Drawing.Size(37, 15)
        Me.Label3_4.TabIndex = 8
        Me.Label3_4.Text = "水中"
        '
        'Label3_3
        '
        Me.Label3_3.AutoSize = True
        Me.Label3_3.Location = New System.Drawing.Point(111, 24)
        Me.Label3_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_3.Name = "Label3_3"
        Me.Label3_3.Size = New System.Drawing.Size(37, 15)
        Me.Label3_3.TabIndex = 7
        Me.Label3_3.Text = "湿潤"
        '
        'Label3_2
        '
        Me.Label3_2.AutoSize = True
        Me.Label3_2.Location = New System.Drawing.Point(6, 24)
        Me.Label3_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_2.Name = "Label3_2"
        Me.Label3_2.Size = New System.Drawing.Size(37, 15)
        Me.Label3_2.TabIndex = 6
        Me.Label3_2.Text = "飽和"
        '
        'TextBox3_1
        '
        Me.TextBox3_1.Location = New System.Drawing.Point(639, 12)
        Me.TextBox3_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3_1.Name = "TextBox3_1"
        Me.TextBox3_1.Size = New System.Drawing.Size(270, 22)
        Me.TextBox3_1.TabIndex = 9
        '
        'Label3_1
        '
        Me.Label3_1.AutoSize = True
        Me.Label3_1.Location = New System.Drawing.Point(597, 15)
        Me.Label3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_1.Name = "Label3_1"
        Me.Label3_1.Size = New System.Drawing.Size(37, 15)
        Me.Label3_1.TabIndex = 10
        Me.Label3_1.Text = "名称"
        '
        'PictureBox3_1
        '
        Me.PictureBox3_1.BackColor = System.Drawing.Color.Black
        Me.PictureBox3_1.Image = Global.WindowsApplication1.My.Resources.Resources.戸当り左
        Me.PictureBox3_1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3_1.Name = "PictureBox3_1"
        Me.PictureBox3_1.Size = New System.Drawing.Size(581, 629)
        Me.PictureBox3_1.TabIndex = 8
        Me.PictureBox3_1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox4_4)
        Me.TabPage4.Controls.Add(Me.GroupBox4_3)
        Me.TabPage4.Controls.Add(Me.GroupBox4_2)
        Me.TabPage4.Controls.Add(Me.GroupBox4_1)
        Me.TabPage4.Controls.Add(Me.TextBox4_1)
        Me.TabPage4.Controls.Add(Me.Label4_1)
        Me.TabPage4.Controls.Add(Me.PictureBox4_1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(925, 636)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "底版(開口部)"
        '
        'GroupBox4_4
        '
        Me.GroupBox4_4.Controls.Add(Me.Label4_10)
        Me.GroupBox4_4.Controls.Add(Me.Label4_9)
        Me.GroupBox4_4.Controls.Add(Me.Label4_8)
        Me.GroupBox4_4.Controls.Add(Me.TextBox4_10)
        Me.GroupBox4_4.Controls.Add(Me.TextBox4_9)
        Me.GroupBox4_4.Controls.Add(Me.TextBox4_8)
        Me.GroupBox4_4.Location = New System.Drawing.Point(594, 273)
        Me.GroupBox4_4.Name = "GroupBox4_4"
        Me.GroupBox4_4.Size = New System.Drawing.Size(324, 126)
        Me.GroupBox4_4.TabIndex = 4
        Me.GroupBox4_4.TabStop = False
        Me.GroupBox4_4.Text = "形状設定(m)"
        '
        'Label4_10
        '
        Me.Label4_10.AutoSize = True
        Me.Label4_10.Location = New System.Drawing.Point(84, 93)
        Me.Label4_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_10.Name = "Label4_10"
        Me.Label4_10.Size = New System.Drawing.Size(37, 15)
        Me.Label4_10.TabIndex = 18
        Me.Label4_10.Text = "延長"
        '
        'Label4_9
        '
        Me.Label4_9.AutoSize = True
        Me.Label4_9.Location = New System.Drawing.Point(84, 57)
        Me.Label4_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_9.Name = "Label4_9"
        Me.Label4_9.Size = New System.Drawing.Size(32, 15)
        Me.Label4_9.TabIndex = 17
        Me.Label4_9.Text = "高さ"
        '
        'Label4_8
        '
        Me.Label4_8.AutoSize = True
        Me.Label4_8.Location = New System.Drawing.Point(84, 24)
        Me.Label4_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_8.Name = "Label4_8"
        Me.Label4_8.Size = New System.Drawing.Size(22, 15)
        Me.Label4_8.TabIndex = 16
        Me.Label4_8.Text = "幅"
        '
        'TextBox4_10
        '
        Me.TextBox4_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_10.Location = New System.Drawing.Point(150, 90)
        Me.TextBox4_10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_10.Name = "TextBox4_10"
        Me.TextBox4_10.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_10.TabIndex = 2
        '
        'TextBox4_9
        '
        Me.TextBox4_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_9.Location = New System.Drawing.Point(150, 54)
        Me.TextBox4_9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_9.Name = "TextBox4_9"
        Me.TextBox4_9.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_9.TabIndex = 1
        '
        'TextBox4_8
        '
        Me.TextBox4_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_8.Location = New System.Drawing.Point(150, 21)
        Me.TextBox4_8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_8.Name = "TextBox4_8"
        Me.TextBox4_8.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_8.TabIndex = 0
        '
        'GroupBox4_3
        '
        Me.GroupBox4_3.Controls.Add(Me.Button4_1)
        Me.GroupBox4_3.Controls.Add(Me.Panel4_1)
        Me.GroupBox4_3.Location = New System.Drawing.Point(594, 198)
        Me.GroupBox4_3.Name = "GroupBox4_3"
        Me.GroupBox4_3.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox4_3.TabIndex = 3
        Me.GroupBox4_3.TabStop = False
        Me.GroupBox4_3.Text = "色設定"
        '
        'Button4_1
        '
        Me.Button4_1.Location = New System.Drawing.Point(240, 21)
        Me.Button4_1.Name = "Button4_1"
        Me.Button4_1.Size = New System.Drawing.Size(75, 24)
        Me.Button4_1.TabIndex = 1
        Me.Button4_1.Text = "設定"
        Me.Button4_1.UseVisualStyleBackColor = True
        '
        'Panel4_1
        '
        Me.Panel4_1.BackColor = System.Drawing.Color.Gold
        Me.Panel4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4_1.Location = New System.Drawing.Point(12, 21)
        Me.Panel4_1.Name = "Panel4_1"
        Me.Panel4_1.Size = New System.Drawing.Size(225, 24)
        Me.Panel4_1.TabIndex = 0
        '
        'GroupBox4_2
        '
        Me.GroupBox4_2.Controls.Add(Me.TextBox4_7)
        Me.GroupBox4_2.Controls.Add(Me.Label28)
        Me.GroupBox4_2.Controls.Add(Me.TextBox4_6)
        Me.GroupBox4_2.Controls.Add(Me.TextBox4_5)
        Me.GroupBox4_2.Controls.Add(Me.Label29)
        Me.GroupBox4_2.Controls.Add(Me.Label30)
        Me.GroupBox4_2.Location = New System.Drawing.Point(594, 123)
        Me.GroupBox4_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4_2.Name = "GroupBox4_2"
        Me.GroupBox4_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4_2.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox4_2.TabIndex = 2
        Me.GroupBox4_2.TabStop = False
        Me.GroupBox4_2.Text = "ブロック配置基準(m)"
        '
        'TextBox4_7
        '
        Me.TextBox4_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_7.Location = New System.Drawing.Point(258, 21)
        Me.TextBox4_7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_7.Name = "TextBox4_7"
        Me.TextBox4_7.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_7.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(234, 24)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 15)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Z"
        '
        'TextBox4_6
        '
        Me.TextBox4_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_6.Location = New System.Drawing.Point(150, 21)
        Me.TextBox4_6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_6.Name = "TextBox4_6"
        Me.TextBox4_6.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_6.TabIndex = 1
        '
        'TextBox4_5
        '
        Me.TextBox4_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_5.Location = New System.Drawing.Point(45, 21)
        Me.TextBox4_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_5.Name = "TextBox4_5"
        Me.TextBox4_5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_5.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(129, 24)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 15)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Y"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(24, 24)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 15)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "X"
        '
        'GroupBox4_1
        '
        Me.GroupBox4_1.Controls.Add(Me.TextBox4_4)
        Me.GroupBox4_1.Controls.Add(Me.TextBox4_3)
        Me.GroupBox4_1.Controls.Add(Me.TextBox4_2)
        Me.GroupBox4_1.Controls.Add(Me.Label4_4)
        Me.GroupBox4_1.Controls.Add(Me.Label4_3)
        Me.GroupBox4_1.Controls.Add(Me.Label33)
        Me.GroupBox4_1.Location = New System.Drawing.Point(594, 51)
        Me.GroupBox4_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4_1.Name = "GroupBox4_1"
        Me.GroupBox4_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4_1.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox4_1.TabIndex = 1
        Me.GroupBox4_1.TabStop = False
        Me.GroupBox4_1.Text = "単位体積重量(kN/m3)"
        '
        'TextBox4_4
        '
        Me.TextBox4_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_4.Location = New System.Drawing.Point(258, 21)
        Me.TextBox4_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_4.Name = "TextBox4_4"
        Me.TextBox4_4.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_4.TabIndex = 2
        '
        'TextBox4_3
        '
        Me.TextBox4_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_3.Location = New System.Drawing.Point(150, 21)
        Me.TextBox4_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_3.Name = "TextBox4_3"
        Me.TextBox4_3.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_3.TabIndex = 1
        '
        'TextBox4_2
        '
        Me.TextBox4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4_2.Location = New System.Drawing.Point(45, 21)
        Me.TextBox4_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_2.Name = "TextBox4_2"
        Me.TextBox4_2.Size = New System.Drawing.Size(57, 22)
        Me.TextBox4_2.TabIndex = 0
        '
        'Label4_4
        '
        Me.Label4_4.AutoSize = True
        Me.Label4_4.Location = New System.Drawing.Point(216, 24)
        Me.Label4_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_4.Name = "Label4_4"
        Me.Label4_4.Size = New System.Drawing.Size(37, 15)
        Me.Label4_4.TabIndex = 8
        Me.Label4_4.Text = "水中"
        '
        'Label4_3
        '
        Me.Label4_3.AutoSize = True
        Me.Label4_3.Location = New System.Drawing.Point(111, 24)
        Me.Label4_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_3.Name = "Label4_3"
        Me.Label4_3.Size = New System.Drawing.Size(37, 15)
        Me.Label4_3.TabIndex = 7
        Me.Label4_3.Text = "湿潤"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 24)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 15)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "飽和"
        '
        'TextBox4_1
        '
        Me.TextBox4_1.Location = New System.Drawing.Point(639, 12)
        Me.TextBox4_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4_1.Name = "TextBox4_1"
        Me.TextBox4_1.Size = New System.Drawing.Size(270, 22)
        Me.TextBox4_1.TabIndex = 0
        '
        'Label4_1
        '
        Me.Label4_1.AutoSize = True
        Me.Label4_1.Location = New System.Drawing.Point(597, 15)
        Me.Label4_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4_1.Name = "Label4_1"
        Me.Label4_1.Size = New System.Drawing.Size(37, 15)
        Me.Label4_1.TabIndex = 10
        Me.Label4_1.Text = "名称"
        '
        'PictureBox4_1
        '
        Me.PictureBox4_1.BackColor = System.Drawing.Color.Black
        Me.PictureBox4_1.Image = Global.WindowsApplication1.My.Resources.Resources.底版開口部
        Me.PictureBox4_1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox4_1.Name = "PictureBox4_1"
        Me.PictureBox4_1.Size = New System.Drawing.Size(581, 629)
        Me.PictureBox4_1.TabIndex = 8
        Me.PictureBox4_1.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.GroupBox5_4)
        Me.TabPage5.Controls.Add(Me.GroupBox5_3)
        Me.TabPage5.Controls.Add(Me.GroupBox5_2)
        Me.TabPage5.Controls.Add(Me.GroupBox5_1)
        Me.TabPage5.Controls.Add(Me.TextBox5_1)
        Me.TabPage5.Controls.Add(Me.Label5_1)
        Me.TabPage5.Controls.Add(Me.PictureBox5_1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(925, 636)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "底版(格納部)"
        '
        'GroupBox5_4
        '
        Me.GroupBox5_4.Controls.Add(Me.Label5_10)
        Me.GroupBox5_4.Controls.Add(Me.Label5_9)
        Me.GroupBox5_4.Controls.Add(Me.Label5_8)
        Me.GroupBox5_4.Controls.Add(Me.TextBox5_10)
        Me.GroupBox5_4.Controls.Add(Me.TextBox5_9)
        Me.GroupBox5_4.Controls.Add(Me.TextBox5_8)
        Me.GroupBox5_4.Location = New System.Drawing.Point(594, 273)
        Me.GroupBox5_4.Name = "GroupBox5_4"
        Me.GroupBox5_4.Size = New System.Drawing.Size(324, 126)
        Me.GroupBox5_4.TabIndex = 4
        Me.GroupBox5_4.TabStop = False
        Me.GroupBox5_4.Text = "形状設定(m)"
        '
        'Label5_10
        '
        Me.Label5_10.AutoSize = True
        Me.Label5_10.Location = New System.Drawing.Point(84, 93)
        Me.Label5_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_10.Name = "Label5_10"
        Me.Label5_10.Size = New System.Drawing.Size(37, 15)
        Me.Label5_10.TabIndex = 18
        Me.Label5_10.Text = "延長"
        '
        'Label5_9
        '
        Me.Label5_9.AutoSize = True
        Me.Label5_9.Location = New System.Drawing.Point(84, 57)
        Me.Label5_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_9.Name = "Label5_9"
        Me.Label5_9.Size = New System.Drawing.Size(32, 15)
        Me.Label5_9.TabIndex = 17
        Me.Label5_9.Text = "高さ"
        '
        'Label5_8
        '
        Me.Label5_8.AutoSize = True
        Me.Label5_8.Location = New System.Drawing.Point(84, 24)
        Me.Label5_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_8.Name = "Label5_8"
        Me.Label5_8.Size = New System.Drawing.Size(22, 15)
        Me.Label5_8.TabIndex = 16
        Me.Label5_8.Text = "幅"
        '
        'TextBox5_10
        '
        Me.TextBox5_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_10.Location = New System.Drawing.Point(150, 90)
        Me.TextBox5_10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_10.Name = "TextBox5_10"
        Me.TextBox5_10.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_10.TabIndex = 2
        '
        'TextBox5_9
        '
        Me.TextBox5_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_9.Location = New System.Drawing.Point(150, 54)
        Me.TextBox5_9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_9.Name = "TextBox5_9"
        Me.TextBox5_9.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_9.TabIndex = 1
        '
        'TextBox5_8
        '
        Me.TextBox5_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_8.Location = New System.Drawing.Point(150, 21)
        Me.TextBox5_8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_8.Name = "TextBox5_8"
        Me.TextBox5_8.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_8.TabIndex = 0
        '
        'GroupBox5_3
        '
        Me.GroupBox5_3.Controls.Add(Me.Button5_1)
        Me.GroupBox5_3.Controls.Add(Me.Panel5_1)
        Me.GroupBox5_3.Location = New System.Drawing.Point(594, 198)
        Me.GroupBox5_3.Name = "GroupBox5_3"
        Me.GroupBox5_3.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox5_3.TabIndex = 3
        Me.GroupBox5_3.TabStop = False
        Me.GroupBox5_3.Text = "色設定"
        '
        'Button5_1
        '
        Me.Button5_1.Location = New System.Drawing.Point(240, 21)
        Me.Button5_1.Name = "Button5_1"
        Me.Button5_1.Size = New System.Drawing.Size(75, 24)
        Me.Button5_1.TabIndex = 1
        Me.Button5_1.Text = "設定"
        Me.Button5_1.UseVisualStyleBackColor = True
        '
        'Panel5_1
        '
        Me.Panel5_1.BackColor = System.Drawing.Color.Gold
        Me.Panel5_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5_1.Location = New System.Drawing.Point(12, 21)
        Me.Panel5_1.Name = "Panel5_1"
        Me.Panel5_1.Size = New System.Drawing.Size(225, 24)
        Me.Panel5_1.TabIndex = 0
        '
        'GroupBox5_2
        '
        Me.GroupBox5_2.Controls.Add(Me.TextBox5_7)
        Me.GroupBox5_2.Controls.Add(Me.Label5_7)
        Me.GroupBox5_2.Controls.Add(Me.TextBox5_6)
        Me.GroupBox5_2.Controls.Add(Me.TextBox5_5)
        Me.GroupBox5_2.Controls.Add(Me.Label5_6)
        Me.GroupBox5_2.Controls.Add(Me.Label5_5)
        Me.GroupBox5_2.Location = New System.Drawing.Point(594, 123)
        Me.GroupBox5_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5_2.Name = "GroupBox5_2"
        Me.GroupBox5_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5_2.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox5_2.TabIndex = 2
        Me.GroupBox5_2.TabStop = False
        Me.GroupBox5_2.Text = "ブロック配置基準(m)"
        '
        'TextBox5_7
        '
        Me.TextBox5_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_7.Location = New System.Drawing.Point(258, 21)
        Me.TextBox5_7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_7.Name = "TextBox5_7"
        Me.TextBox5_7.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_7.TabIndex = 2
        '
        'Label5_7
        '
        Me.Label5_7.AutoSize = True
        Me.Label5_7.Location = New System.Drawing.Point(234, 24)
        Me.Label5_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_7.Name = "Label5_7"
        Me.Label5_7.Size = New System.Drawing.Size(15, 15)
        Me.Label5_7.TabIndex = 12
        Me.Label5_7.Text = "Z"
        '
        'TextBox5_6
        '
        Me.TextBox5_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_6.Location = New System.Drawing.Point(150, 21)
        Me.TextBox5_6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_6.Name = "TextBox5_6"
        Me.TextBox5_6.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_6.TabIndex = 1
        '
        'TextBox5_5
        '
        Me.TextBox5_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_5.Location = New System.Drawing.Point(45, 21)
        Me.TextBox5_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_5.Name = "TextBox5_5"
        Me.TextBox5_5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_5.TabIndex = 0
        '
        'Label5_6
        '
        Me.Label5_6.AutoSize = True
        Me.Label5_6.Location = New System.Drawing.Point(129, 24)
        Me.Label5_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_6.Name = "Label5_6"
        Me.Label5_6.Size = New System.Drawing.Size(16, 15)
        Me.Label5_6.TabIndex = 10
        Me.Label5_6.Text = "Y"
        '
        'Label5_5
        '
        Me.Label5_5.AutoSize = True
        Me.Label5_5.Location = New System.Drawing.Point(24, 24)
        Me.Label5_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_5.Name = "Label5_5"
        Me.Label5_5.Size = New System.Drawing.Size(16, 15)
        Me.Label5_5.TabIndex = 9
        Me.Label5_5.Text = "X"
        '
        'GroupBox5_1
        '
        Me.GroupBox5_1.Controls.Add(Me.TextBox5_4)
        Me.GroupBox5_1.Controls.Add(Me.TextBox5_3)
        Me.GroupBox5_1.Controls.Add(Me.TextBox5_2)
        Me.GroupBox5_1.Controls.Add(Me.Label5_4)
        Me.GroupBox5_1.Controls.Add(Me.Label5_3)
        Me.GroupBox5_1.Controls.Add(Me.Label5_2)
        Me.GroupBox5_1.Location = New System.Drawing.Point(594, 51)
        Me.GroupBox5_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5_1.Name = "GroupBox5_1"
        Me.GroupBox5_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5_1.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox5_1.TabIndex = 1
        Me.GroupBox5_1.TabStop = False
        Me.GroupBox5_1.Text = "単位体積重量(kN/m3)"
        '
        'TextBox5_4
        '
        Me.TextBox5_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_4.Location = New System.Drawing.Point(258, 21)
        Me.TextBox5_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_4.Name = "TextBox5_4"
        Me.TextBox5_4.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_4.TabIndex = 2
        '
        'TextBox5_3
        '
        Me.TextBox5_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_3.Location = New System.Drawing.Point(150, 21)
        Me.TextBox5_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_3.Name = "TextBox5_3"
        Me.TextBox5_3.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_3.TabIndex = 1
        '
        'TextBox5_2
        '
        Me.TextBox5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5_2.Location = New System.Drawing.Point(45, 21)
        Me.TextBox5_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_2.Name = "TextBox5_2"
        Me.TextBox5_2.Size = New System.Drawing.Size(57, 22)
        Me.TextBox5_2.TabIndex = 0
        '
        'Label5_4
        '
        Me.Label5_4.AutoSize = True
        Me.Label5_4.Location = New System.Drawing.Point(216, 24)
        Me.Label5_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_4.Name = "Label5_4"
        Me.Label5_4.Size = New System.Drawing.Size(37, 15)
        Me.Label5_4.TabIndex = 8
        Me.Label5_4.Text = "水中"
        '
        'Label5_3
        '
        Me.Label5_3.AutoSize = True
        Me.Label5_3.Location = New System.Drawing.Point(111, 24)
        Me.Label5_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_3.Name = "Label5_3"
        Me.Label5_3.Size = New System.Drawing.Size(37, 15)
        Me.Label5_3.TabIndex = 7
        Me.Label5_3.Text = "湿潤"
        '
        'Label5_2
        '
        Me.Label5_2.AutoSize = True
        Me.Label5_2.Location = New System.Drawing.Point(6, 24)
        Me.Label5_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.Size = New System.Drawing.Size(37, 15)
        Me.Label5_2.TabIndex = 6
        Me.Label5_2.Text = "飽和"
        '
        'TextBox5_1
        '
        Me.TextBox5_1.Location = New System.Drawing.Point(639, 12)
        Me.TextBox5_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5_1.Name = "TextBox5_1"
        Me.TextBox5_1.Size = New System.Drawing.Size(270, 22)
        Me.TextBox5_1.TabIndex = 0
        '
        'Label5_1
        '
        Me.Label5_1.AutoSize = True
        Me.Label5_1.Location = New System.Drawing.Point(597, 15)
        Me.Label5_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.Size = New System.Drawing.Size(37, 15)
        Me.Label5_1.TabIndex = 17
        Me.Label5_1.Text = "名称"
        '
        'PictureBox5_1
        '
        Me.PictureBox5_1.BackColor = System.Drawing.Color.Black
        Me.PictureBox5_1.Image = Global.WindowsApplication1.My.Resources.Resources.底版格納部
        Me.PictureBox5_1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox5_1.Name = "PictureBox5_1"
        Me.PictureBox5_1.Size = New System.Drawing.Size(581, 629)
        Me.PictureBox5_1.TabIndex = 15
        Me.PictureBox5_1.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Label2)
        Me.TabPage6.Controls.Add(Me.Button6_2)
        Me.TabPage6.Controls.Add(Me.Button6_1)
        Me.TabPage6.Controls.Add(Me.ComboBox6_1)
        Me.TabPage6.Controls.Add(Me.GroupBox6_5)
        Me.TabPage6.Controls.Add(Me.GroupBox6_4)
        Me.TabPage6.Controls.Add(Me.GroupBox6_3)
        Me.TabPage6.Controls.Add(Me.GroupBox6_1)
        Me.TabPage6.Controls.Add(Me.GroupBox6_2)
        Me.TabPage6.Controls.Add(Me.Label6_1)
        Me.TabPage6.Controls.Add(Me.PictureBox6_1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(925, 636)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "任意ブロック"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(610, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(227, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "※未登録なら[追加]が必須となります"
        '
        'Button6_2
        '
        Me.Button6_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6_2.Location = New System.Drawing.Point(861, 12)
        Me.Button6_2.Name = "Button6_2"
        Me.Button6_2.Size = New System.Drawing.Size(45, 24)
        Me.Button6_2.TabIndex = 2
        Me.Button6_2.Text = "削除"
        Me.Button6_2.UseVisualStyleBackColor = True
        '
        'Button6_1
        '
        Me.Button6_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6_1.Location = New System.Drawing.Point(816, 12)
        Me.Button6_1.Name = "Button6_1"
        Me.Button6_1.Size = New System.Drawing.Size(45, 24)
        Me.Button6_1.TabIndex = 1
        Me.Button6_1.Text = "追加"
        Me.Button6_1.UseVisualStyleBackColor = True
        '
        'ComboBox6_1
        '
        Me.ComboBox6_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox6_1.FormattingEnabled = True
        Me.ComboBox6_1.Location = New System.Drawing.Point(639, 12)
        Me.ComboBox6_1.Name = "ComboBox6_1"
        Me.ComboBox6_1.Size = New System.Drawing.Size(177, 23)
        Me.ComboBox6_1.TabIndex = 0
        '
        'GroupBox6_5
        '
        Me.GroupBox6_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6_5.Controls.Add(Me.GardeNia_GRIDXY)
        Me.GroupBox6_5.Controls.Add(Me.Label6_9)
        Me.GroupBox6_5.Controls.Add(Me.TextBox6_7)
        Me.GroupBox6_5.Location = New System.Drawing.Point(594, 408)
        Me.GroupBox6_5.Name = "GroupBox6_5"
        Me.GroupBox6_5.Size = New System.Drawing.Size(324, 223)
        Me.GroupBox6_5.TabIndex = 7
        Me.GroupBox6_5.TabStop = False
        Me.GroupBox6_5.Text = "断面設定(m)"
        '
        'GardeNia_GRIDXY
        '
        Me.GardeNia_GRIDXY.GARDENIA_Cell_Col_Flg = True
        Me.GardeNia_GRIDXY.GARDENIA_Cell_EditFlg = True
        Me.GardeNia_GRIDXY.GARDENIA_Cell_MAX_Value = 0
        Me.GardeNia_GRIDXY.GARDENIA_Cell_MIN_Value = 0
        Me.GardeNia_GRIDXY.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeNia_GRIDXY.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeNia_GRIDXY.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeNia_GRIDXY.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeNia_GRIDXY.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeNia_GRIDXY.GARDENIA_EnterFlg = False
        Me.GardeNia_GRIDXY.GARDENIA_GridName = ""
        Me.GardeNia_GRIDXY.GARDENIA_Gyo_CFlg = False
        Me.GardeNia_GRIDXY.GARDENIA_Gyo_Nmax = 0
        Me.GardeNia_GRIDXY.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeNia_GRIDXY.GARDENIA_HelpMsgFlag = False
        Me.GardeNia_GRIDXY.Gardenia_Img_Click_Flg = True
        Me.GardeNia_GRIDXY.GARDENIA_Img_Enb_Change = 0
        Me.GardeNia_GRIDXY.GARDENIA_KeyCmdDelFlg = False
        Me.GardeNia_GRIDXY.GARDENIA_LeaveEv_Flg = 0
        Me.GardeNia_GRIDXY.GARDENIA_LineMenuFlag = False
        Me.GardeNia_GRIDXY.GARDENIA_LineNoFlag = False
        Me.GardeNia_GRIDXY.GARDENIA_ReadOnly_Flg = False
        Me.GardeNia_GRIDXY.GARDENIA_RowCount = 0
        Me.GardeNia_GRIDXY.GARDENIA_SelectCellColor_Flg = False
        Me.GardeNia_GRIDXY.GARDENIA_Txt_Enb_Change = 0
        Me.GardeNia_GRIDXY.AllowUserToAddRows = False
        Me.GardeNia_GRIDXY.AllowUserToDeleteRows = False
        Me.GardeNia_GRIDXY.AllowUserToResizeColumns = False
        Me.GardeNia_GRIDXY.AllowUserToResizeRows = False
        Me.GardeNia_GRIDXY.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRIDXY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GardeNia_GRIDXY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeNia_GRIDXY.DefaultCellStyle = DataGridViewCellStyle2
        Me.GardeNia_GRIDXY.Location = New System.Drawing.Point(12, 18)
        Me.GardeNia_GRIDXY.Margin = New System.Windows.Forms.Padding(4)
        Me.GardeNia_GRIDXY.Name = "GardeNia_GRIDXY"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeNia_GRIDXY.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GardeNia_GRIDXY.RowHeadersWidth = 51
        Me.GardeNia_GRIDXY.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeNia_GRIDXY.RowTemplate.Height = 18
        Me.GardeNia_GRIDXY.ShowCellToolTips = False
        Me.GardeNia_GRIDXY.Size = New System.Drawing.Size(225, 201)
        Me.GardeNia_GRIDXY.TabIndex = 0
        '
        'Label6_9
        '
        Me.Label6_9.AutoSize = True
        Me.Label6_9.Location = New System.Drawing.Point(264, 26)
        Me.Label6_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_9.Name = "Label6_9"
        Me.Label6_9.Size = New System.Drawing.Size(37, 15)
        Me.Label6_9.TabIndex = 18
        Me.Label6_9.Text = "延長"
        '
        'TextBox6_7
        '
        Me.TextBox6_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_7.Location = New System.Drawing.Point(255, 48)
        Me.TextBox6_7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_7.Name = "TextBox6_7"
        Me.TextBox6_7.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_7.TabIndex = 1
        '
        'GroupBox6_4
        '
        Me.GroupBox6_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6_4.Controls.Add(Me.Button6_6)
        Me.GroupBox6_4.Controls.Add(Me.Panel6_1)
        Me.GroupBox6_4.Location = New System.Drawing.Point(594, 349)
        Me.GroupBox6_4.Name = "GroupBox6_4"
        Me.GroupBox6_4.Size = New System.Drawing.Size(323, 57)
        Me.GroupBox6_4.TabIndex = 6
        Me.GroupBox6_4.TabStop = False
        Me.GroupBox6_4.Text = "色設定"
        '
        'Button6_6
        '
        Me.Button6_6.Location = New System.Drawing.Point(240, 21)
        Me.Button6_6.Name = "Button6_6"
        Me.Button6_6.Size = New System.Drawing.Size(75, 24)
        Me.Button6_6.TabIndex = 1
        Me.Button6_6.Text = "設定"
        Me.Button6_6.UseVisualStyleBackColor = True
        '
        'Panel6_1
        '
        Me.Panel6_1.BackColor = System.Drawing.Color.LightGray
        Me.Panel6_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6_1.Location = New System.Drawing.Point(12, 21)
        Me.Panel6_1.Name = "Panel6_1"
        Me.Panel6_1.Size = New System.Drawing.Size(225, 24)
        Me.Panel6_1.TabIndex = 0
        '
        'GroupBox6_3
        '
        Me.GroupBox6_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6_3.Controls.Add(Me.TextBox6_6)
        Me.GroupBox6_3.Controls.Add(Me.Label6_8)
        Me.GroupBox6_3.Controls.Add(Me.TextBox6_5)
        Me.GroupBox6_3.Controls.Add(Me.TextBox6_4)
        Me.GroupBox6_3.Controls.Add(Me.Label6_7)
        Me.GroupBox6_3.Controls.Add(Me.Label6_6)
        Me.GroupBox6_3.Location = New System.Drawing.Point(594, 292)
        Me.GroupBox6_3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_3.Name = "GroupBox6_3"
        Me.GroupBox6_3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_3.Size = New System.Drawing.Size(323, 53)
        Me.GroupBox6_3.TabIndex = 5
        Me.GroupBox6_3.TabStop = False
        Me.GroupBox6_3.Text = "ブロック配置基準(m)"
        '
        'TextBox6_6
        '
        Me.TextBox6_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_6.Location = New System.Drawing.Point(255, 21)
        Me.TextBox6_6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_6.Name = "TextBox6_6"
        Me.TextBox6_6.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_6.TabIndex = 2
        '
        'Label6_8
        '
        Me.Label6_8.AutoSize = True
        Me.Label6_8.Location = New System.Drawing.Point(234, 24)
        Me.Label6_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_8.Name = "Label6_8"
        Me.Label6_8.Size = New System.Drawing.Size(15, 15)
        Me.Label6_8.TabIndex = 12
        Me.Label6_8.Text = "Z"
        '
        'TextBox6_5
        '
        Me.TextBox6_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_5.Location = New System.Drawing.Point(150, 21)
        Me.TextBox6_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_5.Name = "TextBox6_5"
        Me.TextBox6_5.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_5.TabIndex = 1
        '
        'TextBox6_4
        '
        Me.TextBox6_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_4.Location = New System.Drawing.Point(45, 21)
        Me.TextBox6_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_4.Name = "TextBox6_4"
        Me.TextBox6_4.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_4.TabIndex = 0
        '
        'Label6_7
        '
        Me.Label6_7.AutoSize = True
        Me.Label6_7.Location = New System.Drawing.Point(129, 24)
        Me.Label6_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_7.Name = "Label6_7"
        Me.Label6_7.Size = New System.Drawing.Size(16, 15)
        Me.Label6_7.TabIndex = 10
        Me.Label6_7.Text = "Y"
        '
        'Label6_6
        '
        Me.Label6_6.AutoSize = True
        Me.Label6_6.Location = New System.Drawing.Point(24, 24)
        Me.Label6_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_6.Name = "Label6_6"
        Me.Label6_6.Size = New System.Drawing.Size(16, 15)
        Me.Label6_6.TabIndex = 9
        Me.Label6_6.Text = "X"
        '
        'GroupBox6_1
        '
        Me.GroupBox6_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6_1.Controls.Add(Me.Label6_2)
        Me.GroupBox6_1.Controls.Add(Me.RadioButton6_2)
        Me.GroupBox6_1.Controls.Add(Me.RadioButton6_3)
        Me.GroupBox6_1.Controls.Add(Me.RadioButton6_1)
        Me.GroupBox6_1.Location = New System.Drawing.Point(594, 60)
        Me.GroupBox6_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_1.Name = "GroupBox6_1"
        Me.GroupBox6_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_1.Size = New System.Drawing.Size(323, 111)
        Me.GroupBox6_1.TabIndex = 3
        Me.GroupBox6_1.TabStop = False
        Me.GroupBox6_1.Text = "ブロック種別"
        '
        'Label6_2
        '
        Me.Label6_2.AutoSize = True
        Me.Label6_2.ForeColor = System.Drawing.Color.Blue
        Me.Label6_2.Location = New System.Drawing.Point(16, 89)
        Me.Label6_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_2.Name = "Label6_2"
        Me.Label6_2.Size = New System.Drawing.Size(266, 15)
        Me.Label6_2.TabIndex = 7
        Me.Label6_2.Text = "※部分係数自重の係数にも対応しています"
        '
        'RadioButton6_2
        '
        Me.RadioButton6_2.AutoSize = True
        Me.RadioButton6_2.Location = New System.Drawing.Point(19, 42)
        Me.RadioButton6_2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton6_2.Name = "RadioButton6_2"
        Me.RadioButton6_2.Size = New System.Drawing.Size(115, 19)
        Me.RadioButton6_2.TabIndex = 1
        Me.RadioButton6_2.TabStop = True
        Me.RadioButton6_2.Text = "胸壁本体(NC)"
        Me.RadioButton6_2.UseVisualStyleBackColor = True
        '
        'RadioButton6_3
        '
        Me.RadioButton6_3.AutoSize = True
        Me.RadioButton6_3.Location = New System.Drawing.Point(19, 65)
        Me.RadioButton6_3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton6_3.Name = "RadioButton6_3"
        Me.RadioButton6_3.Size = New System.Drawing.Size(122, 19)
        Me.RadioButton6_3.TabIndex = 2
        Me.RadioButton6_3.TabStop = True
        Me.RadioButton6_3.Text = "土ブロック(Sand)"
        Me.RadioButton6_3.UseVisualStyleBackColor = True
        '
        'RadioButton6_1
        '
        Me.RadioButton6_1.AutoSize = True
        Me.RadioButton6_1.Location = New System.Drawing.Point(19, 21)
        Me.RadioButton6_1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton6_1.Name = "RadioButton6_1"
        Me.RadioButton6_1.Size = New System.Drawing.Size(114, 19)
        Me.RadioButton6_1.TabIndex = 0
        Me.RadioButton6_1.TabStop = True
        Me.RadioButton6_1.Text = "胸壁本体(RC)"
        Me.RadioButton6_1.UseVisualStyleBackColor = True
        '
        'GroupBox6_2
        '
        Me.GroupBox6_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6_2.Controls.Add(Me.Button6_3)
        Me.GroupBox6_2.Controls.Add(Me.Button6_5)
        Me.GroupBox6_2.Controls.Add(Me.Button6_4)
        Me.GroupBox6_2.Controls.Add(Me.TextBox6_3)
        Me.GroupBox6_2.Controls.Add(Me.TextBox6_2)
        Me.GroupBox6_2.Controls.Add(Me.TextBox6_1)
        Me.GroupBox6_2.Controls.Add(Me.Label6_5)
        Me.GroupBox6_2.Controls.Add(Me.Label6_4)
        Me.GroupBox6_2.Controls.Add(Me.Label6_3)
        Me.GroupBox6_2.Location = New System.Drawing.Point(594, 179)
        Me.GroupBox6_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_2.Name = "GroupBox6_2"
        Me.GroupBox6_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6_2.Size = New System.Drawing.Size(323, 108)
        Me.GroupBox6_2.TabIndex = 4
        Me.GroupBox6_2.TabStop = False
        Me.GroupBox6_2.Text = "単位体積重量(kN/m3)"
        '
        'Button6_3
        '
        Me.Button6_3.Location = New System.Drawing.Point(184, 20)
        Me.Button6_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6_3.Name = "Button6_3"
        Me.Button6_3.Size = New System.Drawing.Size(125, 28)
        Me.Button6_3.TabIndex = 3
        Me.Button6_3.TabStop = False
        Me.Button6_3.Text = "鉄筋コンクリート"
        Me.Button6_3.UseVisualStyleBackColor = True
        '
        'Button6_5
        '
        Me.Button6_5.Location = New System.Drawing.Point(184, 72)
        Me.Button6_5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6_5.Name = "Button6_5"
        Me.Button6_5.Size = New System.Drawing.Size(125, 28)
        Me.Button6_5.TabIndex = 5
        Me.Button6_5.TabStop = False
        Me.Button6_5.Text = "土ブロック"
        Me.Button6_5.UseVisualStyleBackColor = True
        '
        'Button6_4
        '
        Me.Button6_4.Location = New System.Drawing.Point(184, 46)
        Me.Button6_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6_4.Name = "Button6_4"
        Me.Button6_4.Size = New System.Drawing.Size(125, 28)
        Me.Button6_4.TabIndex = 4
        Me.Button6_4.TabStop = False
        Me.Button6_4.Text = "無筋コンクリート"
        Me.Button6_4.UseVisualStyleBackColor = True
        '
        'TextBox6_3
        '
        Me.TextBox6_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_3.Location = New System.Drawing.Point(97, 76)
        Me.TextBox6_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_3.Name = "TextBox6_3"
        Me.TextBox6_3.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_3.TabIndex = 2
        '
        'TextBox6_2
        '
        Me.TextBox6_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_2.Location = New System.Drawing.Point(97, 50)
        Me.TextBox6_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_2.Name = "TextBox6_2"
        Me.TextBox6_2.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_2.TabIndex = 1
        '
        'TextBox6_1
        '
        Me.TextBox6_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6_1.Location = New System.Drawing.Point(97, 24)
        Me.TextBox6_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6_1.Name = "TextBox6_1"
        Me.TextBox6_1.Size = New System.Drawing.Size(57, 22)
        Me.TextBox6_1.TabIndex = 0
        '
        'Label6_5
        '
        Me.Label6_5.AutoSize = True
        Me.Label6_5.Location = New System.Drawing.Point(51, 79)
        Me.Label6_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_5.Name = "Label6_5"
        Me.Label6_5.Size = New System.Drawing.Size(37, 15)
        Me.Label6_5.TabIndex = 8
        Me.Label6_5.Text = "水中"
        '
        'Label6_4
        '
        Me.Label6_4.AutoSize = True
        Me.Label6_4.Location = New System.Drawing.Point(51, 52)
        Me.Label6_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_4.Name = "Label6_4"
        Me.Label6_4.Size = New System.Drawing.Size(37, 15)
        Me.Label6_4.TabIndex = 7
        Me.Label6_4.Text = "湿潤"
        '
        'Label6_3
        '
        Me.Label6_3.AutoSize = True
        Me.Label6_3.Location = New System.Drawing.Point(51, 26)
        Me.Label6_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_3.Name = "Label6_3"
        Me.Label6_3.Size = New System.Drawing.Size(37, 15)
        Me.Label6_3.TabIndex = 6
        Me.Label6_3.Text = "飽和"
        '
        'Label6_1
        '
        Me.Label6_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6_1.AutoSize = True
        Me.Label6_1.Location = New System.Drawing.Point(597, 15)
        Me.Label6_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6_1.Name = "Label6_1"
        Me.Label6_1.Size = New System.Drawing.Size(37, 15)
        Me.Label6_1.TabIndex = 18
        Me.Label6_1.Text = "名称"
        '
        'PictureBox6_1
        '
        Me.PictureBox6_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6_1.BackColor = System.Drawing.Color.Black
        Me.PictureBox6_1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox6_1.Name = "PictureBox6_1"
        Me.PictureBox6_1.Size = New System.Drawing.Size(581, 629)
        Me.PictureBox6_1.TabIndex = 16
        Me.PictureBox6_1.TabStop = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.Location = New System.Drawing.Point(808, 673)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(114, 24)
        Me.Button_Cancel.TabIndex = 2
        Me.Button_Cancel.Text = "キャンセル"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.Location = New System.Drawing.Point(691, 673)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(114, 24)
        Me.Button_OK.TabIndex = 1
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Label_Help
        '
        Me.Label_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Help.AutoSize = True
        Me.Label_Help.Location = New System.Drawing.Point(15, 676)
        Me.Label_Help.Name = "Label_Help"
        Me.Label_Help.Size = New System.Drawing.Size(62, 15)
        Me.Label_Help.TabIndex = 3
        Me.Label_Help.Text = "メッセージ"
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.ForeColor = System.Drawing.Color.Blue
        Me.Label2_16.Location = New System.Drawing.Point(215, 201)
        Me.Label2_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.Size = New System.Drawing.Size(67, 15)
        Me.Label2_16.TabIndex = 23
        Me.Label2_16.Text = "※計算値"
        '
        'frm3D形状入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(933, 723)
        Me.Controls.Add(Me.Label_Help)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button_OK)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(949, 737)
        Me.Name = "frm3D形状入力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ブロック詳細－3D登録"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1_3.ResumeLayout(False)
        Me.GroupBox1_3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1_2.ResumeLayout(False)
        Me.GroupBox1_2.PerformLayout()
        Me.GroupBox1_1.ResumeLayout(False)
        Me.GroupBox1_1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2_5.ResumeLayout(False)
        Me.GroupBox2_5.PerformLayout()
        Me.GroupBox2_4.ResumeLayout(False)
        Me.GroupBox2_4.PerformLayout()
        Me.GroupBox2_3.ResumeLayout(False)
        Me.GroupBox2_2.ResumeLayout(False)
        Me.GroupBox2_7.ResumeLayout(False)
        Me.GroupBox2_7.PerformLayout()
        Me.GroupBox2_6.ResumeLayout(False)
        Me.GroupBox2_6.PerformLayout()
        Me.GroupBox2_1.ResumeLayout(False)
        Me.GroupBox2_1.PerformLayout()
        CType(Me.PictureBox2_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3_4.ResumeLayout(False)
        Me.GroupBox3_4.PerformLayout()
        Me.GroupBox3_3.ResumeLayout(False)
        Me.GroupBox3_2.ResumeLayout(False)
        Me.GroupBox3_2.PerformLayout()
        Me.GroupBox3_1.ResumeLayout(False)
        Me.GroupBox3_1.PerformLayout()
        CType(Me.PictureBox3_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox4_4.ResumeLayout(False)
        Me.GroupBox4_4.PerformLayout()
        Me.GroupBox4_3.ResumeLayout(False)
        Me.GroupBox4_2.ResumeLayout(False)
        Me.GroupBox4_2.PerformLayout()
        Me.GroupBox4_1.ResumeLayout(False)
        Me.GroupBox4_1.PerformLayout()
        CType(Me.PictureBox4_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox5_4.ResumeLayout(False)
        Me.GroupBox5_4.PerformLayout()
        Me.GroupBox5_3.ResumeLayout(False)
        Me.GroupBox5_2.ResumeLayout(False)
        Me.GroupBox5_2.PerformLayout()
        Me.GroupBox5_1.ResumeLayout(False)
        Me.GroupBox5_1.PerformLayout()
        CType(Me.PictureBox5_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox6_5.ResumeLayout(False)
        Me.GroupBox6_5.PerformLayout()
        CType(Me.GardeNia_GRIDXY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6_4.ResumeLayout(False)
        Me.GroupBox6_3.ResumeLayout(False)
        Me.GroupBox6_3.PerformLayout()
        Me.GroupBox6_1.ResumeLayout(False)
        Me.GroupBox6_1.PerformLayout()
        Me.GroupBox6_2.ResumeLayout(False)
        Me.GroupBox6_2.PerformLayout()
        CType(Me.PictureBox6_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
