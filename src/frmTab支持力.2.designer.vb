Partial Class frmTab支持力
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTab支持力))
        Me.TabControl支持 = New System.Windows.Forms.TabControl()
        Me.TabPage支持力重力式 = New System.Windows.Forms.TabPage()
        Me.GroupBox75 = New System.Windows.Forms.GroupBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.TxtG2DNai = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.TxtG2DGai = New System.Windows.Forms.TextBox()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Label610 = New System.Windows.Forms.Label()
        Me.chkG2DDirect = New System.Windows.Forms.CheckBox()
        Me.GroupNenseiDo = New System.Windows.Forms.GroupBox()
        Me.TxtNendoDL = New System.Windows.Forms.TextBox()
        Me.TxtNendoc = New System.Windows.Forms.TextBox()
        Me.txtNendok = New System.Windows.Forms.TextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.BtnH9 = New System.Windows.Forms.Button()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtD2Gai = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Lblγ3Gai = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Lblγ2Gai = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.txtD1Gai = New System.Windows.Forms.TextBox()
        Me.Lblγ3Nai = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Lblγ2Nai = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.txtD2Nai = New System.Windows.Forms.TextBox()
        Me.txtD1Nai = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.RadioSijiSiki2 = New System.Windows.Forms.RadioButton()
        Me.RadioSijiSiki1 = New System.Windows.Forms.RadioButton()
        Me.RadioSijiSiki0 = New System.Windows.Forms.RadioButton()
        Me.GroupSasituDo = New System.Windows.Forms.GroupBox()
        Me.GroupBox76 = New System.Windows.Forms.GroupBox()
        Me.TxtSijiBeta2 = New System.Windows.Forms.TextBox()
        Me.TxtSijiBeta1 = New System.Windows.Forms.TextBox()
        Me.TxtSijiBeta0 = New System.Windows.Forms.TextBox()
        Me.Label623 = New System.Windows.Forms.Label()
        Me.Label622 = New System.Windows.Forms.Label()
        Me.Label621 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.LblNq = New System.Windows.Forms.Label()
        Me.LblNγ = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Pic重力式支持力 = New System.Windows.Forms.PictureBox()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.TabPage支持力杭式 = New System.Windows.Forms.TabPage()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox中堀工法 = New System.Windows.Forms.GroupBox()
        Me.Panel中堀算定式1 = New System.Windows.Forms.Panel()
        Me.Radio中堀工法H24_1 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H24_0 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H24_2 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H24_3 = New System.Windows.Forms.RadioButton()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Radio中堀工法H24_4 = New System.Windows.Forms.RadioButton()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Radio中堀工法H24_5 = New System.Windows.Forms.RadioButton()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Group中堀算定式用 = New System.Windows.Forms.GroupBox()
        Me.Panel中堀算定式2 = New System.Windows.Forms.Panel()
        Me.Radio中堀工法H29_1 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H29_0 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H29_2 = New System.Windows.Forms.RadioButton()
        Me.Radio中堀工法H29_3 = New System.Windows.Forms.RadioButton()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.Label619 = New System.Windows.Forms.Label()
        Me.GroupN1_2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.RadioSiji_SyumenPtn1 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_SyumenPtn0 = New System.Windows.Forms.RadioButton()
        Me.Pnl中堀工法qu = New System.Windows.Forms.Panel()
        Me.Txtqu_5 = New System.Windows.Forms.TextBox()
        Me.Txtqu_4 = New System.Windows.Forms.TextBox()
        Me.Txtqu_3 = New System.Windows.Forms.TextBox()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.Txtqu_2 = New System.Windows.Forms.TextBox()
        Me.Txtqu_1 = New System.Windows.Forms.TextBox()
        Me.Txtqu_0 = New System.Windows.Forms.TextBox()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.Pnl中堀工法a = New System.Windows.Forms.Panel()
        Me.Txta_5 = New System.Windows.Forms.TextBox()
        Me.Txta_4 = New System.Windows.Forms.TextBox()
        Me.Txta_3 = New System.Windows.Forms.TextBox()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.Txta_2 = New System.Windows.Forms.TextBox()
        Me.Txta_1 = New System.Windows.Forms.TextBox()
        Me.Txta_0 = New System.Windows.Forms.TextBox()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1 = New System.Windows.Forms.GroupBox()
        Me.Label474 = New System.Windows.Forms.Label()
        Me.GroupN1_3 = New System.Windows.Forms.GroupBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.LblDisp打設工法 = New System.Windows.Forms.Label()
        Me.GroupBox支持力杭重量 = New System.Windows.Forms.GroupBox()
        Me.Panel杭重量1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel杭重量0 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.RadioSiji_KuiWAutoSW3 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_KuiWAutoSW2 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_KuiWAutoSW1 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_KuiWAutoSW0 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_KuiWInputSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioSiji_KuiWInputSw1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox打込工法 = New System.Windows.Forms.GroupBox()
        Me.Pnl打設工法N = New System.Windows.Forms.Panel()
        Me.TxtN1_5 = New System.Windows.Forms.TextBox()
        Me.TxtN1_4 = New System.Windows.Forms.TextBox()
        Me.Lbl列6 = New System.Windows.Forms.Label()
        Me.Lbl列5 = New System.Windows.Forms.Label()
        Me.TxtN1_3 = New System.Windows.Forms.TextBox()
        Me.Lbl列4 = New System.Windows.Forms.Label()
        Me.TxtN1_2 = New System.Windows.Forms.TextBox()
        Me.TxtN1_1 = New System.Windows.Forms.TextBox()
        Me.Lbl列3 = New System.Windows.Forms.Label()
        Me.Lbl列2 = New System.Windows.Forms.Label()
        Me.TxtN1_0 = New System.Windows.Forms.TextBox()
        Me.Lbl列1 = New System.Windows.Forms.Label()
        Me.Lbl打設工法N_1 = New System.Windows.Forms.Label()
        Me.Pnl打設工法Alfa = New System.Windows.Forms.Panel()
        Me.TxtHei_3 = New System.Windows.Forms.TextBox()
        Me.TxtHei_5 = New System.Windows.Forms.TextBox()
        Me.TxtHei_4 = New System.Windows.Forms.TextBox()
        Me.TxtHei_0 = New System.Windows.Forms.TextBox()
        Me.Lbl閉塞率2 = New System.Windows.Forms.Label()
        Me.Lbl閉塞率1 = New System.Windows.Forms.Label()
        Me.TxtHei_2 = New System.Windows.Forms.TextBox()
        Me.TxtHei_1 = New System.Windows.Forms.TextBox()
        Me.GroupN1_1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxN1N2Ptn = New System.Windows.Forms.GroupBox()
        Me.RadioN1N2Ptn1 = New System.Windows.Forms.RadioButton()
        Me.RadioN1N2Ptn0 = New System.Windows.Forms.RadioButton()
        Me.Pnl打設工法N2 = New System.Windows.Forms.Panel()
        Me.TxtN2_5 = New System.Windows.Forms.TextBox()
        Me.TxtN2_4 = New System.Windows.Forms.TextBox()
        Me.TxtN2_3 = New System.Windows.Forms.TextBox()
        Me.TxtN2_2 = New System.Windows.Forms.TextBox()
        Me.TxtN2_1 = New System.Windows.Forms.TextBox()
        Me.TxtN2_0 = New System.Windows.Forms.TextBox()
        Me.Lbl打込工法N2 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.TabPage支持力矢板式 = New System.Windows.Forms.TabPage()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.Label698 = New System.Windows.Forms.Label()
        Me.TxtYaitaSijiBeta = New System.Windows.Forms.TextBox()
        Me.Label699 = New System.Windows.Forms.Label()
        Me.TxtYaitaSijiAlfa = New System.Windows.Forms.TextBox()
        Me.Label700 = New System.Windows.Forms.Label()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label701 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Label702 = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.Label703 = New System.Windows.Forms.Label()
        Me.Label685 = New System.Windows.Forms.Label()
        Me.Label697 = New System.Windows.Forms.Label()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.Label696 = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.Label695 = New System.Windows.Forms.Label()
        Me.Label688 = New System.Windows.Forms.Label()
        Me.Label694 = New System.Windows.Forms.Label()
        Me.Label689 = New System.Windows.Forms.Label()
        Me.Label693 = New System.Windows.Forms.Label()
        Me.Label691 = New System.Windows.Forms.Label()
        Me.Label692 = New System.Windows.Forms.Label()
        Me.TabControl支持.SuspendLayout()
        Me.TabPage支持力重力式.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.GroupNenseiDo.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupSasituDo.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Pic重力式支持力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        Me.TabPage支持力杭式.SuspendLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox中堀工法.SuspendLayout()
        Me.Panel中堀算定式1.SuspendLayout()
        Me.Panel中堀算定式2.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.Pnl中堀工法qu.SuspendLayout()
        Me.Pnl中堀工法a.SuspendLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.SuspendLayout()
        Me.GroupBox支持力杭重量.SuspendLayout()
        Me.Panel杭重量1.SuspendLayout()
        Me.Panel杭重量0.SuspendLayout()
        Me.GroupBox打込工法.SuspendLayout()
        Me.Pnl打設工法N.SuspendLayout()
        Me.Pnl打設工法Alfa.SuspendLayout()
        Me.GroupBoxN1N2Ptn.SuspendLayout()
        Me.Pnl打設工法N2.SuspendLayout()
        Me.TabPage支持力矢板式.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl支持
        '
        Me.TabControl支持.Controls.Add(Me.TabPage支持力重力式)
        Me.TabControl支持.Controls.Add(Me.TabPage支持力杭式)
        Me.TabControl支持.Controls.Add(Me.TabPage支持力矢板式)
        Me.TabControl支持.Location = New System.Drawing.Point(25, 24)
        Me.TabControl支持.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl支持.Name = "TabControl支持"
        Me.TabControl支持.SelectedIndex = 0
        Me.TabControl支持.Size = New System.Drawing.Size(1418, 956)
        Me.TabControl支持.TabIndex = 1
        '
        'TabPage支持力重力式
        '
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox75)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupNenseiDo)
        Me.TabPage支持力重力式.Controls.Add(Me.BtnH9)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox39)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox27)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupSasituDo)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox10)
        Me.TabPage支持力重力式.Controls.Add(Me.Pic重力式支持力)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox33)
        Me.TabPage支持力重力式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage支持力重力式.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage支持力重力式.Name = "TabPage支持力重力式"
        Me.TabPage支持力重力式.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage支持力重力式.Size = New System.Drawing.Size(1410, 927)
        Me.TabPage支持力重力式.TabIndex = 0
        Me.TabPage支持力重力式.Text = "重力式"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Label205)
        Me.GroupBox75.Controls.Add(Me.TxtG2DNai)
        Me.GroupBox75.Controls.Add(Me.Label206)
        Me.GroupBox75.Controls.Add(Me.Label207)
        Me.GroupBox75.Controls.Add(Me.Label605)
        Me.GroupBox75.Controls.Add(Me.TxtG2DGai)
        Me.GroupBox75.Controls.Add(Me.Label606)
        Me.GroupBox75.Controls.Add(Me.Label610)
        Me.GroupBox75.Controls.Add(Me.chkG2DDirect)
        Me.GroupBox75.Location = New System.Drawing.Point(11, 480)
        Me.GroupBox75.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Size = New System.Drawing.Size(447, 97)
        Me.GroupBox75.TabIndex = 4
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "許容支持力式中の()外のγ2Dを直接入力する"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label205.Location = New System.Drawing.Point(265, 48)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(61, 15)
        Me.Label205.TabIndex = 23
        Me.Label205.Text = "(kN/m2)"
        '
        'TxtG2DNai
        '
        Me.TxtG2DNai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtG2DNai.Location = New System.Drawing.Point(357, 45)
        Me.TxtG2DNai.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtG2DNai.Name = "TxtG2DNai"
        Me.TxtG2DNai.Size = New System.Drawing.Size(65, 22)
        Me.TxtG2DNai.TabIndex = 1
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label206.Location = New System.Drawing.Point(6, 48)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(44, 15)
        Me.Label206.TabIndex = 21
        Me.Label206.Text = "()内の"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label207.Location = New System.Drawing.Point(47, 48)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(59, 15)
        Me.Label207.TabIndex = 22
        Me.Label207.Text = "γ2×D"
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label605.Location = New System.Drawing.Point(265, 72)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(61, 15)
        Me.Label605.TabIndex = 15
        Me.Label605.Text = "(kN/m2)"
        '
        'TxtG2DGai
        '
        Me.TxtG2DGai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtG2DGai.Location = New System.Drawing.Point(357, 69)
        Me.TxtG2DGai.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtG2DGai.Name = "TxtG2DGai"
        Me.TxtG2DGai.Size = New System.Drawing.Size(65, 22)
        Me.TxtG2DGai.TabIndex = 2
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label606.Location = New System.Drawing.Point(6, 72)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(44, 15)
        Me.Label606.TabIndex = 11
        Me.Label606.Text = "()外の"
        '
        'Label610
        '
        Me.Label610.AutoSize = True
        Me.Label610.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label610.ForeColor = System.Drawing.Color.Magenta
        Me.Label610.Location = New System.Drawing.Point(47, 73)
        Me.Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(59, 15)
        Me.Label610.TabIndex = 13
        Me.Label610.Text = "γ2×D"
        '
        'chkG2DDirect
        '
        Me.chkG2DDirect.AutoSize = True
        Me.chkG2DDirect.Location = New System.Drawing.Point(12, 24)
        Me.chkG2DDirect.Margin = New System.Windows.Forms.Padding(4)
        Me.chkG2DDirect.Name = "chkG2DDirect"
        Me.chkG2DDirect.Size = New System.Drawing.Size(163, 19)
        Me.chkG2DDirect.TabIndex = 0
        Me.chkG2DDirect.Text = "直接入力を有効にする"
        Me.chkG2DDirect.UseVisualStyleBackColor = True
        '
        'GroupNenseiDo
        '
        Me.GroupNenseiDo.Controls.Add(Me.TxtNendoDL)
        Me.GroupNenseiDo.Controls.Add(Me.TxtNendoc)
        Me.GroupNenseiDo.Controls.Add(Me.txtNendok)
        Me.GroupNenseiDo.Controls.Add(Me.Label252)
        Me.GroupNenseiDo.Controls.Add(Me.Label251)
        Me.GroupNenseiDo.Controls.Add(Me.Label250)
        Me.GroupNenseiDo.Controls.Add(Me.Label249)
        Me.GroupNenseiDo.Controls.Add(Me.Label248)
        Me.GroupNenseiDo.Location = New System.Drawing.Point(505, 278)
        Me.GroupNenseiDo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupNenseiDo.Name = "GroupNenseiDo"
        Me.GroupNenseiDo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupNenseiDo.Size = New System.Drawing.Size(447, 97)
        Me.GroupNenseiDo.TabIndex = 3
        Me.GroupNenseiDo.TabStop = False
        Me.GroupNenseiDo.Text = "地盤－粘性土"
        '
        'TxtNendoDL
        '
        Me.TxtNendoDL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNendoDL.Location = New System.Drawing.Point(357, 69)
        Me.TxtNendoDL.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNendoDL.Name = "TxtNendoDL"
        Me.TxtNendoDL.Size = New System.Drawing.Size(65, 22)
        Me.TxtNendoDL.TabIndex = 8
        '
        'TxtNendoc
        '
        Me.TxtNendoc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNendoc.Location = New System.Drawing.Point(357, 45)
        Me.TxtNendoc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNendoc.Name = "TxtNendoc"
        Me.TxtNendoc.Size = New System.Drawing.Size(65, 22)
        Me.TxtNendoc.TabIndex = 7
        '
        'txtNendok
        '
        Me.txtNendok.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNendok.Location = New System.Drawing.Point(357, 21)
        Me.txtNendok.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNendok.Name = "txtNendok"
        Me.txtNendok.Size = New System.Drawing.Size(65, 22)
        Me.txtNendok.TabIndex = 6
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(12, 72)
        Me.Label252.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(158, 15)
        Me.Label252.TabIndex = 5
        Me.Label252.Text = "粘着力基準高(標高)(m)"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(180, 48)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(74, 15)
        Me.Label251.TabIndex = 4
        Me.Label251.Text = "c (kN/m2)"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(181, 24)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(73, 15)
        Me.Label250.TabIndex = 3
        Me.Label250.Text = "k (kN/m3)"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(12, 48)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(109, 15)
        Me.Label249.TabIndex = 1
        Me.Label249.Text = "基準高の粘着力"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(12, 24)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(67, 15)
        Me.Label248.TabIndex = 0
        Me.Label248.Text = "粘着勾配"
        '
        'BtnH9
        '
        Me.BtnH9.Image = CType(resources.GetObject("BtnH9.Image"), System.Drawing.Image)
        Me.BtnH9.Location = New System.Drawing.Point(1004, 1)
        Me.BtnH9.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnH9.Name = "BtnH9"
        Me.BtnH9.Size = New System.Drawing.Size(32, 30)
        Me.BtnH9.TabIndex = 286
        Me.BtnH9.TabStop = False
        Me.BtnH9.Tag = "35"
        Me.BtnH9.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label163)
        Me.GroupBox39.Controls.Add(Me.Label22)
        Me.GroupBox39.Controls.Add(Me.Label21)
        Me.GroupBox39.Controls.Add(Me.txtD2Gai)
        Me.GroupBox39.Controls.Add(Me.Label160)
        Me.GroupBox39.Controls.Add(Me.Label157)
        Me.GroupBox39.Controls.Add(Me.Label203)
        Me.GroupBox39.Controls.Add(Me.Lblγ3Gai)
        Me.GroupBox39.Controls.Add(Me.Label197)
        Me.GroupBox39.Controls.Add(Me.Lblγ2Gai)
        Me.GroupBox39.Controls.Add(Me.Label202)
        Me.GroupBox39.Controls.Add(Me.txtD1Gai)
        Me.GroupBox39.Controls.Add(Me.Lblγ3Nai)
        Me.GroupBox39.Controls.Add(Me.Label158)
        Me.GroupBox39.Controls.Add(Me.Lblγ2Nai)
        Me.GroupBox39.Controls.Add(Me.Label153)
        Me.GroupBox39.Controls.Add(Me.Label156)
        Me.GroupBox39.Controls.Add(Me.Label155)
        Me.GroupBox39.Controls.Add(Me.Label140)
        Me.GroupBox39.Controls.Add(Me.txtD2Nai)
        Me.GroupBox39.Controls.Add(Me.txtD1Nai)
        Me.GroupBox39.Controls.Add(Me.Label141)
        Me.GroupBox39.Controls.Add(Me.Label154)
        Me.GroupBox39.Controls.Add(Me.Label200)
        Me.GroupBox39.Controls.Add(Me.Label161)
        Me.GroupBox39.Controls.Add(Me.Label176)
        Me.GroupBox39.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Size = New System.Drawing.Size(447, 94)
        Me.GroupBox39.TabIndex = 0
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "許容支持力式中のγ2D"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(311, 72)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(103, 15)
        Me.Label163.TabIndex = 16
        Me.Label163.Text = "D2:土被り厚(m)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(311, 48)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 15)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "D2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(160, 48)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 15)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "D1"
        '
        'txtD2Gai
        '
        Me.txtD2Gai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtD2Gai.Location = New System.Drawing.Point(339, 44)
        Me.txtD2Gai.Margin = New System.Windows.Forms.Padding(4)
        Me.txtD2Gai.Name = "txtD2Gai"
        Me.txtD2Gai.Size = New System.Drawing.Size(60, 22)
        Me.txtD2Gai.TabIndex = 3
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label160.Location = New System.Drawing.Point(9, 48)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(44, 15)
        Me.Label160.TabIndex = 7
        Me.Label160.Text = "()外の"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label157.Location = New System.Drawing.Point(9, 24)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(44, 15)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = "()内の"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(161, 72)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(119, 15)
        Me.Label203.TabIndex = 15
        Me.Label203.Text = "D1:基礎材厚さ(m)"
        '
        'Lblγ3Gai
        '
        Me.Lblγ3Gai.AutoSize = True
        Me.Lblγ3Gai.Location = New System.Drawing.Point(267, 46)
        Me.Lblγ3Gai.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblγ3Gai.Name = "Lblγ3Gai"
        Me.Lblγ3Gai.Size = New System.Drawing.Size(30, 15)
        Me.Lblγ3Gai.TabIndex = 12
        Me.Lblγ3Gai.Text = "γ3"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(248, 48)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(22, 15)
        Me.Label197.TabIndex = 2
        Me.Label197.Text = "＋"
        '
        'Lblγ2Gai
        '
        Me.Lblγ2Gai.AutoSize = True
        Me.Lblγ2Gai.Location = New System.Drawing.Point(112, 48)
        Me.Lblγ2Gai.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblγ2Gai.Name = "Lblγ2Gai"
        Me.Lblγ2Gai.Size = New System.Drawing.Size(30, 15)
        Me.Lblγ2Gai.TabIndex = 9
        Me.Lblγ2Gai.Text = "γ2"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(93, 48)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(15, 15)
        Me.Label202.TabIndex = 8
        Me.Label202.Text = "="
        '
        'txtD1Gai
        '
        Me.txtD1Gai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtD1Gai.Location = New System.Drawing.Point(185, 44)
        Me.txtD1Gai.Margin = New System.Windows.Forms.Padding(4)
        Me.txtD1Gai.Name = "txtD1Gai"
        Me.txtD1Gai.Size = New System.Drawing.Size(60, 22)
        Me.txtD1Gai.TabIndex = 2
        Me.txtD1Gai.Text = "999.999"
        '
        'Lblγ3Nai
        '
        Me.Lblγ3Nai.AutoSize = True
        Me.Lblγ3Nai.Location = New System.Drawing.Point(267, 24)
        Me.Lblγ3Nai.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblγ3Nai.Name = "Lblγ3Nai"
        Me.Lblγ3Nai.Size = New System.Drawing.Size(30, 15)
        Me.Lblγ3Nai.TabIndex = 5
        Me.Lblγ3Nai.Text = "γ3"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(248, 24)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(22, 15)
        Me.Label158.TabIndex = 4
        Me.Label158.Text = "＋"
        '
        'Lblγ2Nai
        '
        Me.Lblγ2Nai.AutoSize = True
        Me.Lblγ2Nai.Location = New System.Drawing.Point(112, 24)
        Me.Lblγ2Nai.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblγ2Nai.Name = "Lblγ2Nai"
        Me.Lblγ2Nai.Size = New System.Drawing.Size(30, 15)
        Me.Lblγ2Nai.TabIndex = 2
        Me.Lblγ2Nai.Text = "γ2"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(93, 24)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(15, 15)
        Me.Label153.TabIndex = 1
        Me.Label153.Text = "="
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Magenta
        Me.Label156.Location = New System.Drawing.Point(51, 48)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(43, 15)
        Me.Label156.TabIndex = 9
        Me.Label156.Text = "γ2D"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label155.Location = New System.Drawing.Point(51, 24)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(43, 15)
        Me.Label155.TabIndex = 8
        Me.Label155.Text = "γ2D"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(160, 24)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(25, 15)
        Me.Label140.TabIndex = 3
        Me.Label140.Text = "D1"
        '
        'txtD2Nai
        '
        Me.txtD2Nai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtD2Nai.Location = New System.Drawing.Point(339, 21)
        Me.txtD2Nai.Margin = New System.Windows.Forms.Padding(4)
        Me.txtD2Nai.Name = "txtD2Nai"
        Me.txtD2Nai.Size = New System.Drawing.Size(60, 22)
        Me.txtD2Nai.TabIndex = 1
        '
        'txtD1Nai
        '
        Me.txtD1Nai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtD1Nai.Location = New System.Drawing.Point(185, 21)
        Me.txtD1Nai.Margin = New System.Windows.Forms.Padding(4)
        Me.txtD1Nai.Name = "txtD1Nai"
        Me.txtD1Nai.Size = New System.Drawing.Size(60, 22)
        Me.txtD1Nai.TabIndex = 0
        Me.txtD1Nai.Text = "999.999"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(311, 24)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(25, 15)
        Me.Label141.TabIndex = 3
        Me.Label141.Text = "D2"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(140, 24)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(22, 15)
        Me.Label154.TabIndex = 1
        Me.Label154.Text = "×"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(140, 48)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(22, 15)
        Me.Label200.TabIndex = 7
        Me.Label200.Text = "×"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(292, 24)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(22, 15)
        Me.Label161.TabIndex = 4
        Me.Label161.Text = "×"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(292, 48)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(22, 15)
        Me.Label176.TabIndex = 10
        Me.Label176.Text = "×"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki2)
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki1)
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki0)
        Me.GroupBox27.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(447, 51)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "許容支持力の計算式に使う基準"
        '
        'RadioSijiSiki2
        '
        Me.RadioSijiSiki2.AutoSize = True
        Me.RadioSijiSiki2.Location = New System.Drawing.Point(272, 24)
        Me.RadioSijiSiki2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSijiSiki2.Name = "RadioSijiSiki2"
        Me.RadioSijiSiki2.Size = New System.Drawing.Size(166, 19)
        Me.RadioSijiSiki2.TabIndex = 2
        Me.RadioSijiSiki2.TabStop = True
        Me.RadioSijiSiki2.Text = "港湾H19(部分係数法)"
        Me.RadioSijiSiki2.UseVisualStyleBackColor = True
        '
        'RadioSijiSiki1
        '
        Me.RadioSijiSiki1.AutoSize = True
        Me.RadioSijiSiki1.Location = New System.Drawing.Point(123, 24)
        Me.RadioSijiSiki1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSijiSiki1.Name = "RadioSijiSiki1"
        Me.RadioSijiSiki1.Size = New System.Drawing.Size(145, 19)
        Me.RadioSijiSiki1.TabIndex = 1
        Me.RadioSijiSiki1.TabStop = True
        Me.RadioSijiSiki1.Text = "港湾H19/港湾H30"
        Me.RadioSijiSiki1.UseVisualStyleBackColor = True
        '
        'RadioSijiSiki0
        '
        Me.RadioSijiSiki0.AutoSize = True
        Me.RadioSijiSiki0.Location = New System.Drawing.Point(12, 24)
        Me.RadioSijiSiki0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSijiSiki0.Name = "RadioSijiSiki0"
        Me.RadioSijiSiki0.Size = New System.Drawing.Size(108, 19)
        Me.RadioSijiSiki0.TabIndex = 0
        Me.RadioSijiSiki0.TabStop = True
        Me.RadioSijiSiki0.Text = "漁港/旧港湾"
        Me.RadioSijiSiki0.UseVisualStyleBackColor = True
        '
        'GroupSasituDo
        '
        Me.GroupSasituDo.Controls.Add(Me.GroupBox76)
        Me.GroupSasituDo.Controls.Add(Me.Panel16)
        Me.GroupSasituDo.Controls.Add(Me.GroupBox40)
        Me.GroupSasituDo.Location = New System.Drawing.Point(11, 168)
        Me.GroupSasituDo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupSasituDo.Name = "GroupSasituDo"
        Me.GroupSasituDo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupSasituDo.Size = New System.Drawing.Size(447, 311)
        Me.GroupSasituDo.TabIndex = 2
        Me.GroupSasituDo.TabStop = False
        Me.GroupSasituDo.Text = "地盤－砂質土"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.TxtSijiBeta2)
        Me.GroupBox76.Controls.Add(Me.TxtSijiBeta1)
        Me.GroupBox76.Controls.Add(Me.TxtSijiBeta0)
        Me.GroupBox76.Controls.Add(Me.Label623)
        Me.GroupBox76.Controls.Add(Me.Label622)
        Me.GroupBox76.Controls.Add(Me.Label621)
        Me.GroupBox76.Location = New System.Drawing.Point(7, 204)
        Me.GroupBox76.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Size = New System.Drawing.Size(424, 97)
        Me.GroupBox76.TabIndex = 287
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "形状係数β"
        '
        'TxtSijiBeta2
        '
        Me.TxtSijiBeta2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSijiBeta2.Location = New System.Drawing.Point(351, 69)
        Me.TxtSijiBeta2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSijiBeta2.Name = "TxtSijiBeta2"
        Me.TxtSijiBeta2.Size = New System.Drawing.Size(65, 22)
        Me.TxtSijiBeta2.TabIndex = 7
        '
        'TxtSijiBeta1
        '
        Me.TxtSijiBeta1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSijiBeta1.Location = New System.Drawing.Point(351, 45)
        Me.TxtSijiBeta1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSijiBeta1.Name = "TxtSijiBeta1"
        Me.TxtSijiBeta1.Size = New System.Drawing.Size(65, 22)
        Me.TxtSijiBeta1.TabIndex = 6
        '
        'TxtSijiBeta0
        '
        Me.TxtSijiBeta0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSijiBeta0.Location = New System.Drawing.Point(351, 21)
        Me.TxtSijiBeta0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSijiBeta0.Name = "TxtSijiBeta0"
        Me.TxtSijiBeta0.Size = New System.Drawing.Size(65, 22)
        Me.TxtSijiBeta0.TabIndex = 5
        '
        'Label623
        '
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(12, 72)
        Me.Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(148, 15)
        Me.Label623.TabIndex = 4
        Me.Label623.Text = "港湾H19(部分係数法)"
        '
        'Label622
        '
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(12, 48)
        Me.Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(127, 15)
        Me.Label622.TabIndex = 3
        Me.Label622.Text = "港湾H19/港湾H30"
        '
        'Label621
        '
        Me.Label621.AutoSize = True
        Me.Label621.Location = New System.Drawing.Point(12, 24)
        Me.Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(90, 15)
        Me.Label621.TabIndex = 2
        Me.Label621.Text = "漁港/旧港湾"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.GroupBox2)
        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Controls.Add(Me.TextBox7)
        Me.Panel16.Location = New System.Drawing.Point(7, 82)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(432, 118)
        Me.Panel16.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label128)
        Me.GroupBox2.Controls.Add(Me.Label132)
        Me.GroupBox2.Controls.Add(Me.LblNq)
        Me.GroupBox2.Controls.Add(Me.LblNγ)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.RadioButton28)
        Me.GroupBox2.Controls.Add(Me.RadioButton27)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 38)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(420, 76)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "支持力係数Nγ,Nq"
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.Location = New System.Drawing.Point(235, 50)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(57, 15)
        Me.Label128.TabIndex = 5
        Me.Label128.Text = "333.333"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(235, 26)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(57, 15)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "888.888"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNq
        '
        Me.LblNq.AutoSize = True
        Me.LblNq.Location = New System.Drawing.Point(203, 50)
        Me.LblNq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNq.Name = "LblNq"
        Me.LblNq.Size = New System.Drawing.Size(24, 15)
        Me.LblNq.TabIndex = 3
        Me.LblNq.Text = "Nq"
        '
        'LblNγ
        '
        Me.LblNγ.AutoSize = True
        Me.LblNγ.Location = New System.Drawing.Point(203, 26)
        Me.LblNγ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNγ.Name = "LblNγ"
        Me.LblNγ.Size = New System.Drawing.Size(32, 15)
        Me.LblNγ.TabIndex = 2
        Me.LblNγ.Text = "Nγ"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(299, 21)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(39, 48)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(7, 48)
        Me.RadioButton28.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(162, 19)
        Me.RadioButton28.TabIndex = 1
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "港湾基準(計算式から)"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(7, 24)
        Me.RadioButton27.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(183, 19)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "漁港基準(グラフ読み込み)"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(346, 47)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(65, 22)
        Me.TextBox10.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(346, 23)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(65, 22)
        Me.TextBox9.TabIndex = 7
        Me.TextBox9.Text = "999.9999"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 12)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "支持層の内部摩擦角φ(度)"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(350, 9)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(65, 22)
        Me.TextBox7.TabIndex = 1
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label169)
        Me.GroupBox40.Controls.Add(Me.Label168)
        Me.GroupBox40.Controls.Add(Me.RadioButton11)
        Me.GroupBox40.Controls.Add(Me.RadioButton10)
        Me.GroupBox40.Location = New System.Drawing.Point(11, 24)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(420, 52)
        Me.GroupBox40.TabIndex = 0
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "支持層の天端高及び反力計算に使用するD1"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Magenta
        Me.Label169.Location = New System.Drawing.Point(275, 25)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(21, 12)
        Me.Label169.TabIndex = 3
        Me.Label169.Text = "D1"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label168.Location = New System.Drawing.Point(71, 25)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(21, 12)
        Me.Label168.TabIndex = 1
        Me.Label168.Text = "D1"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(209, 22)
        Me.RadioButton11.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(62, 19)
        Me.RadioButton11.TabIndex = 2
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "()外の"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(7, 22)
        Me.RadioButton10.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(62, 19)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "()内の"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button14)
        Me.GroupBox10.Location = New System.Drawing.Point(695, 425)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(173, 90)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "単位体積重量(kN/m3)"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(37, 36)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(96, 29)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "詳細"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Pic重力式支持力
        '
        Me.Pic重力式支持力.BackColor = System.Drawing.Color.Black
        Me.Pic重力式支持力.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic重力式支持力.Location = New System.Drawing.Point(463, 12)
        Me.Pic重力式支持力.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic重力式支持力.Name = "Pic重力式支持力"
        Me.Pic重力式支持力.Size = New System.Drawing.Size(405, 405)
        Me.Pic重力式支持力.TabIndex = 99
        Me.Pic重力式支持力.TabStop = False
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Button13)
        Me.GroupBox33.Controls.Add(Me.RadioButton61)
        Me.GroupBox33.Controls.Add(Me.RadioButton29)
        Me.GroupBox33.Location = New System.Drawing.Point(466, 425)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Size = New System.Drawing.Size(221, 90)
        Me.GroupBox33.TabIndex = 5
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "水位"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(113, 43)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(96, 28)
        Me.Button13.TabIndex = 2
        Me.Button13.Text = "詳細"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(12, 48)
        Me.RadioButton61.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(85, 19)
        Me.RadioButton61.TabIndex = 1
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Text = "手動設定"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton29.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(196, 19)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "自動計算(陸側水位を採用)"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'TabPage支持力杭式
        '
        Me.TabPage支持力杭式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox中堀工法)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1)
        Me.TabPage支持力杭式.Controls.Add(Me.Label185)
        Me.TabPage支持力杭式.Controls.Add(Me.LblDisp打設工法)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox支持力杭重量)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox打込工法)
        Me.TabPage支持力杭式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage支持力杭式.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage支持力杭式.Name = "TabPage支持力杭式"
        Me.TabPage支持力杭式.Size = New System.Drawing.Size(1410, 927)
        Me.TabPage支持力杭式.TabIndex = 1
        Me.TabPage支持力杭式.Text = "杭式/矢板式(鋼管矢板)"
        '
        'GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2
        '
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Controls.Add(Me.Label1)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Controls.Add(Me.GroupBox3)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Location = New System.Drawing.Point(793, 644)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Name = "GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2"
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Size = New System.Drawing.Size(765, 252)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.TabIndex = 16
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.TabStop = False
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.Text = "ジャイロプレス(回転切削圧入)工法"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(303, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "ジャイロプレス(回転切削圧入)工法     [qd=4500]"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 70)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(421, 160)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "適用範囲"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(339, 125)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "土木学会"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(53, 125)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 15)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "に関する技術評価 報告書"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 101)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(392, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "参照：回転切削圧入工法(ジャイロプレス工法)の設計法・施工法"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(11, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 22)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "杭径(mm)"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(11, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(180, 22)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "支持層への最小根入れ長"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(11, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 22)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "支持層地盤の判断基準"
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(190, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(208, 22)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "N値≧40の砂質土・礫質土"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(190, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(208, 22)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "600～1000"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(190, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(208, 22)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "杭径の1倍程度"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "杭径 "
        '
        'GroupBox中堀工法
        '
        Me.GroupBox中堀工法.Controls.Add(Me.Panel中堀算定式1)
        Me.GroupBox中堀工法.Controls.Add(Me.Group中堀算定式用)
        Me.GroupBox中堀工法.Controls.Add(Me.Panel中堀算定式2)
        Me.GroupBox中堀工法.Controls.Add(Me.GroupN1_2)
        Me.GroupBox中堀工法.Controls.Add(Me.GroupBox71)
        Me.GroupBox中堀工法.Controls.Add(Me.Pnl中堀工法qu)
        Me.GroupBox中堀工法.Controls.Add(Me.Pnl中堀工法a)
        Me.GroupBox中堀工法.Location = New System.Drawing.Point(12, 352)
        Me.GroupBox中堀工法.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox中堀工法.Name = "GroupBox中堀工法"
        Me.GroupBox中堀工法.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox中堀工法.Size = New System.Drawing.Size(773, 495)
        Me.GroupBox中堀工法.TabIndex = 1
        Me.GroupBox中堀工法.TabStop = False
        Me.GroupBox中堀工法.Text = "杭先端の極限支持力度qd（ｋN/m2)の推定式"
        '
        'Panel中堀算定式1
        '
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_1)
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_0)
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_2)
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_3)
        Me.Panel中堀算定式1.Controls.Add(Me.Label403)
        Me.Panel中堀算定式1.Controls.Add(Me.Label408)
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_4)
        Me.Panel中堀算定式1.Controls.Add(Me.Label407)
        Me.Panel中堀算定式1.Controls.Add(Me.Radio中堀工法H24_5)
        Me.Panel中堀算定式1.Controls.Add(Me.Label406)
        Me.Panel中堀算定式1.Controls.Add(Me.Label404)
        Me.Panel中堀算定式1.Controls.Add(Me.Label405)
        Me.Panel中堀算定式1.Location = New System.Drawing.Point(32, 90)
        Me.Panel中堀算定式1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel中堀算定式1.Name = "Panel中堀算定式1"
        Me.Panel中堀算定式1.Size = New System.Drawing.Size(437, 189)
        Me.Panel中堀算定式1.TabIndex = 10
        '
        'Radio中堀工法H24_1
        '
        Me.Radio中堀工法H24_1.AutoSize = True
        Me.Radio中堀工法H24_1.Location = New System.Drawing.Point(8, 39)
        Me.Radio中堀工法H24_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_1.Name = "Radio中堀工法H24_1"
        Me.Radio中堀工法H24_1.Size = New System.Drawing.Size(260, 19)
        Me.Radio中堀工法H24_1.TabIndex = 1
        Me.Radio中堀工法H24_1.TabStop = True
        Me.Radio中堀工法H24_1.Tag = "1"
        Me.Radio中堀工法H24_1.Text = "セメントミルク噴出攪拌方式(先端砂層)"
        Me.Radio中堀工法H24_1.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H24_0
        '
        Me.Radio中堀工法H24_0.AutoSize = True
        Me.Radio中堀工法H24_0.Location = New System.Drawing.Point(8, 14)
        Me.Radio中堀工法H24_0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_0.Name = "Radio中堀工法H24_0"
        Me.Radio中堀工法H24_0.Size = New System.Drawing.Size(115, 19)
        Me.Radio中堀工法H24_0.TabIndex = 0
        Me.Radio中堀工法H24_0.TabStop = True
        Me.Radio中堀工法H24_0.Tag = "0"
        Me.Radio中堀工法H24_0.Text = "最終打撃方式"
        Me.Radio中堀工法H24_0.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H24_2
        '
        Me.Radio中堀工法H24_2.AutoSize = True
        Me.Radio中堀工法H24_2.Location = New System.Drawing.Point(8, 65)
        Me.Radio中堀工法H24_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_2.Name = "Radio中堀工法H24_2"
        Me.Radio中堀工法H24_2.Size = New System.Drawing.Size(275, 19)
        Me.Radio中堀工法H24_2.TabIndex = 2
        Me.Radio中堀工法H24_2.TabStop = True
        Me.Radio中堀工法H24_2.Tag = "2"
        Me.Radio中堀工法H24_2.Text = "セメントミルク噴出攪拌方式(先端砂礫層)"
        Me.Radio中堀工法H24_2.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H24_3
        '
        Me.Radio中堀工法H24_3.AutoSize = True
        Me.Radio中堀工法H24_3.Location = New System.Drawing.Point(8, 92)
        Me.Radio中堀工法H24_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_3.Name = "Radio中堀工法H24_3"
        Me.Radio中堀工法H24_3.Size = New System.Drawing.Size(260, 19)
        Me.Radio中堀工法H24_3.TabIndex = 3
        Me.Radio中堀工法H24_3.TabStop = True
        Me.Radio中堀工法H24_3.Tag = "3"
        Me.Radio中堀工法H24_3.Text = "コンクリート打設方式(砂礫層及び砂層)"
        Me.Radio中堀工法H24_3.UseVisualStyleBackColor = True
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(313, 16)
        Me.Label403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(103, 15)
        Me.Label403.TabIndex = 0
        Me.Label403.Text = "[qd=300/5N･a]"
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(313, 151)
        Me.Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(62, 15)
        Me.Label408.TabIndex = 4
        Me.Label408.Text = "[qd=3qu]"
        '
        'Radio中堀工法H24_4
        '
        Me.Radio中堀工法H24_4.AutoSize = True
        Me.Radio中堀工法H24_4.Location = New System.Drawing.Point(8, 121)
        Me.Radio中堀工法H24_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_4.Name = "Radio中堀工法H24_4"
        Me.Radio中堀工法H24_4.Size = New System.Drawing.Size(246, 19)
        Me.Radio中堀工法H24_4.TabIndex = 4
        Me.Radio中堀工法H24_4.TabStop = True
        Me.Radio中堀工法H24_4.Tag = "4"
        Me.Radio中堀工法H24_4.Text = "コンクリート打設方式(良質な砂礫層)"
        Me.Radio中堀工法H24_4.UseVisualStyleBackColor = True
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(313, 124)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(71, 15)
        Me.Label407.TabIndex = 3
        Me.Label407.Text = "[qd=5000]"
        '
        'Radio中堀工法H24_5
        '
        Me.Radio中堀工法H24_5.AutoSize = True
        Me.Radio中堀工法H24_5.Location = New System.Drawing.Point(8, 149)
        Me.Radio中堀工法H24_5.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H24_5.Name = "Radio中堀工法H24_5"
        Me.Radio中堀工法H24_5.Size = New System.Drawing.Size(248, 19)
        Me.Radio中堀工法H24_5.TabIndex = 5
        Me.Radio中堀工法H24_5.TabStop = True
        Me.Radio中堀工法H24_5.Tag = "5"
        Me.Radio中堀工法H24_5.Text = "コンクリート打設方式(硬質粘性土層)"
        Me.Radio中堀工法H24_5.UseVisualStyleBackColor = True
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(313, 95)
        Me.Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(71, 15)
        Me.Label406.TabIndex = 2
        Me.Label406.Text = "[qd=3000]"
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(313, 41)
        Me.Label404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(73, 15)
        Me.Label404.TabIndex = 0
        Me.Label404.Text = "[qd=150N]"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(313, 68)
        Me.Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(73, 15)
        Me.Label405.TabIndex = 1
        Me.Label405.Text = "[qd=200N]"
        '
        'Group中堀算定式用
        '
        Me.Group中堀算定式用.Location = New System.Drawing.Point(31, 32)
        Me.Group中堀算定式用.Margin = New System.Windows.Forms.Padding(4)
        Me.Group中堀算定式用.Name = "Group中堀算定式用"
        Me.Group中堀算定式用.Padding = New System.Windows.Forms.Padding(4)
        Me.Group中堀算定式用.Size = New System.Drawing.Size(233, 40)
        Me.Group中堀算定式用.TabIndex = 12
        Me.Group中堀算定式用.TabStop = False
        Me.Group中堀算定式用.Text = "中堀工法推定式用"
        Me.Group中堀算定式用.Visible = False
        '
        'Panel中堀算定式2
        '
        Me.Panel中堀算定式2.Controls.Add(Me.Radio中堀工法H29_1)
        Me.Panel中堀算定式2.Controls.Add(Me.Radio中堀工法H29_0)
        Me.Panel中堀算定式2.Controls.Add(Me.Radio中堀工法H29_2)
        Me.Panel中堀算定式2.Controls.Add(Me.Radio中堀工法H29_3)
        Me.Panel中堀算定式2.Controls.Add(Me.Label614)
        Me.Panel中堀算定式2.Controls.Add(Me.Label617)
        Me.Panel中堀算定式2.Controls.Add(Me.Label618)
        Me.Panel中堀算定式2.Controls.Add(Me.Label619)
        Me.Panel中堀算定式2.Location = New System.Drawing.Point(328, 42)
        Me.Panel中堀算定式2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel中堀算定式2.Name = "Panel中堀算定式2"
        Me.Panel中堀算定式2.Size = New System.Drawing.Size(437, 189)
        Me.Panel中堀算定式2.TabIndex = 11
        '
        'Radio中堀工法H29_1
        '
        Me.Radio中堀工法H29_1.AutoSize = True
        Me.Radio中堀工法H29_1.Location = New System.Drawing.Point(8, 39)
        Me.Radio中堀工法H29_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H29_1.Name = "Radio中堀工法H29_1"
        Me.Radio中堀工法H29_1.Size = New System.Drawing.Size(257, 19)
        Me.Radio中堀工法H29_1.TabIndex = 1
        Me.Radio中堀工法H29_1.TabStop = True
        Me.Radio中堀工法H29_1.Tag = "1"
        Me.Radio中堀工法H29_1.Text = "最終打撃方式(先端砂層及び砂礫層)"
        Me.Radio中堀工法H29_1.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H29_0
        '
        Me.Radio中堀工法H29_0.AutoSize = True
        Me.Radio中堀工法H29_0.Location = New System.Drawing.Point(8, 14)
        Me.Radio中堀工法H29_0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H29_0.Name = "Radio中堀工法H29_0"
        Me.Radio中堀工法H29_0.Size = New System.Drawing.Size(215, 19)
        Me.Radio中堀工法H29_0.TabIndex = 0
        Me.Radio中堀工法H29_0.TabStop = True
        Me.Radio中堀工法H29_0.Tag = "0"
        Me.Radio中堀工法H29_0.Text = "最終打撃方式(先端粘性土層)"
        Me.Radio中堀工法H29_0.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H29_2
        '
        Me.Radio中堀工法H29_2.AutoSize = True
        Me.Radio中堀工法H29_2.Location = New System.Drawing.Point(8, 65)
        Me.Radio中堀工法H29_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H29_2.Name = "Radio中堀工法H29_2"
        Me.Radio中堀工法H29_2.Size = New System.Drawing.Size(260, 19)
        Me.Radio中堀工法H29_2.TabIndex = 2
        Me.Radio中堀工法H29_2.TabStop = True
        Me.Radio中堀工法H29_2.Tag = "2"
        Me.Radio中堀工法H29_2.Text = "セメントミルク噴出攪拌方式(先端砂層)"
        Me.Radio中堀工法H29_2.UseVisualStyleBackColor = True
        '
        'Radio中堀工法H29_3
        '
        Me.Radio中堀工法H29_3.AutoSize = True
        Me.Radio中堀工法H29_3.Location = New System.Drawing.Point(8, 92)
        Me.Radio中堀工法H29_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio中堀工法H29_3.Name = "Radio中堀工法H29_3"
        Me.Radio中堀工法H29_3.Size = New System.Drawing.Size(275, 19)
        Me.Radio中堀工法H29_3.TabIndex = 3
        Me.Radio中堀工法H29_3.TabStop = True
        Me.Radio中堀工法H29_3.Tag = "3"
        Me.Radio中堀工法H29_3.Text = "セメントミルク噴出攪拌方式(先端砂礫層)"
        Me.Radio中堀工法H29_3.UseVisualStyleBackColor = True
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(313, 16)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(65, 15)
        Me.Label614.TabIndex = 0
        Me.Label614.Text = "[qd=90N]"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(313, 95)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(73, 15)
        Me.Label617.TabIndex = 2
        Me.Label617.Text = "[qd=250N]"
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(313, 41)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(73, 15)
        Me.Label618.TabIndex = 0
        Me.Label618.Text = "[qd=130N]"
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(313, 68)
        Me.Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(73, 15)
        Me.Label619.TabIndex = 1
        Me.Label619.Text = "[qd=220N]"
        '
        'GroupN1_2
        '
        Me.GroupN1_2.Location = New System.Drawing.Point(24, 230)
        Me.GroupN1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupN1_2.Name = "GroupN1_2"
        Me.GroupN1_2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupN1_2.Size = New System.Drawing.Size(233, 40)
        Me.GroupN1_2.TabIndex = 6
        Me.GroupN1_2.TabStop = False
        Me.GroupN1_2.Text = "中堀工法N1用"
        Me.GroupN1_2.Visible = False
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Label178)
        Me.GroupBox71.Controls.Add(Me.RadioSiji_SyumenPtn1)
        Me.GroupBox71.Controls.Add(Me.RadioSiji_SyumenPtn0)
        Me.GroupBox71.Location = New System.Drawing.Point(24, 392)
        Me.GroupBox71.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Size = New System.Drawing.Size(728, 88)
        Me.GroupBox71.TabIndex = 9
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "杭周面に働く最大周面摩擦力度の推定"
        Me.GroupBox71.Visible = False
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.Color.Red
        Me.Label178.Location = New System.Drawing.Point(283, 14)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(260, 15)
        Me.Label178.TabIndex = 7
        Me.Label178.Text = "※上は旧基準なので1択になるため非表示"
        '
        'RadioSiji_SyumenPtn1
        '
        Me.RadioSiji_SyumenPtn1.AutoSize = True
        Me.RadioSiji_SyumenPtn1.Location = New System.Drawing.Point(19, 58)
        Me.RadioSiji_SyumenPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_SyumenPtn1.Name = "RadioSiji_SyumenPtn1"
        Me.RadioSiji_SyumenPtn1.Size = New System.Drawing.Size(278, 19)
        Me.RadioSiji_SyumenPtn1.TabIndex = 1
        Me.RadioSiji_SyumenPtn1.TabStop = True
        Me.RadioSiji_SyumenPtn1.Text = "砂質土 2N(≦100)、粘性土 0.8c(≦100)"
        Me.RadioSiji_SyumenPtn1.UseVisualStyleBackColor = True
        '
        'RadioSiji_SyumenPtn0
        '
        Me.RadioSiji_SyumenPtn0.AutoSize = True
        Me.RadioSiji_SyumenPtn0.Location = New System.Drawing.Point(19, 30)
        Me.RadioSiji_SyumenPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_SyumenPtn0.Name = "RadioSiji_SyumenPtn0"
        Me.RadioSiji_SyumenPtn0.Size = New System.Drawing.Size(252, 19)
        Me.RadioSiji_SyumenPtn0.TabIndex = 0
        Me.RadioSiji_SyumenPtn0.TabStop = True
        Me.RadioSiji_SyumenPtn0.Text = "砂質土 N≦50、粘性土 0.5c(≦100)"
        Me.RadioSiji_SyumenPtn0.UseVisualStyleBackColor = True
        '
        'Pnl中堀工法qu
        '
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_5)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_4)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_3)
        Me.Pnl中堀工法qu.Controls.Add(Me.Label418)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_2)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_1)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_0)
        Me.Pnl中堀工法qu.Controls.Add(Me.Label419)
        Me.Pnl中堀工法qu.Location = New System.Drawing.Point(24, 338)
        Me.Pnl中堀工法qu.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl中堀工法qu.Name = "Pnl中堀工法qu"
        Me.Pnl中堀工法qu.Size = New System.Drawing.Size(728, 35)
        Me.Pnl中堀工法qu.TabIndex = 8
        '
        'Txtqu_5
        '
        Me.Txtqu_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_5.Location = New System.Drawing.Point(653, 5)
        Me.Txtqu_5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_5.Name = "Txtqu_5"
        Me.Txtqu_5.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_5.TabIndex = 9
        Me.Txtqu_5.Text = "999.999"
        '
        'Txtqu_4
        '
        Me.Txtqu_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_4.Location = New System.Drawing.Point(584, 5)
        Me.Txtqu_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_4.Name = "Txtqu_4"
        Me.Txtqu_4.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_4.TabIndex = 8
        Me.Txtqu_4.Text = "999.999"
        '
        'Txtqu_3
        '
        Me.Txtqu_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_3.Location = New System.Drawing.Point(515, 5)
        Me.Txtqu_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_3.Name = "Txtqu_3"
        Me.Txtqu_3.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_3.TabIndex = 7
        Me.Txtqu_3.Text = "999.999"
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.Location = New System.Drawing.Point(277, 10)
        Me.Label418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(22, 15)
        Me.Label418.TabIndex = 6
        Me.Label418.Text = "qu"
        '
        'Txtqu_2
        '
        Me.Txtqu_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_2.Location = New System.Drawing.Point(447, 5)
        Me.Txtqu_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_2.Name = "Txtqu_2"
        Me.Txtqu_2.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_2.TabIndex = 2
        Me.Txtqu_2.Text = "999.999"
        '
        'Txtqu_1
        '
        Me.Txtqu_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_1.Location = New System.Drawing.Point(377, 5)
        Me.Txtqu_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_1.Name = "Txtqu_1"
        Me.Txtqu_1.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_1.TabIndex = 1
        Me.Txtqu_1.Text = "999.999"
        '
        'Txtqu_0
        '
        Me.Txtqu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtqu_0.Location = New System.Drawing.Point(308, 5)
        Me.Txtqu_0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtqu_0.Name = "Txtqu_0"
        Me.Txtqu_0.Size = New System.Drawing.Size(65, 22)
        Me.Txtqu_0.TabIndex = 0
        Me.Txtqu_0.Text = "999.999"
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(4, 9)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(151, 15)
        Me.Label419.TabIndex = 0
        Me.Label419.Text = "一軸圧縮強度(kN/m2)"
        '
        'Pnl中堀工法a
        '
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_5)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_4)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_3)
        Me.Pnl中堀工法a.Controls.Add(Me.Label417)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_2)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_1)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_0)
        Me.Pnl中堀工法a.Controls.Add(Me.Label421)
        Me.Pnl中堀工法a.Location = New System.Drawing.Point(24, 292)
        Me.Pnl中堀工法a.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl中堀工法a.Name = "Pnl中堀工法a"
        Me.Pnl中堀工法a.Size = New System.Drawing.Size(728, 35)
        Me.Pnl中堀工法a.TabIndex = 7
        '
        'Txta_5
        '
        Me.Txta_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_5.Location = New System.Drawing.Point(653, 5)
        Me.Txta_5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_5.Name = "Txta_5"
        Me.Txta_5.Size = New System.Drawing.Size(65, 22)
        Me.Txta_5.TabIndex = 9
        Me.Txta_5.Text = "999.999"
        '
        'Txta_4
        '
        Me.Txta_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_4.Location = New System.Drawing.Point(584, 5)
        Me.Txta_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_4.Name = "Txta_4"
        Me.Txta_4.Size = New System.Drawing.Size(65, 22)
        Me.Txta_4.TabIndex = 8
        Me.Txta_4.Text = "999.999"
        '
        'Txta_3
        '
        Me.Txta_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_3.Location = New System.Drawing.Point(515, 5)
        Me.Txta_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_3.Name = "Txta_3"
        Me.Txta_3.Size = New System.Drawing.Size(65, 22)
        Me.Txta_3.TabIndex = 7
        Me.Txta_3.Text = "999.999"
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(252, 10)
        Me.Label417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(47, 15)
        Me.Label417.TabIndex = 6
        Me.Label417.Text = "a(≦5)"
        '
        'Txta_2
        '
        Me.Txta_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_2.Location = New System.Drawing.Point(447, 5)
        Me.Txta_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_2.Name = "Txta_2"
        Me.Txta_2.Size = New System.Drawing.Size(65, 22)
        Me.Txta_2.TabIndex = 2
        Me.Txta_2.Text = "999.999"
        '
        'Txta_1
        '
        Me.Txta_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_1.Location = New System.Drawing.Point(377, 5)
        Me.Txta_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_1.Name = "Txta_1"
        Me.Txta_1.Size = New System.Drawing.Size(65, 22)
        Me.Txta_1.TabIndex = 1
        Me.Txta_1.Text = "999.999"
        '
        'Txta_0
        '
        Me.Txta_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta_0.Location = New System.Drawing.Point(308, 5)
        Me.Txta_0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txta_0.Name = "Txta_0"
        Me.Txta_0.Size = New System.Drawing.Size(65, 22)
        Me.Txta_0.TabIndex = 0
        Me.Txta_0.Text = "999.999"
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Location = New System.Drawing.Point(4, 9)
        Me.Label421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(194, 15)
        Me.Label421.TabIndex = 0
        Me.Label421.Text = "支持層への換算根入れ／杭径"
        '
        'GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1
        '
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Controls.Add(Me.Label474)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Controls.Add(Me.GroupN1_3)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Location = New System.Drawing.Point(793, 352)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Name = "GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1"
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Size = New System.Drawing.Size(765, 270)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.TabIndex = 15
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.TabStop = False
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.Text = "ジャイロプレス(回転切削圧入)工法"
        '
        'Label474
        '
        Me.Label474.AutoSize = True
        Me.Label474.Location = New System.Drawing.Point(11, 35)
        Me.Label474.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(297, 15)
        Me.Label474.TabIndex = 8
        Me.Label474.Text = "ジャイロプレス(回転切削圧入)工法     [qd=60N]"
        '
        'GroupN1_3
        '
        Me.GroupN1_3.Location = New System.Drawing.Point(24, 72)
        Me.GroupN1_3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupN1_3.Name = "GroupN1_3"
        Me.GroupN1_3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupN1_3.Size = New System.Drawing.Size(132, 36)
        Me.GroupN1_3.TabIndex = 7
        Me.GroupN1_3.TabStop = False
        Me.GroupN1_3.Text = "中堀工法N1用"
        Me.GroupN1_3.Visible = False
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.ForeColor = System.Drawing.Color.Blue
        Me.Label185.Location = New System.Drawing.Point(20, 39)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(387, 15)
        Me.Label185.TabIndex = 14
        Me.Label185.Text = "※打設工法の切替は【杭条件】－【計算条件】タブで設定します"
        '
        'LblDisp打設工法
        '
        Me.LblDisp打設工法.AutoSize = True
        Me.LblDisp打設工法.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDisp打設工法.Location = New System.Drawing.Point(20, 15)
        Me.LblDisp打設工法.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDisp打設工法.Name = "LblDisp打設工法"
        Me.LblDisp打設工法.Size = New System.Drawing.Size(153, 16)
        Me.LblDisp打設工法.TabIndex = 13
        Me.LblDisp打設工法.Text = "選択中の打設工法[]"
        '
        'GroupBox支持力杭重量
        '
        Me.GroupBox支持力杭重量.Controls.Add(Me.Panel杭重量1)
        Me.GroupBox支持力杭重量.Controls.Add(Me.Panel杭重量0)
        Me.GroupBox支持力杭重量.Controls.Add(Me.RadioSiji_KuiWInputSw0)
        Me.GroupBox支持力杭重量.Controls.Add(Me.RadioSiji_KuiWInputSw1)
        Me.GroupBox支持力杭重量.Location = New System.Drawing.Point(793, 64)
        Me.GroupBox支持力杭重量.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox支持力杭重量.Name = "GroupBox支持力杭重量"
        Me.GroupBox支持力杭重量.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox支持力杭重量.Size = New System.Drawing.Size(311, 222)
        Me.GroupBox支持力杭重量.TabIndex = 2
        Me.GroupBox支持力杭重量.TabStop = False
        Me.GroupBox支持力杭重量.Text = "支持力計算で使用する杭重量(kN)"
        '
        'Panel杭重量1
        '
        Me.Panel杭重量1.Controls.Add(Me.Button1)
        Me.Panel杭重量1.Location = New System.Drawing.Point(182, 168)
        Me.Panel杭重量1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel杭重量1.Name = "Panel杭重量1"
        Me.Panel杭重量1.Size = New System.Drawing.Size(121, 38)
        Me.Panel杭重量1.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 6)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 29)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "詳細"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel杭重量0
        '
        Me.Panel杭重量0.Controls.Add(Me.Button11)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW3)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW2)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW1)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW0)
        Me.Panel杭重量0.Location = New System.Drawing.Point(41, 49)
        Me.Panel杭重量0.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel杭重量0.Name = "Panel杭重量0"
        Me.Panel杭重量0.Size = New System.Drawing.Size(261, 112)
        Me.Panel杭重量0.TabIndex = 14
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(165, 58)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(87, 45)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "水位詳細"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW3
        '
        Me.RadioSiji_KuiWAutoSW3.AutoSize = True
        Me.RadioSiji_KuiWAutoSW3.Location = New System.Drawing.Point(11, 82)
        Me.RadioSiji_KuiWAutoSW3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWAutoSW3.Name = "RadioSiji_KuiWAutoSW3"
        Me.RadioSiji_KuiWAutoSW3.Size = New System.Drawing.Size(140, 19)
        Me.RadioSiji_KuiWAutoSW3.TabIndex = 3
        Me.RadioSiji_KuiWAutoSW3.TabStop = True
        Me.RadioSiji_KuiWAutoSW3.Text = "腐食後(浮力考慮)"
        Me.RadioSiji_KuiWAutoSW3.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW2
        '
        Me.RadioSiji_KuiWAutoSW2.AutoSize = True
        Me.RadioSiji_KuiWAutoSW2.Location = New System.Drawing.Point(11, 58)
        Me.RadioSiji_KuiWAutoSW2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWAutoSW2.Name = "RadioSiji_KuiWAutoSW2"
        Me.RadioSiji_KuiWAutoSW2.Size = New System.Drawing.Size(140, 19)
        Me.RadioSiji_KuiWAutoSW2.TabIndex = 2
        Me.RadioSiji_KuiWAutoSW2.TabStop = True
        Me.RadioSiji_KuiWAutoSW2.Text = "腐食前(浮力考慮)"
        Me.RadioSiji_KuiWAutoSW2.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW1
        '
        Me.RadioSiji_KuiWAutoSW1.AutoSize = True
        Me.RadioSiji_KuiWAutoSW1.Location = New System.Drawing.Point(11, 32)
        Me.RadioSiji_KuiWAutoSW1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWAutoSW1.Name = "RadioSiji_KuiWAutoSW1"
        Me.RadioSiji_KuiWAutoSW1.Size = New System.Drawing.Size(70, 19)
        Me.RadioSiji_KuiWAutoSW1.TabIndex = 1
        Me.RadioSiji_KuiWAutoSW1.TabStop = True
        Me.RadioSiji_KuiWAutoSW1.Text = "腐食後"
        Me.RadioSiji_KuiWAutoSW1.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW0
        '
        Me.RadioSiji_KuiWAutoSW0.AutoSize = True
        Me.RadioSiji_KuiWAutoSW0.Location = New System.Drawing.Point(11, 8)
        Me.RadioSiji_KuiWAutoSW0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWAutoSW0.Name = "RadioSiji_KuiWAutoSW0"
        Me.RadioSiji_KuiWAutoSW0.Size = New System.Drawing.Size(70, 19)
        Me.RadioSiji_KuiWAutoSW0.TabIndex = 0
        Me.RadioSiji_KuiWAutoSW0.TabStop = True
        Me.RadioSiji_KuiWAutoSW0.Text = "腐食前"
        Me.RadioSiji_KuiWAutoSW0.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWInputSw0
        '
        Me.RadioSiji_KuiWInputSw0.AutoSize = True
        Me.RadioSiji_KuiWInputSw0.Location = New System.Drawing.Point(13, 26)
        Me.RadioSiji_KuiWInputSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWInputSw0.Name = "RadioSiji_KuiWInputSw0"
        Me.RadioSiji_KuiWInputSw0.Size = New System.Drawing.Size(122, 19)
        Me.RadioSiji_KuiWInputSw0.TabIndex = 6
        Me.RadioSiji_KuiWInputSw0.TabStop = True
        Me.RadioSiji_KuiWInputSw0.Text = "杭諸元から計算"
        Me.RadioSiji_KuiWInputSw0.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWInputSw1
        '
        Me.RadioSiji_KuiWInputSw1.AutoSize = True
        Me.RadioSiji_KuiWInputSw1.Location = New System.Drawing.Point(13, 179)
        Me.RadioSiji_KuiWInputSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSiji_KuiWInputSw1.Name = "RadioSiji_KuiWInputSw1"
        Me.RadioSiji_KuiWInputSw1.Size = New System.Drawing.Size(70, 19)
        Me.RadioSiji_KuiWInputSw1.TabIndex = 7
        Me.RadioSiji_KuiWInputSw1.TabStop = True
        Me.RadioSiji_KuiWInputSw1.Text = "入力値"
        Me.RadioSiji_KuiWInputSw1.UseVisualStyleBackColor = True
        '
        'GroupBox打込工法
        '
        Me.GroupBox打込工法.Controls.Add(Me.Pnl打設工法N)
        Me.GroupBox打込工法.Controls.Add(Me.Pnl打設工法Alfa)
        Me.GroupBox打込工法.Controls.Add(Me.GroupN1_1)
        Me.GroupBox打込工法.Controls.Add(Me.GroupBoxN1N2Ptn)
        Me.GroupBox打込工法.Controls.Add(Me.Pnl打設工法N2)
        Me.GroupBox打込工法.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox打込工法.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox打込工法.Name = "GroupBox打込工法"
        Me.GroupBox打込工法.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox打込工法.Size = New System.Drawing.Size(765, 270)
        Me.GroupBox打込工法.TabIndex = 0
        Me.GroupBox打込工法.TabStop = False
        Me.GroupBox打込工法.Text = "打込工法"
        '
        'Pnl打設工法N
        '
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_5)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_4)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列6)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列5)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_3)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列4)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_2)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_1)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列3)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列2)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_0)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列1)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl打設工法N_1)
        Me.Pnl打設工法N.Location = New System.Drawing.Point(24, 22)
        Me.Pnl打設工法N.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl打設工法N.Name = "Pnl打設工法N"
        Me.Pnl打設工法N.Size = New System.Drawing.Size(728, 62)
        Me.Pnl打設工法N.TabIndex = 0
        '
        'TxtN1_5
        '
        Me.TxtN1_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_5.Location = New System.Drawing.Point(653, 32)
        Me.TxtN1_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_5.Name = "TxtN1_5"
        Me.TxtN1_5.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_5.TabIndex = 11
        Me.TxtN1_5.Text = "999.999"
        '
        'TxtN1_4
        '
        Me.TxtN1_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_4.Location = New System.Drawing.Point(584, 32)
        Me.TxtN1_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_4.Name = "TxtN1_4"
        Me.TxtN1_4.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_4.TabIndex = 10
        Me.TxtN1_4.Text = "999.999"
        '
        'Lbl列6
        '
        Me.Lbl列6.AutoSize = True
        Me.Lbl列6.Location = New System.Drawing.Point(656, 8)
        Me.Lbl列6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列6.Name = "Lbl列6"
        Me.Lbl列6.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列6.TabIndex = 8
        Me.Lbl列6.Text = "6列目"
        '
        'Lbl列5
        '
        Me.Lbl列5.AutoSize = True
        Me.Lbl列5.Location = New System.Drawing.Point(584, 8)
        Me.Lbl列5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列5.Name = "Lbl列5"
        Me.Lbl列5.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列5.TabIndex = 7
        Me.Lbl列5.Text = "5列目"
        '
        'TxtN1_3
        '
        Me.TxtN1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_3.Location = New System.Drawing.Point(515, 32)
        Me.TxtN1_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_3.Name = "TxtN1_3"
        Me.TxtN1_3.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_3.TabIndex = 9
        Me.TxtN1_3.Text = "999.999"
        '
        'Lbl列4
        '
        Me.Lbl列4.AutoSize = True
        Me.Lbl列4.Location = New System.Drawing.Point(515, 8)
        Me.Lbl列4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列4.Name = "Lbl列4"
        Me.Lbl列4.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列4.TabIndex = 6
        Me.Lbl列4.Text = "4列目"
        '
        'TxtN1_2
        '
        Me.TxtN1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_2.Location = New System.Drawing.Point(447, 32)
        Me.TxtN1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_2.Name = "TxtN1_2"
        Me.TxtN1_2.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_2.TabIndex = 5
        Me.TxtN1_2.Text = "999.999"
        '
        'TxtN1_1
        '
        Me.TxtN1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_1.Location = New System.Drawing.Point(377, 32)
        Me.TxtN1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_1.Name = "TxtN1_1"
        Me.TxtN1_1.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_1.TabIndex = 4
        Me.TxtN1_1.Text = "999.999"
        '
        'Lbl列3
        '
        Me.Lbl列3.AutoSize = True
        Me.Lbl列3.Location = New System.Drawing.Point(449, 8)
        Me.Lbl列3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列3.Name = "Lbl列3"
        Me.Lbl列3.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列3.TabIndex = 2
        Me.Lbl列3.Text = "3列目"
        '
        'Lbl列2
        '
        Me.Lbl列2.AutoSize = True
        Me.Lbl列2.Location = New System.Drawing.Point(377, 8)
        Me.Lbl列2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列2.Name = "Lbl列2"
        Me.Lbl列2.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列2.TabIndex = 1
        Me.Lbl列2.Text = "2列目"
        '
        'TxtN1_0
        '
        Me.TxtN1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN1_0.Location = New System.Drawing.Point(308, 32)
        Me.TxtN1_0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN1_0.Name = "TxtN1_0"
        Me.TxtN1_0.Size = New System.Drawing.Size(65, 22)
        Me.TxtN1_0.TabIndex = 3
        Me.TxtN1_0.Text = "999.999"
        '
        'Lbl列1
        '
        Me.Lbl列1.AutoSize = True
        Me.Lbl列1.Location = New System.Drawing.Point(308, 8)
        Me.Lbl列1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl列1.Name = "Lbl列1"
        Me.Lbl列1.Size = New System.Drawing.Size(45, 15)
        Me.Lbl列1.TabIndex = 0
        Me.Lbl列1.Text = "1列目"
        '
        'Lbl打設工法N_1
        '
        Me.Lbl打設工法N_1.AutoSize = True
        Me.Lbl打設工法N_1.Location = New System.Drawing.Point(4, 36)
        Me.Lbl打設工法N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl打設工法N_1.Name = "Lbl打設工法N_1"
        Me.Lbl打設工法N_1.Size = New System.Drawing.Size(137, 15)
        Me.Lbl打設工法N_1.TabIndex = 0
        Me.Lbl打設工法N_1.Text = "杭先端地盤平均N値"
        '
        'Pnl打設工法Alfa
        '
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_3)
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_5)
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_4)
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_0)
        Me.Pnl打設工法Alfa.Controls.Add(Me.Lbl閉塞率2)
        Me.Pnl打設工法Alfa.Controls.Add(Me.Lbl閉塞率1)
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_2)
        Me.Pnl打設工法Alfa.Controls.Add(Me.TxtHei_1)
        Me.Pnl打設工法Alfa.Location = New System.Drawing.Point(24, 129)
        Me.Pnl打設工法Alfa.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl打設工法Alfa.Name = "Pnl打設工法Alfa"
        Me.Pnl打設工法Alfa.Size = New System.Drawing.Size(728, 32)
        Me.Pnl打設工法Alfa.TabIndex = 4
        '
        'TxtHei_3
        '
        Me.TxtHei_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_3.Location = New System.Drawing.Point(515, 4)
        Me.TxtHei_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_3.Name = "TxtHei_3"
        Me.TxtHei_3.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_3.TabIndex = 9
        Me.TxtHei_3.Text = "999.999"
        '
        'TxtHei_5
        '
        Me.TxtHei_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_5.Location = New System.Drawing.Point(653, 4)
        Me.TxtHei_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_5.Name = "TxtHei_5"
        Me.TxtHei_5.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_5.TabIndex = 11
        Me.TxtHei_5.Text = "999.999"
        '
        'TxtHei_4
        '
        Me.TxtHei_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_4.Location = New System.Drawing.Point(584, 4)
        Me.TxtHei_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_4.Name = "TxtHei_4"
        Me.TxtHei_4.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_4.TabIndex = 10
        Me.TxtHei_4.Text = "999.999"
        '
        'TxtHei_0
        '
        Me.TxtHei_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_0.Location = New System.Drawing.Point(308, 4)
        Me.TxtHei_0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_0.Name = "TxtHei_0"
        Me.TxtHei_0.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_0.TabIndex = 0
        Me.TxtHei_0.Text = "999.999"
        '
        'Lbl閉塞率2
        '
        Me.Lbl閉塞率2.AutoSize = True
        Me.Lbl閉塞率2.Location = New System.Drawing.Point(277, 6)
        Me.Lbl閉塞率2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl閉塞率2.Name = "Lbl閉塞率2"
        Me.Lbl閉塞率2.Size = New System.Drawing.Size(22, 15)
        Me.Lbl閉塞率2.TabIndex = 8
        Me.Lbl閉塞率2.Text = "α"
        '
        'Lbl閉塞率1
        '
        Me.Lbl閉塞率1.AutoSize = True
        Me.Lbl閉塞率1.Location = New System.Drawing.Point(4, 6)
        Me.Lbl閉塞率1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl閉塞率1.Name = "Lbl閉塞率1"
        Me.Lbl閉塞率1.Size = New System.Drawing.Size(178, 15)
        Me.Lbl閉塞率1.TabIndex = 7
        Me.Lbl閉塞率1.Text = "杭の閉塞率(閉端杭では1.0)"
        '
        'TxtHei_2
        '
        Me.TxtHei_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_2.Location = New System.Drawing.Point(447, 4)
        Me.TxtHei_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_2.Name = "TxtHei_2"
        Me.TxtHei_2.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_2.TabIndex = 2
        Me.TxtHei_2.Text = "999.999"
        '
        'TxtHei_1
        '
        Me.TxtHei_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHei_1.Location = New System.Drawing.Point(377, 4)
        Me.TxtHei_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHei_1.Name = "TxtHei_1"
        Me.TxtHei_1.Size = New System.Drawing.Size(65, 22)
        Me.TxtHei_1.TabIndex = 1
        Me.TxtHei_1.Text = "999.999"
        '
        'GroupN1_1
        '
        Me.GroupN1_1.Location = New System.Drawing.Point(24, 25)
        Me.GroupN1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupN1_1.Name = "GroupN1_1"
        Me.GroupN1_1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupN1_1.Size = New System.Drawing.Size(132, 36)
        Me.GroupN1_1.TabIndex = 6
        Me.GroupN1_1.TabStop = False
        Me.GroupN1_1.Text = "中堀工法N1用"
        Me.GroupN1_1.Visible = False
        '
        'GroupBoxN1N2Ptn
        '
        Me.GroupBoxN1N2Ptn.Controls.Add(Me.RadioN1N2Ptn1)
        Me.GroupBoxN1N2Ptn.Controls.Add(Me.RadioN1N2Ptn0)
        Me.GroupBoxN1N2Ptn.Location = New System.Drawing.Point(24, 162)
        Me.GroupBoxN1N2Ptn.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxN1N2Ptn.Name = "GroupBoxN1N2Ptn"
        Me.GroupBoxN1N2Ptn.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxN1N2Ptn.Size = New System.Drawing.Size(728, 95)
        Me.GroupBoxN1N2Ptn.TabIndex = 11
        Me.GroupBoxN1N2Ptn.TabStop = False
        Me.GroupBoxN1N2Ptn.Text = "N1,N2の設定方法"
        '
        'RadioN1N2Ptn1
        '
        Me.RadioN1N2Ptn1.AutoSize = True
        Me.RadioN1N2Ptn1.Location = New System.Drawing.Point(19, 58)
        Me.RadioN1N2Ptn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioN1N2Ptn1.Name = "RadioN1N2Ptn1"
        Me.RadioN1N2Ptn1.Size = New System.Drawing.Size(137, 19)
        Me.RadioN1N2Ptn1.TabIndex = 1
        Me.RadioN1N2Ptn1.TabStop = True
        Me.RadioN1N2Ptn1.Text = "土質条件から計算"
        Me.RadioN1N2Ptn1.UseVisualStyleBackColor = True
        '
        'RadioN1N2Ptn0
        '
        Me.RadioN1N2Ptn0.AutoSize = True
        Me.RadioN1N2Ptn0.Location = New System.Drawing.Point(19, 30)
        Me.RadioN1N2Ptn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioN1N2Ptn0.Name = "RadioN1N2Ptn0"
        Me.RadioN1N2Ptn0.Size = New System.Drawing.Size(119, 19)
        Me.RadioN1N2Ptn0.TabIndex = 0
        Me.RadioN1N2Ptn0.TabStop = True
        Me.RadioN1N2Ptn0.Text = "入力値を用いる"
        Me.RadioN1N2Ptn0.UseVisualStyleBackColor = True
        '
        'Pnl打設工法N2
        '
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_5)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_4)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_3)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_2)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_1)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_0)
        Me.Pnl打設工法N2.Controls.Add(Me.Lbl打込工法N2)
        Me.Pnl打設工法N2.Controls.Add(Me.Label383)
        Me.Pnl打設工法N2.Location = New System.Drawing.Point(24, 91)
        Me.Pnl打設工法N2.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl打設工法N2.Name = "Pnl打設工法N2"
        Me.Pnl打設工法N2.Size = New System.Drawing.Size(728, 35)
        Me.Pnl打設工法N2.TabIndex = 1
        '
        'TxtN2_5
        '
        Me.TxtN2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_5.Location = New System.Drawing.Point(653, 5)
        Me.TxtN2_5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_5.Name = "TxtN2_5"
        Me.TxtN2_5.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_5.TabIndex = 9
        Me.TxtN2_5.Text = "999.999"
        '
        'TxtN2_4
        '
        Me.TxtN2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_4.Location = New System.Drawing.Point(584, 5)
        Me.TxtN2_4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_4.Name = "TxtN2_4"
        Me.TxtN2_4.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_4.TabIndex = 8
        Me.TxtN2_4.Text = "999.999"
        '
        'TxtN2_3
        '
        Me.TxtN2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_3.Location = New System.Drawing.Point(515, 5)
        Me.TxtN2_3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_3.Name = "TxtN2_3"
        Me.TxtN2_3.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_3.TabIndex = 7
        Me.TxtN2_3.Text = "999.999"
        '
        'TxtN2_2
        '
        Me.TxtN2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_2.Location = New System.Drawing.Point(447, 5)
        Me.TxtN2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_2.Name = "TxtN2_2"
        Me.TxtN2_2.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_2.TabIndex = 2
        Me.TxtN2_2.Text = "999.999"
        '
        'TxtN2_1
        '
        Me.TxtN2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_1.Location = New System.Drawing.Point(377, 5)
        Me.TxtN2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_1.Name = "TxtN2_1"
        Me.TxtN2_1.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_1.TabIndex = 1
        Me.TxtN2_1.Text = "999.999"
        '
        'TxtN2_0
        '
        Me.TxtN2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtN2_0.Location = New System.Drawing.Point(308, 5)
        Me.TxtN2_0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtN2_0.Name = "TxtN2_0"
        Me.TxtN2_0.Size = New System.Drawing.Size(65, 22)
        Me.TxtN2_0.TabIndex = 0
        Me.TxtN2_0.Text = "999.999"
        '
        'Lbl打込工法N2
        '
        Me.Lbl打込工法N2.AutoSize = True
        Me.Lbl打込工法N2.Location = New System.Drawing.Point(4, 9)
        Me.Lbl打込工法N2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl打込工法N2.Name = "Lbl打込工法N2"
        Me.Lbl打込工法N2.Size = New System.Drawing.Size(243, 15)
        Me.Lbl打込工法N2.TabIndex = 0
        Me.Lbl打込工法N2.Text = "杭先端から4x杭径の範囲内の平均N値"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(277, 10)
        Me.Label383.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(25, 15)
        Me.Label383.TabIndex = 6
        Me.Label383.Text = "N2"
        '
        'TabPage支持力矢板式
        '
        Me.TabPage支持力矢板式.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage支持力矢板式.Controls.Add(Me.GroupBox56)
        Me.TabPage支持力矢板式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage支持力矢板式.Name = "TabPage支持力矢板式"
        Me.TabPage支持力矢板式.Size = New System.Drawing.Size(1410, 927)
        Me.TabPage支持力矢板式.TabIndex = 2
        Me.TabPage支持力矢板式.Text = "矢板式(鋼矢板)"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.Label698)
        Me.GroupBox56.Controls.Add(Me.TxtYaitaSijiBeta)
        Me.GroupBox56.Controls.Add(Me.Label699)
        Me.GroupBox56.Controls.Add(Me.TxtYaitaSijiAlfa)
        Me.GroupBox56.Controls.Add(Me.Label700)
        Me.GroupBox56.Controls.Add(Me.Label675)
        Me.GroupBox56.Controls.Add(Me.Label701)
        Me.GroupBox56.Controls.Add(Me.Label674)
        Me.GroupBox56.Controls.Add(Me.Label702)
        Me.GroupBox56.Controls.Add(Me.Label684)
        Me.GroupBox56.Controls.Add(Me.Label703)
        Me.GroupBox56.Controls.Add(Me.Label685)
        Me.GroupBox56.Controls.Add(Me.Label697)
        Me.GroupBox56.Controls.Add(Me.Label686)
        Me.GroupBox56.Controls.Add(Me.Label696)
        Me.GroupBox56.Controls.Add(Me.Label687)
        Me.GroupBox56.Controls.Add(Me.Label695)
        Me.GroupBox56.Controls.Add(Me.Label688)
        Me.GroupBox56.Controls.Add(Me.Label694)
        Me.GroupBox56.Controls.Add(Me.Label689)
        Me.GroupBox56.Controls.Add(Me.Label693)
        Me.GroupBox56.Controls.Add(Me.Label691)
        Me.GroupBox56.Controls.Add(Me.Label692)
        Me.GroupBox56.Location = New System.Drawing.Point(12, 352)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(782, 182)
        Me.GroupBox56.TabIndex = 0
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "施工状態による係数"
        '
        'Label698
        '
        Me.Label698.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label698.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label698.Location = New System.Drawing.Point(717, 134)
        Me.Label698.Name = "Label698"
        Me.Label698.Size = New System.Drawing.Size(46, 22)
        Me.Label698.TabIndex = 20
        Me.Label698.Text = " 1.0 "
        Me.Label698.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtYaitaSijiBeta
        '
        Me.TxtYaitaSijiBeta.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaSijiBeta.Location = New System.Drawing.Point(270, 68)
        Me.TxtYaitaSijiBeta.Name = "TxtYaitaSijiBeta"
        Me.TxtYaitaSijiBeta.Size = New System.Drawing.Size(75, 22)
        Me.TxtYaitaSijiBeta.TabIndex = 3
        Me.TxtYaitaSijiBeta.Text = "1.0"
        '
        'Label699
        '
        Me.Label699.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label699.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label699.Location = New System.Drawing.Point(717, 113)
        Me.Label699.Name = "Label699"
        Me.Label699.Size = New System.Drawing.Size(46, 22)
        Me.Label699.TabIndex = 19
        Me.Label699.Text = "0.5"
        Me.Label699.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TxtYaitaSijiAlfa
        '
        Me.TxtYaitaSijiAlfa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaSijiAlfa.Location = New System.Drawing.Point(270, 29)
        Me.TxtYaitaSijiAlfa.Name = "TxtYaitaSijiAlfa"
        Me.TxtYaitaSijiAlfa.Size = New System.Drawing.Size(75, 22)
        Me.TxtYaitaSijiAlfa.TabIndex = 2
        Me.TxtYaitaSijiAlfa.Text = "1.0"
        '
        'Label700
        '
        Me.Label700.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label700.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label700.Location = New System.Drawing.Point(717, 92)
        Me.Label700.Name = "Label700"
        Me.Label700.Size = New System.Drawing.Size(46, 22)
        Me.Label700.TabIndex = 18
        Me.Label700.Text = " 1.0 "
        Me.Label700.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(11, 32)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(233, 15)
        Me.Label675.TabIndex = 1
        Me.Label675.Text = "施工条件による先端支持力の係数α"
        '
        'Label701
        '
        Me.Label701.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label701.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label701.Location = New System.Drawing.Point(717, 71)
        Me.Label701.Name = "Label701"
        Me.Label701.Size = New System.Drawing.Size(46, 22)
        Me.Label701.TabIndex = 17
        Me.Label701.Text = "0.9"
        Me.Label701.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(11, 71)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(248, 15)
        Me.Label674.TabIndex = 0
        Me.Label674.Text = "施工条件による周面摩擦力度の係数β"
        '
        'Label702
        '
        Me.Label702.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label702.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label702.Location = New System.Drawing.Point(717, 50)
        Me.Label702.Name = "Label702"
        Me.Label702.Size = New System.Drawing.Size(46, 22)
        Me.Label702.TabIndex = 16
        Me.Label702.Text = " 1.0 "
        Me.Label702.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label684
        '
        Me.Label684.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label684.Location = New System.Drawing.Point(363, 29)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(310, 22)
        Me.Label684.TabIndex = 1
        Me.Label684.Text = "施工方法"
        '
        'Label703
        '
        Me.Label703.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label703.Location = New System.Drawing.Point(717, 29)
        Me.Label703.Name = "Label703"
        Me.Label703.Size = New System.Drawing.Size(46, 22)
        Me.Label703.TabIndex = 15
        Me.Label703.Text = "β"
        Me.Label703.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label685
        '
        Me.Label685.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label685.Location = New System.Drawing.Point(363, 50)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(310, 22)
        Me.Label685.TabIndex = 2
        Me.Label685.Text = "打撃工法"
        '
        'Label697
        '
        Me.Label697.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label697.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label697.Location = New System.Drawing.Point(672, 134)
        Me.Label697.Name = "Label697"
        Me.Label697.Size = New System.Drawing.Size(46, 22)
        Me.Label697.TabIndex = 14
        Me.Label697.Text = " 1.0 "
        Me.Label697.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label686
        '
        Me.Label686.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label686.Location = New System.Drawing.Point(363, 71)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(310, 22)
        Me.Label686.TabIndex = 3
        Me.Label686.Text = "振動工法"
        '
        'Label696
        '
        Me.Label696.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label696.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label696.Location = New System.Drawing.Point(672, 113)
        Me.Label696.Name = "Label696"
        Me.Label696.Size = New System.Drawing.Size(46, 22)
        Me.Label696.TabIndex = 13
        Me.Label696.Text = "0.5"
        Me.Label696.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label687
        '
        Me.Label687.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label687.Location = New System.Drawing.Point(363, 92)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(310, 22)
        Me.Label687.TabIndex = 4
        Me.Label687.Text = "圧入工法"
        '
        'Label695
        '
        Me.Label695.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label695.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label695.Location = New System.Drawing.Point(672, 92)
        Me.Label695.Name = "Label695"
        Me.Label695.Size = New System.Drawing.Size(46, 22)
        Me.Label695.TabIndex = 12
        Me.Label695.Text = " 1.0 "
        Me.Label695.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label688
        '
        Me.Label688.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label688.Location = New System.Drawing.Point(363, 113)
        Me.Label688.Name = "Label688"
        Me.Label688.Size = New System.Drawing.Size(91, 43)
        Me.Label688.TabIndex = 5
        Me.Label688.Text = "プレボーリング工法"
        '
        'Label694
        '
        Me.Label694.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label694.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label694.Location = New System.Drawing.Point(672, 71)
        Me.Label694.Name = "Label694"
        Me.Label694.Size = New System.Drawing.Size(46, 22)
        Me.Label694.TabIndex = 11
        Me.Label694.Text = " 1.0 "
        Me.Label694.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label689
        '
        Me.Label689.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label689.Location = New System.Drawing.Point(672, 29)
        Me.Label689.Name = "Label689"
        Me.Label689.Size = New System.Drawing.Size(46, 22)
        Me.Label689.TabIndex = 6
        Me.Label689.Text = " α"
        Me.Label689.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label693
        '
        Me.Label693.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label693.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label693.Location = New System.Drawing.Point(672, 50)
        Me.Label693.Name = "Label693"
        Me.Label693.Size = New System.Drawing.Size(46, 22)
        Me.Label693.TabIndex = 10
        Me.Label693.Text = " 1.0 "
        Me.Label693.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label691
        '
        Me.Label691.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label691.Location = New System.Drawing.Point(453, 113)
        Me.Label691.Name = "Label691"
        Me.Label691.Size = New System.Drawing.Size(220, 22)
        Me.Label691.TabIndex = 8
        Me.Label691.Text = "砂充填"
        '
        'Label692
        '
        Me.Label692.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label692.Location = New System.Drawing.Point(453, 134)
        Me.Label692.Name = "Label692"
        Me.Label692.Size = New System.Drawing.Size(220, 22)
        Me.Label692.TabIndex = 9
        Me.Label692.Text = "打撃・振動・圧入による先端処理"
        '
        'frmTab支持力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1731, 1068)
        Me.Controls.Add(Me.TabControl支持)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTab支持力"
        Me.Text = "frmTab支持力"
        Me.TabControl支持.ResumeLayout(False)
        Me.TabPage支持力重力式.ResumeLayout(False)
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupNenseiDo.ResumeLayout(False)
        Me.GroupNenseiDo.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupSasituDo.ResumeLayout(False)
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.Pic重力式支持力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.TabPage支持力杭式.ResumeLayout(False)
        Me.TabPage支持力杭式.PerformLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.ResumeLayout(False)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox中堀工法.ResumeLayout(False)
        Me.Panel中堀算定式1.ResumeLayout(False)
        Me.Panel中堀算定式1.PerformLayout()
        Me.Panel中堀算定式2.ResumeLayout(False)
        Me.Panel中堀算定式2.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.Pnl中堀工法qu.ResumeLayout(False)
        Me.Pnl中堀工法qu.PerformLayout()
        Me.Pnl中堀工法a.ResumeLayout(False)
        Me.Pnl中堀工法a.PerformLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.ResumeLayout(False)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法1.PerformLayout()
        Me.GroupBox支持力杭重量.ResumeLayout(False)
        Me.GroupBox支持力杭重量.PerformLayout()
        Me.Panel杭重量1.ResumeLayout(False)
        Me.Panel杭重量0.ResumeLayout(False)
        Me.Panel杭重量0.PerformLayout()
        Me.GroupBox打込工法.ResumeLayout(False)
        Me.Pnl打設工法N.ResumeLayout(False)
        Me.Pnl打設工法N.PerformLayout()
        Me.Pnl打設工法Alfa.ResumeLayout(False)
        Me.Pnl打設工法Alfa.PerformLayout()
        Me.GroupBoxN1N2Ptn.ResumeLayout(False)
        Me.GroupBoxN1N2Ptn.PerformLayout()
        Me.Pnl打設工法N2.ResumeLayout(False)
        Me.Pnl打設工法N2.PerformLayout()
        Me.TabPage支持力矢板式.ResumeLayout(False)
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
