Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Txt杭厚直接継6
        '
        Me.Txt杭厚直接継6.Location = New System.Drawing.Point(3, 1)
        Me.Txt杭厚直接継6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接継6.Name = "Txt杭厚直接継6"
        Me.Txt杭厚直接継6.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接継6.TabIndex = 14
        '
        'Cmb杭厚継6
        '
        Me.Cmb杭厚継6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚継6.FormattingEnabled = True
        Me.Cmb杭厚継6.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継6.Location = New System.Drawing.Point(1, 1)
        Me.Cmb杭厚継6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚継6.Name = "Cmb杭厚継6"
        Me.Cmb杭厚継6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚継6.TabIndex = 15
        '
        'PnlカタログH鋼6
        '
        Me.PnlカタログH鋼6.Controls.Add(Me.Label505)
        Me.PnlカタログH鋼6.Controls.Add(Me.Cmb系列6)
        Me.PnlカタログH鋼6.Location = New System.Drawing.Point(124, 180)
        Me.PnlカタログH鋼6.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlカタログH鋼6.Name = "PnlカタログH鋼6"
        Me.PnlカタログH鋼6.Size = New System.Drawing.Size(105, 46)
        Me.PnlカタログH鋼6.TabIndex = 2
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.Location = New System.Drawing.Point(4, 30)
        Me.Label505.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(94, 15)
        Me.Label505.TabIndex = 11
        Me.Label505.Text = "※裏に鋼管用"
        Me.Label505.Visible = False
        '
        'Cmb系列6
        '
        Me.Cmb系列6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列6.FormattingEnabled = True
        Me.Cmb系列6.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列6.Location = New System.Drawing.Point(0, 15)
        Me.Cmb系列6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb系列6.Name = "Cmb系列6"
        Me.Cmb系列6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb系列6.TabIndex = 1
        Me.Cmb系列6.Tag = "5"
        '
        'Pnl継手B6
        '
        Me.Pnl継手B6.Controls.Add(Me.Txt継手位置応力低減率6)
        Me.Pnl継手B6.Controls.Add(Me.Txt継手位置6)
        Me.Pnl継手B6.Location = New System.Drawing.Point(5, 405)
        Me.Pnl継手B6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl継手B6.Name = "Pnl継手B6"
        Me.Pnl継手B6.Size = New System.Drawing.Size(109, 55)
        Me.Pnl継手B6.TabIndex = 6
        Me.Pnl継手B6.Tag = ""
        '
        'Txt継手位置応力低減率6
        '
        Me.Txt継手位置応力低減率6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置応力低減率6.Location = New System.Drawing.Point(3, 25)
        Me.Txt継手位置応力低減率6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置応力低減率6.Name = "Txt継手位置応力低減率6"
        Me.Txt継手位置応力低減率6.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置応力低減率6.TabIndex = 2
        '
        'Txt継手位置6
        '
        Me.Txt継手位置6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置6.Location = New System.Drawing.Point(3, 1)
        Me.Txt継手位置6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置6.Name = "Txt継手位置6"
        Me.Txt継手位置6.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置6.TabIndex = 1
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.Txt傾斜角6)
        Me.Panel96.Controls.Add(Me.Label506)
        Me.Panel96.Controls.Add(Me.Cmb杭種継6)
        Me.Panel96.Controls.Add(Me.Txt埋込長6)
        Me.Panel96.Controls.Add(Me.Cmb杭種本6)
        Me.Panel96.Controls.Add(Me.Txt杭長6)
        Me.Panel96.Controls.Add(Me.Txt杭間隔6)
        Me.Panel96.Location = New System.Drawing.Point(5, 5)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(109, 174)
        Me.Panel96.TabIndex = 0
        '
        'Txt傾斜角6
        '
        Me.Txt傾斜角6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt傾斜角6.Location = New System.Drawing.Point(1, 148)
        Me.Txt傾斜角6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt傾斜角6.Name = "Txt傾斜角6"
        Me.Txt傾斜角6.Size = New System.Drawing.Size(101, 22)
        Me.Txt傾斜角6.TabIndex = 4
        '
        'Label506
        '
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(29, 6)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(47, 15)
        Me.Label506.TabIndex = 24
        Me.Label506.Text = "６列目"
        '
        'Cmb杭種継6
        '
        Me.Cmb杭種継6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継6.FormattingEnabled = True
        Me.Cmb杭種継6.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当", "なし"})
        Me.Cmb杭種継6.Location = New System.Drawing.Point(1, 51)
        Me.Cmb杭種継6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種継6.Name = "Cmb杭種継6"
        Me.Cmb杭種継6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種継6.TabIndex = 1
        Me.Cmb杭種継6.Tag = "5"
        '
        'Txt埋込長6
        '
        Me.Txt埋込長6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt埋込長6.Location = New System.Drawing.Point(1, 124)
        Me.Txt埋込長6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt埋込長6.Name = "Txt埋込長6"
        Me.Txt埋込長6.Size = New System.Drawing.Size(101, 22)
        Me.Txt埋込長6.TabIndex = 3
        Me.Txt埋込長6.Visible = False
        '
        'Cmb杭種本6
        '
        Me.Cmb杭種本6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本6.FormattingEnabled = True
        Me.Cmb杭種本6.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb杭種本6.Location = New System.Drawing.Point(1, 26)
        Me.Cmb杭種本6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種本6.Name = "Cmb杭種本6"
        Me.Cmb杭種本6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種本6.TabIndex = 0
        '
        'Txt杭長6
        '
        Me.Txt杭長6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭長6.Location = New System.Drawing.Point(1, 100)
        Me.Txt杭長6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭長6.Name = "Txt杭長6"
        Me.Txt杭長6.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭長6.TabIndex = 2
        '
        'Txt杭間隔6
        '
        Me.Txt杭間隔6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭間隔6.Location = New System.Drawing.Point(1, 76)
        Me.Txt杭間隔6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭間隔6.Name = "Txt杭間隔6"
        Me.Txt杭間隔6.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭間隔6.TabIndex = 1
        '
        'Pnlカタログ鋼管6
        '
        Me.Pnlカタログ鋼管6.Controls.Add(Me.Label507)
        Me.Pnlカタログ鋼管6.Controls.Add(Me.Cmb外径6)
        Me.Pnlカタログ鋼管6.Location = New System.Drawing.Point(5, 180)
        Me.Pnlカタログ鋼管6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnlカタログ鋼管6.Name = "Pnlカタログ鋼管6"
        Me.Pnlカタログ鋼管6.Size = New System.Drawing.Size(109, 56)
        Me.Pnlカタログ鋼管6.TabIndex = 1
        '
        'Label507
        '
        Me.Label507.AutoSize = True
        Me.Label507.Location = New System.Drawing.Point(4, 31)
        Me.Label507.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(89, 15)
        Me.Label507.TabIndex = 10
        Me.Label507.Text = "※裏にH鋼用"
        Me.Label507.Visible = False
        '
        'Cmb外径6
        '
        Me.Cmb外径6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径6.FormattingEnabled = True
        Me.Cmb外径6.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径6.Location = New System.Drawing.Point(0, 15)
        Me.Cmb外径6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb外径6.Name = "Cmb外径6"
        Me.Cmb外径6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb外径6.TabIndex = 1
        Me.Cmb外径6.Tag = "5"
        '
        'PnlH鋼6
        '
        Me.PnlH鋼6.Controls.Add(Me.Label508)
        Me.PnlH鋼6.Controls.Add(Me.CmbH鋼設置方向6)
        Me.PnlH鋼6.Controls.Add(Me.TxtH鋼フランジ6)
        Me.PnlH鋼6.Controls.Add(Me.TxtH鋼ウェブ6)
        Me.PnlH鋼6.Controls.Add(Me.TxtH鋼幅6)
        Me.PnlH鋼6.Controls.Add(Me.TxtH鋼高さ6)
        Me.PnlH鋼6.Location = New System.Drawing.Point(124, 240)
        Me.PnlH鋼6.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlH鋼6.Name = "PnlH鋼6"
        Me.PnlH鋼6.Size = New System.Drawing.Size(111, 131)
        Me.PnlH鋼6.TabIndex = 4
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Location = New System.Drawing.Point(113, 61)
        Me.Label508.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(115, 15)
        Me.Label508.TabIndex = 29
        Me.Label508.Text = "※裏に鋼管杭あり"
        Me.Label508.Visible = False
        '
        'CmbH鋼設置方向6
        '
        Me.CmbH鋼設置方向6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向6.FormattingEnabled = True
        Me.CmbH鋼設置方向6.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向6.Location = New System.Drawing.Point(1, 98)
        Me.CmbH鋼設置方向6.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbH鋼設置方向6.Name = "CmbH鋼設置方向6"
        Me.CmbH鋼設置方向6.Size = New System.Drawing.Size(101, 23)
        Me.CmbH鋼設置方向6.TabIndex = 18
        '
        'TxtH鋼フランジ6
        '
        Me.TxtH鋼フランジ6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼フランジ6.Location = New System.Drawing.Point(1, 72)
        Me.TxtH鋼フランジ6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼フランジ6.Name = "TxtH鋼フランジ6"
        Me.TxtH鋼フランジ6.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼フランジ6.TabIndex = 17
        '
        'TxtH鋼ウェブ6
        '
        Me.TxtH鋼ウェブ6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼ウェブ6.Location = New System.Drawing.Point(1, 49)
        Me.TxtH鋼ウェブ6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼ウェブ6.Name = "TxtH鋼ウェブ6"
        Me.TxtH鋼ウェブ6.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼ウェブ6.TabIndex = 3
        '
        'TxtH鋼幅6
        '
        Me.TxtH鋼幅6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼幅6.Location = New System.Drawing.Point(1, 25)
        Me.TxtH鋼幅6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼幅6.Name = "TxtH鋼幅6"
        Me.TxtH鋼幅6.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼幅6.TabIndex = 2
        '
        'TxtH鋼高さ6
        '
        Me.TxtH鋼高さ6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼高さ6.Location = New System.Drawing.Point(1, 1)
        Me.TxtH鋼高さ6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼高さ6.Name = "TxtH鋼高さ6"
        Me.TxtH鋼高さ6.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼高さ6.TabIndex = 1
        '
        'Pnl鋼管6
        '
        Me.Pnl鋼管6.Controls.Add(Me.Label509)
        Me.Pnl鋼管6.Controls.Add(Me.Label510)
        Me.Pnl鋼管6.Controls.Add(Me.Txt外径直接6)
        Me.Pnl鋼管6.Controls.Add(Me.Txt杭厚直接本6)
        Me.Pnl鋼管6.Controls.Add(Me.Cmb杭厚本6)
        Me.Pnl鋼管6.Location = New System.Drawing.Point(5, 240)
        Me.Pnl鋼管6.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl鋼管6.Name = "Pnl鋼管6"
        Me.Pnl鋼管6.Size = New System.Drawing.Size(109, 126)
        Me.Pnl鋼管6.TabIndex = 3
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.Location = New System.Drawing.Point(4, 78)
        Me.Label509.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(104, 15)
        Me.Label509.TabIndex = 18
        Me.Label509.Text = "※↑Cmb,Txt重"
        Me.Label509.Visible = False
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        Me.Label510.Location = New System.Drawing.Point(4, 99)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(89, 15)
        Me.Label510.TabIndex = 17
        Me.Label510.Text = "※裏にH鋼用"
        Me.Label510.Visible = False
        '
        'Txt外径直接6
        '
        Me.Txt外径直接6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt外径直接6.Location = New System.Drawing.Point(1, 1)
        Me.Txt外径直接6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt外径直接6.Name = "Txt外径直接6"
        Me.Txt外径直接6.Size = New System.Drawing.Size(101, 22)
        Me.Txt外径直接6.TabIndex = 1
        '
        'Txt杭厚直接本6
        '
        Me.Txt杭厚直接本6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭厚直接本6.Location = New System.Drawing.Point(1, 25)
        Me.Txt杭厚直接本6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接本6.Name = "Txt杭厚直接本6"
        Me.Txt杭厚直接本6.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接本6.TabIndex = 2
        '
        'Cmb杭厚本6
        '
        Me.Cmb杭厚本6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本6.FormattingEnabled = True
        Me.Cmb杭厚本6.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本6.Location = New System.Drawing.Point(1, 25)
        Me.Cmb杭厚本6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚本6.Name = "Cmb杭厚本6"
        Me.Cmb杭厚本6.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚本6.TabIndex = 3
        '
        'Pnl杭寸法5
        '
        Me.Pnl杭寸法5.Controls.Add(Me.Txt杭の単重5)
        Me.Pnl杭寸法5.Controls.Add(Me.Txt杭のヤング係数5)
        Me.Pnl杭寸法5.Controls.Add(Me.Pnl継手A5)
        Me.Pnl杭寸法5.Controls.Add(Me.PnlカタログH鋼5)
        Me.Pnl杭寸法5.Controls.Add(Me.Pnl継手B5)
        Me.Pnl杭寸法5.Controls.Add(Me.Panel95)
        Me.Pnl杭寸法5.Controls.Add(Me.Pnlカタログ鋼管5)
        Me.Pnl杭寸法5.Controls.Add(Me.PnlH鋼5)
        Me.Pnl杭寸法5.Controls.Add(Me.Pnl鋼管5)
        Me.Pnl杭寸法5.Location = New System.Drawing.Point(1212, 21)
        Me.Pnl杭寸法5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl杭寸法5.Name = "Pnl杭寸法5"
        Me.Pnl杭寸法5.Size = New System.Drawing.Size(237, 530)
        Me.Pnl杭寸法5.TabIndex = 12
        '
        'Txt杭の単重5
        '
        Me.Txt杭の単重5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭の単重5.Location = New System.Drawing.Point(8, 496)
        Me.Txt杭の単重5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭の単重5.Name = "Txt杭の単重5"
        Me.Txt杭の単重5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭の単重5.TabIndex = 8
        '
        'Txt杭のヤング係数5
        '
        Me.Txt杭のヤング係数5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭のヤング係数5.Location = New System.Drawing.Point(8, 472)
        Me.Txt杭のヤング係数5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭のヤング係数5.Name = "Txt杭のヤング係数5"
        Me.Txt杭のヤング係数5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭のヤング係数5.TabIndex = 7
        '
        'Pnl継手A5
        '
        Me.Pnl継手A5.Controls.Add(Me.Txt杭厚直接継5)
        Me.Pnl継手A5.Controls.Add(Me.Cmb杭厚継5)
        Me.Pnl継手A5.Location = New System.Drawing.Point(5, 374)
        Me.Pnl継手A5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl継手A5.Name = "Pnl継手A5"
        Me.Pnl継手A5.Size = New System.Drawing.Size(109, 30)
        Me.Pnl継手A5.TabIndex = 5
        '
        'Txt杭厚直接継5
        '
        Me.Txt杭厚直接継5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭厚直接継5.Location = New System.Drawing.Point(3, 1)
        Me.Txt杭厚直接継5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接継5.Name = "Txt杭厚直接継5"
        Me.Txt杭厚直接継5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接継5.TabIndex = 14
        '
        'Cmb杭厚継5
        '
        Me.Cmb杭厚継5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚継5.FormattingEnabled = True
        Me.Cmb杭厚継5.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継5.Location = New System.Drawing.Point(1, 1)
        Me.Cmb杭厚継5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚継5.Name = "Cmb杭厚継5"
        Me.Cmb杭厚継5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚継5.TabIndex = 15
        '
        'PnlカタログH鋼5
        '
        Me.PnlカタログH鋼5.Controls.Add(Me.Label499)
        Me.PnlカタログH鋼5.Controls.Add(Me.Cmb系列5)
        Me.PnlカタログH鋼5.Location = New System.Drawing.Point(124, 180)
        Me.PnlカタログH鋼5.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlカタログH鋼5.Name = "PnlカタログH鋼5"
        Me.PnlカタログH鋼5.Size = New System.Drawing.Size(105, 46)
        Me.PnlカタログH鋼5.TabIndex = 2
        '
        'Label499
        '
        Me.Label499.AutoSize = True
        Me.Label499.Location = New System.Drawing.Point(4, 30)
        Me.Label499.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(94, 15)
        Me.Label499.TabIndex = 11
        Me.Label499.Text = "※裏に鋼管用"
        Me.Label499.Visible = False
        '
        'Cmb系列5
        '
        Me.Cmb系列5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列5.FormattingEnabled = True
        Me.Cmb系列5.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列5.Location = New System.Drawing.Point(1, 15)
        Me.Cmb系列5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb系列5.Name = "Cmb系列5"
        Me.Cmb系列5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb系列5.TabIndex = 1
        Me.Cmb系列5.Tag = "4"
        '
        'Pnl継手B5
        '
        Me.Pnl継手B5.Controls.Add(Me.Txt継手位置応力低減率5)
        Me.Pnl継手B5.Controls.Add(Me.Txt継手位置5)
        Me.Pnl継手B5.Location = New System.Drawing.Point(5, 405)
        Me.Pnl継手B5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl継手B5.Name = "Pnl継手B5"
        Me.Pnl継手B5.Size = New System.Drawing.Size(109, 55)
        Me.Pnl継手B5.TabIndex = 6
        Me.Pnl継手B5.Tag = ""
        '
        'Txt継手位置応力低減率5
        '
        Me.Txt継手位置応力低減率5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置応力低減率5.Location = New System.Drawing.Point(3, 25)
        Me.Txt継手位置応力低減率5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置応力低減率5.Name = "Txt継手位置応力低減率5"
        Me.Txt継手位置応力低減率5.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置応力低減率5.TabIndex = 2
        '
        'Txt継手位置5
        '
        Me.Txt継手位置5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置5.Location = New System.Drawing.Point(3, 1)
        Me.Txt継手位置5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置5.Name = "Txt継手位置5"
        Me.Txt継手位置5.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置5.TabIndex = 1
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.Txt傾斜角5)
        Me.Panel95.Controls.Add(Me.Label500)
        Me.Panel95.Controls.Add(Me.Cmb杭種継5)
        Me.Panel95.Controls.Add(Me.Txt埋込長5)
        Me.Panel95.Controls.Add(Me.Cmb杭種本5)
        Me.Panel95.Controls.Add(Me.Txt杭長5)
        Me.Panel95.Controls.Add(Me.Txt杭間隔5)
        Me.Panel95.Location = New System.Drawing.Point(5, 5)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(109, 174)
        Me.Panel95.TabIndex = 0
        '
        'Txt傾斜角5
        '
        Me.Txt傾斜角5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt傾斜角5.Location = New System.Drawing.Point(1, 148)
        Me.Txt傾斜角5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt傾斜角5.Name = "Txt傾斜角5"
        Me.Txt傾斜角5.Size = New System.Drawing.Size(101, 22)
        Me.Txt傾斜角5.TabIndex = 4
        '
        'Label500
        '
        Me.Label500.AutoSize = True
        Me.Label500.Location = New System.Drawing.Point(29, 6)
        Me.Label500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(47, 15)
        Me.Label500.TabIndex = 24
        Me.Label500.Text = "５列目"
        '
        'Cmb杭種継5
        '
        Me.Cmb杭種継5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継5.FormattingEnabled = True
        Me.Cmb杭種継5.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当", "なし"})
        Me.Cmb杭種継5.Location = New System.Drawing.Point(1, 51)
        Me.Cmb杭種継5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種継5.Name = "Cmb杭種継5"
        Me.Cmb杭種継5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種継5.TabIndex = 1
        Me.Cmb杭種継5.Tag = "4"
        '
        'Txt埋込長5
        '
        Me.Txt埋込長5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt埋込長5.Location = New System.Drawing.Point(1, 124)
        Me.Txt埋込長5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt埋込長5.Name = "Txt埋込長5"
        Me.Txt埋込長5.Size = New System.Drawing.Size(101, 22)
        Me.Txt埋込長5.TabIndex = 3
        Me.Txt埋込長5.Visible = False
        '
        'Cmb杭種本5
        '
        Me.Cmb杭種本5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本5.FormattingEnabled = True
        Me.Cmb杭種本5.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb杭種本5.Location = New System.Drawing.Point(1, 26)
        Me.Cmb杭種本5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種本5.Name = "Cmb杭種本5"
        Me.Cmb杭種本5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種本5.TabIndex = 0
        '
        'Txt杭長5
        '
        Me.Txt杭長5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭長5.Location = New System.Drawing.Point(1, 100)
        Me.Txt杭長5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭長5.Name = "Txt杭長5"
        Me.Txt杭長5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭長5.TabIndex = 2
        '
        'Txt杭間隔5
        '
        Me.Txt杭間隔5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭間隔5.Location = New System.Drawing.Point(1, 76)
        Me.Txt杭間隔5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭間隔5.Name = "Txt杭間隔5"
        Me.Txt杭間隔5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭間隔5.TabIndex = 1
        '
        'Pnlカタログ鋼管5
        '
        Me.Pnlカタログ鋼管5.Controls.Add(Me.Label501)
        Me.Pnlカタログ鋼管5.Controls.Add(Me.Cmb外径5)
        Me.Pnlカタログ鋼管5.Location = New System.Drawing.Point(5, 180)
        Me.Pnlカタログ鋼管5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnlカタログ鋼管5.Name = "Pnlカタログ鋼管5"
        Me.Pnlカタログ鋼管5.Size = New System.Drawing.Size(109, 56)
        Me.Pnlカタログ鋼管5.TabIndex = 1
        '
        'Label501
        '
        Me.Label501.AutoSize = True
        Me.Label501.Location = New System.Drawing.Point(4, 31)
        Me.Label501.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(89, 15)
        Me.Label501.TabIndex = 10
        Me.Label501.Text = "※裏にH鋼用"
        Me.Label501.Visible = False
        '
        'Cmb外径5
        '
        Me.Cmb外径5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径5.FormattingEnabled = True
        Me.Cmb外径5.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径5.Location = New System.Drawing.Point(1, 15)
        Me.Cmb外径5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb外径5.Name = "Cmb外径5"
        Me.Cmb外径5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb外径5.TabIndex = 1
        Me.Cmb外径5.Tag = "4"
        '
        'PnlH鋼5
        '
        Me.PnlH鋼5.Controls.Add(Me.Label502)
        Me.PnlH鋼5.Controls.Add(Me.CmbH鋼設置方向5)
        Me.PnlH鋼5.Controls.Add(Me.TxtH鋼フランジ5)
        Me.PnlH鋼5.Controls.Add(Me.TxtH鋼ウェブ5)
        Me.PnlH鋼5.Controls.Add(Me.TxtH鋼幅5)
        Me.PnlH鋼5.Controls.Add(Me.TxtH鋼高さ5)
        Me.PnlH鋼5.Location = New System.Drawing.Point(124, 240)
        Me.PnlH鋼5.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlH鋼5.Name = "PnlH鋼5"
        Me.PnlH鋼5.Size = New System.Drawing.Size(111, 131)
        Me.PnlH鋼5.TabIndex = 4
        '
        'Label502
        '
        Me.Label502.AutoSize = True
        Me.Label502.Location = New System.Drawing.Point(113, 61)
        Me.Label502.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(115, 15)
        Me.Label502.TabIndex = 29
        Me.Label502.Text = "※裏に鋼管杭あり"
        Me.Label502.Visible = False
        '
        'CmbH鋼設置方向5
        '
        Me.CmbH鋼設置方向5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向5.FormattingEnabled = True
        Me.CmbH鋼設置方向5.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向5.Location = New System.Drawing.Point(1, 98)
        Me.CmbH鋼設置方向5.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbH鋼設置方向5.Name = "CmbH鋼設置方向5"
        Me.CmbH鋼設置方向5.Size = New System.Drawing.Size(101, 23)
        Me.CmbH鋼設置方向5.TabIndex = 18
        '
        'TxtH鋼フランジ5
        '
        Me.TxtH鋼フランジ5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼フランジ5.Location = New System.Drawing.Point(1, 72)
        Me.TxtH鋼フランジ5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼フランジ5.Name = "TxtH鋼フランジ5"
        Me.TxtH鋼フランジ5.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼フランジ5.TabIndex = 17
        '
        'TxtH鋼ウェブ5
        '
        Me.TxtH鋼ウェブ5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼ウェブ5.Location = New System.Drawing.Point(1, 49)
        Me.TxtH鋼ウェブ5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼ウェブ5.Name = "TxtH鋼ウェブ5"
        Me.TxtH鋼ウェブ5.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼ウェブ5.TabIndex = 3
        '
        'TxtH鋼幅5
        '
        Me.TxtH鋼幅5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼幅5.Location = New System.Drawing.Point(1, 25)
        Me.TxtH鋼幅5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼幅5.Name = "TxtH鋼幅5"
        Me.TxtH鋼幅5.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼幅5.TabIndex = 2
        '
        'TxtH鋼高さ5
        '
        Me.TxtH鋼高さ5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼高さ5.Location = New System.Drawing.Point(1, 1)
        Me.TxtH鋼高さ5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼高さ5.Name = "TxtH鋼高さ5"
        Me.TxtH鋼高さ5.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼高さ5.TabIndex = 1
        '
        'Pnl鋼管5
        '
        Me.Pnl鋼管5.Controls.Add(Me.Label503)
        Me.Pnl鋼管5.Controls.Add(Me.Label504)
        Me.Pnl鋼管5.Controls.Add(Me.Txt外径直接5)
        Me.Pnl鋼管5.Controls.Add(Me.Txt杭厚直接本5)
        Me.Pnl鋼管5.Controls.Add(Me.Cmb杭厚本5)
        Me.Pnl鋼管5.Location = New System.Drawing.Point(5, 240)
        Me.Pnl鋼管5.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl鋼管5.Name = "Pnl鋼管5"
        Me.Pnl鋼管5.Size = New System.Drawing.Size(109, 126)
        Me.Pnl鋼管5.TabIndex = 3
        '
        'Label503
        '
        Me.Label503.AutoSize = True
        Me.Label503.Location = New System.Drawing.Point(4, 78)
        Me.Label503.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(104, 15)
        Me.Label503.TabIndex = 18
        Me.Label503.Text = "※↑Cmb,Txt重"
        Me.Label503.Visible = False
        '
        'Label504
        '
        Me.Label504.AutoSize = True
        Me.Label504.Location = New System.Drawing.Point(4, 99)
        Me.Label504.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(89, 15)
        Me.Label504.TabIndex = 17
        Me.Label504.Text = "※裏にH鋼用"
        Me.Label504.Visible = False
        '
        'Txt外径直接5
        '
        Me.Txt外径直接5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt外径直接5.Location = New System.Drawing.Point(1, 1)
        Me.Txt外径直接5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt外径直接5.Name = "Txt外径直接5"
        Me.Txt外径直接5.Size = New System.Drawing.Size(101, 22)
        Me.Txt外径直接5.TabIndex = 1
        '
        'Txt杭厚直接本5
        '
        Me.Txt杭厚直接本5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭厚直接本5.Location = New System.Drawing.Point(1, 25)
        Me.Txt杭厚直接本5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接本5.Name = "Txt杭厚直接本5"
        Me.Txt杭厚直接本5.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接本5.TabIndex = 2
        '
        'Cmb杭厚本5
        '
        Me.Cmb杭厚本5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本5.FormattingEnabled = True
        Me.Cmb杭厚本5.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本5.Location = New System.Drawing.Point(1, 25)
        Me.Cmb杭厚本5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚本5.Name = "Cmb杭厚本5"
        Me.Cmb杭厚本5.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚本5.TabIndex = 3
        '
        'Pnl杭寸法4
        '
        Me.Pnl杭寸法4.Controls.Add(Me.Txt杭の単重4)
        Me.Pnl杭寸法4.Controls.Add(Me.Txt杭のヤング係数4)
        Me.Pnl杭寸法4.Controls.Add(Me.PnlカタログH鋼4)
        Me.Pnl杭寸法4.Controls.Add(Me.Pnl継手B4)
        Me.Pnl杭寸法4.Controls.Add(Me.Panel94)
        Me.Pnl杭寸法4.Controls.Add(Me.Pnlカタログ鋼管4)
        Me.Pnl杭寸法4.Controls.Add(Me.PnlH鋼4)
        Me.Pnl杭寸法4.Controls.Add(Me.Pnl鋼管4)
        Me.Pnl杭寸法4.Controls.Add(Me.Pnl継手A4)
        Me.Pnl杭寸法4.Location = New System.Drawing.Point(967, 21)
        Me.Pnl杭寸法4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl杭寸法4.Name = "Pnl杭寸法4"
        Me.Pnl杭寸法4.Size = New System.Drawing.Size(237, 530)
        Me.Pnl杭寸法4.TabIndex = 11
        '
        'Txt杭の単重4
        '
        Me.Txt杭の単重4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭の単重4.Location = New System.Drawing.Point(8, 496)
        Me.Txt杭の単重4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭の単重4.Name = "Txt杭の単重4"
        Me.Txt杭の単重4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭の単重4.TabIndex = 8
        '
        'Txt杭のヤング係数4
        '
        Me.Txt杭のヤング係数4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭のヤング係数4.Location = New System.Drawing.Point(8, 472)
        Me.Txt杭のヤング係数4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭のヤング係数4.Name = "Txt杭のヤング係数4"
        Me.Txt杭のヤング係数4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭のヤング係数4.TabIndex = 7
        '
        'PnlカタログH鋼4
        '
        Me.PnlカタログH鋼4.Controls.Add(Me.Label490)
        Me.PnlカタログH鋼4.Controls.Add(Me.Cmb系列4)
        Me.PnlカタログH鋼4.Location = New System.Drawing.Point(124, 180)
        Me.PnlカタログH鋼4.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlカタログH鋼4.Name = "PnlカタログH鋼4"
        Me.PnlカタログH鋼4.Size = New System.Drawing.Size(105, 46)
        Me.PnlカタログH鋼4.TabIndex = 2
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Location = New System.Drawing.Point(4, 30)
        Me.Label490.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(94, 15)
        Me.Label490.TabIndex = 11
        Me.Label490.Text = "※裏に鋼管用"
        Me.Label490.Visible = False
        '
        'Cmb系列4
        '
        Me.Cmb系列4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列4.FormattingEnabled = True
        Me.Cmb系列4.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列4.Location = New System.Drawing.Point(1, 15)
        Me.Cmb系列4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb系列4.Name = "Cmb系列4"
        Me.Cmb系列4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb系列4.TabIndex = 1
        Me.Cmb系列4.Tag = "3"
        '
        'Pnl継手B4
        '
        Me.Pnl継手B4.Controls.Add(Me.Txt継手位置応力低減率4)
        Me.Pnl継手B4.Controls.Add(Me.Txt継手位置4)
        Me.Pnl継手B4.Location = New System.Drawing.Point(5, 405)
        Me.Pnl継手B4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl継手B4.Name = "Pnl継手B4"
        Me.Pnl継手B4.Size = New System.Drawing.Size(109, 55)
        Me.Pnl継手B4.TabIndex = 6
        Me.Pnl継手B4.Tag = ""
        '
        'Txt継手位置応力低減率4
        '
        Me.Txt継手位置応力低減率4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置応力低減率4.Location = New System.Drawing.Point(3, 25)
        Me.Txt継手位置応力低減率4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置応力低減率4.Name = "Txt継手位置応力低減率4"
        Me.Txt継手位置応力低減率4.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置応力低減率4.TabIndex = 2
        '
        'Txt継手位置4
        '
        Me.Txt継手位置4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt継手位置4.Location = New System.Drawing.Point(3, 1)
        Me.Txt継手位置4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt継手位置4.Name = "Txt継手位置4"
        Me.Txt継手位置4.Size = New System.Drawing.Size(101, 22)
        Me.Txt継手位置4.TabIndex = 1
        '
        'Panel94
        '
        Me.Panel94.Controls.Add(Me.Txt傾斜角4)
        Me.Panel94.Controls.Add(Me.Label494)
        Me.Panel94.Controls.Add(Me.Cmb杭種継4)
        Me.Panel94.Controls.Add(Me.Txt埋込長4)
        Me.Panel94.Controls.Add(Me.Cmb杭種本4)
        Me.Panel94.Controls.Add(Me.Txt杭長4)
        Me.Panel94.Controls.Add(Me.Txt杭間隔4)
        Me.Panel94.Location = New System.Drawing.Point(5, 5)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(109, 174)
        Me.Panel94.TabIndex = 0
        '
        'Txt傾斜角4
        '
        Me.Txt傾斜角4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt傾斜角4.Location = New System.Drawing.Point(1, 148)
        Me.Txt傾斜角4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt傾斜角4.Name = "Txt傾斜角4"
        Me.Txt傾斜角4.Size = New System.Drawing.Size(101, 22)
        Me.Txt傾斜角4.TabIndex = 4
        '
        'Label494
        '
        Me.Label494.AutoSize = True
        Me.Label494.Location = New System.Drawing.Point(29, 6)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(47, 15)
        Me.Label494.TabIndex = 24
        Me.Label494.Text = "４列目"
        '
        'Cmb杭種継4
        '
        Me.Cmb杭種継4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継4.FormattingEnabled = True
        Me.Cmb杭種継4.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当", "なし"})
        Me.Cmb杭種継4.Location = New System.Drawing.Point(1, 51)
        Me.Cmb杭種継4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種継4.Name = "Cmb杭種継4"
        Me.Cmb杭種継4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種継4.TabIndex = 1
        Me.Cmb杭種継4.Tag = "3"
        '
        'Txt埋込長4
        '
        Me.Txt埋込長4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt埋込長4.Location = New System.Drawing.Point(1, 124)
        Me.Txt埋込長4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt埋込長4.Name = "Txt埋込長4"
        Me.Txt埋込長4.Size = New System.Drawing.Size(101, 22)
        Me.Txt埋込長4.TabIndex = 3
        Me.Txt埋込長4.Visible = False
        '
        'Cmb杭種本4
        '
        Me.Cmb杭種本4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本4.FormattingEnabled = True
        Me.Cmb杭種本4.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb杭種本4.Location = New System.Drawing.Point(1, 26)
        Me.Cmb杭種本4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種本4.Name = "Cmb杭種本4"
        Me.Cmb杭種本4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種本4.TabIndex = 0
        '
        'Txt杭長4
        '
        Me.Txt杭長4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭長4.Location = New System.Drawing.Point(1, 100)
        Me.Txt杭長4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭長4.Name = "Txt杭長4"
        Me.Txt杭長4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭長4.TabIndex = 2
        '
        'Txt杭間隔4
        '
        Me.Txt杭間隔4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭間隔4.Location = New System.Drawing.Point(1, 76)
        Me.Txt杭間隔4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭間隔4.Name = "Txt杭間隔4"
        Me.Txt杭間隔4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭間隔4.TabIndex = 1
        '
        'Pnlカタログ鋼管4
        '
        Me.Pnlカタログ鋼管4.Controls.Add(Me.Label495)
        Me.Pnlカタログ鋼管4.Controls.Add(Me.Cmb外径4)
        Me.Pnlカタログ鋼管4.Location = New System.Drawing.Point(5, 180)
        Me.Pnlカタログ鋼管4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnlカタログ鋼管4.Name = "Pnlカタログ鋼管4"
        Me.Pnlカタログ鋼管4.Size = New System.Drawing.Size(109, 56)
        Me.Pnlカタログ鋼管4.TabIndex = 1
        '
        'Label495
        '
        Me.Label495.AutoSize = True
        Me.Label495.Location = New System.Drawing.Point(4, 31)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(89, 15)
        Me.Label495.TabIndex = 10
        Me.Label495.Text = "※裏にH鋼用"
        Me.Label495.Visible = False
        '
        'Cmb外径4
        '
        Me.Cmb外径4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径4.FormattingEnabled = True
        Me.Cmb外径4.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径4.Location = New System.Drawing.Point(1, 15)
        Me.Cmb外径4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb外径4.Name = "Cmb外径4"
        Me.Cmb外径4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb外径4.TabIndex = 1
        Me.Cmb外径4.Tag = "3"
        '
        'PnlH鋼4
        '
        Me.PnlH鋼4.Controls.Add(Me.Label496)
        Me.PnlH鋼4.Controls.Add(Me.TxtH鋼フランジ4)
        Me.PnlH鋼4.Controls.Add(Me.TxtH鋼ウェブ4)
        Me.PnlH鋼4.Controls.Add(Me.TxtH鋼幅4)
        Me.PnlH鋼4.Controls.Add(Me.TxtH鋼高さ4)
        Me.PnlH鋼4.Controls.Add(Me.CmbH鋼設置方向4)
        Me.PnlH鋼4.Location = New System.Drawing.Point(124, 240)
        Me.PnlH鋼4.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlH鋼4.Name = "PnlH鋼4"
        Me.PnlH鋼4.Size = New System.Drawing.Size(111, 131)
        Me.PnlH鋼4.TabIndex = 4
        '
        'Label496
        '
        Me.Label496.AutoSize = True
        Me.Label496.Location = New System.Drawing.Point(113, 61)
        Me.Label496.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(115, 15)
        Me.Label496.TabIndex = 29
        Me.Label496.Text = "※裏に鋼管杭あり"
        Me.Label496.Visible = False
        '
        'TxtH鋼フランジ4
        '
        Me.TxtH鋼フランジ4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼フランジ4.Location = New System.Drawing.Point(1, 72)
        Me.TxtH鋼フランジ4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼フランジ4.Name = "TxtH鋼フランジ4"
        Me.TxtH鋼フランジ4.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼フランジ4.TabIndex = 17
        '
        'TxtH鋼ウェブ4
        '
        Me.TxtH鋼ウェブ4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼ウェブ4.Location = New System.Drawing.Point(1, 49)
        Me.TxtH鋼ウェブ4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼ウェブ4.Name = "TxtH鋼ウェブ4"
        Me.TxtH鋼ウェブ4.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼ウェブ4.TabIndex = 3
        '
        'TxtH鋼幅4
        '
        Me.TxtH鋼幅4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼幅4.Location = New System.Drawing.Point(1, 25)
        Me.TxtH鋼幅4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼幅4.Name = "TxtH鋼幅4"
        Me.TxtH鋼幅4.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼幅4.TabIndex = 2
        '
        'TxtH鋼高さ4
        '
        Me.TxtH鋼高さ4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH鋼高さ4.Location = New System.Drawing.Point(1, 1)
        Me.TxtH鋼高さ4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtH鋼高さ4.Name = "TxtH鋼高さ4"
        Me.TxtH鋼高さ4.Size = New System.Drawing.Size(101, 22)
        Me.TxtH鋼高さ4.TabIndex = 1
        '
        'CmbH鋼設置方向4
        '
        Me.CmbH鋼設置方向4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向4.FormattingEnabled = True
        Me.CmbH鋼設置方向4.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向4.Location = New System.Drawing.Point(1, 98)
        Me.CmbH鋼設置方向4.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbH鋼設置方向4.Name = "CmbH鋼設置方向4"
        Me.CmbH鋼設置方向4.Size = New System.Drawing.Size(101, 23)
        Me.CmbH鋼設置方向4.TabIndex = 18
        '
        'Pnl鋼管4
        '
        Me.Pnl鋼管4.Controls.Add(Me.Label497)
        Me.Pnl鋼管4.Controls.Add(Me.Label498)
        Me.Pnl鋼管4.Controls.Add(Me.Txt外径直接4)
        Me.Pnl鋼管4.Controls.Add(Me.Txt杭厚直接本4)
        Me.Pnl鋼管4.Controls.Add(Me.Cmb杭厚本4)
        Me.Pnl鋼管4.Location = New System.Drawing.Point(5, 240)
        Me.Pnl鋼管4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl鋼管4.Name = "Pnl鋼管4"
        Me.Pnl鋼管4.Size = New System.Drawing.Size(109, 126)
        Me.Pnl鋼管4.TabIndex = 3
        '
        'Label497
        '
        Me.Label497.AutoSize = True
        Me.Label497.Location = New System.Drawing.Point(4, 78)
        Me.Label497.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(104, 15)
        Me.Label497.TabIndex = 18
        Me.Label497.Text = "※↑Cmb,Txt重"
        Me.Label497.Visible = False
        '
        'Label498
        '
        Me.Label498.AutoSize = True
        Me.Label498.Location = New System.Drawing.Point(4, 99)
        Me.Label498.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(89, 15)
        Me.Label498.TabIndex = 17
        Me.Label498.Text = "※裏にH鋼用"
        Me.Label498.Visible = False
        '
        'Txt外径直接4
        '
        Me.Txt外径直接4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt外径直接4.Location = New System.Drawing.Point(1, 1)
        Me.Txt外径直接4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt外径直接4.Name = "Txt外径直接4"
        Me.Txt外径直接4.Size = New System.Drawing.Size(101, 22)
        Me.Txt外径直接4.TabIndex = 1
        '
        'Txt杭厚直接本4
        '
        Me.Txt杭厚直接本4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭厚直接本4.Location = New System.Drawing.Point(1, 25)
        Me.Txt杭厚直接本4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接本4.Name = "Txt杭厚直接本4"
        Me.Txt杭厚直接本4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接本4.TabIndex = 2
        '
        'Cmb杭厚本4
        '
        Me.Cmb杭厚本4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本4.FormattingEnabled = True
        Me.Cmb杭厚本4.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本4.Location = New System.Drawing.Point(1, 25)
        Me.Cmb杭厚本4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚本4.Name = "Cmb杭厚本4"
        Me.Cmb杭厚本4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚本4.TabIndex = 3
        '
        'Pnl継手A4
        '
        Me.Pnl継手A4.Controls.Add(Me.Txt杭厚直接継4)
        Me.Pnl継手A4.Controls.Add(Me.Cmb杭厚継4)
        Me.Pnl継手A4.Location = New System.Drawing.Point(5, 374)
        Me.Pnl継手A4.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl継手A4.Name = "Pnl継手A4"
        Me.Pnl継手A4.Size = New System.Drawing.Size(109, 30)
        Me.Pnl継手A4.TabIndex = 5
        '
        'Txt杭厚直接継4
        '
        Me.Txt杭厚直接継4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭厚直接継4.Location = New System.Drawing.Point(3, 1)
        Me.Txt杭厚直接継4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭厚直接継4.Name = "Txt杭厚直接継4"
        Me.Txt杭厚直接継4.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭厚直接継4.TabIndex = 14
        '
        'Cmb杭厚継4
        '
        Me.Cmb杭厚継4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚継4.FormattingEnabled = True
        Me.Cmb杭厚継4.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継4.Location = New System.Drawing.Point(1, 1)
        Me.Cmb杭厚継4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭厚継4.Name = "Cmb杭厚継4"
        Me.Cmb杭厚継4.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭厚継4.TabIndex = 15
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.Label489)
        Me.Panel86.Controls.Add(Me.Label491)
        Me.Panel86.Controls.Add(Me.Label492)
        Me.Panel86.Controls.Add(Me.Label493)
        Me.Panel86.Location = New System.Drawing.Point(8, 489)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(208, 62)
        Me.Panel86.TabIndex = 10
        '
        'Label489
        '
        Me.Label489.AutoSize = True
        Me.Label489.Location = New System.Drawing.Point(128, 9)
        Me.Label489.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(72, 15)
        Me.Label489.TabIndex = 27
        Me.Label489.Text = "(kN/mm2)"
        '
        'Label491
        '
        Me.Label491.AutoSize = True
        Me.Label491.Location = New System.Drawing.Point(3, 32)
        Me.Label491.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(124, 15)
        Me.Label491.TabIndex = 7
        Me.Label491.Text = "杭の単位体積重量"
        '
        'Label492
        '
        Me.Label492.AutoSize = True
        Me.Label492.Location = New System.Drawing.Point(3, 9)
        Me.Label492.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(99, 15)
        Me.Label492.TabIndex = 9
        Me.Label492.Text = "杭のヤング係数"
        '
        'Label493
        '
        Me.Label493.AutoSize = True
        Me.Label493.Location = New System.Drawing.Point(140, 32)
        Me.Label493.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(61, 15)
        Me.Label493.TabIndex = 13
        Me.Label493.Text = "(kN/m3)"
        '
        'Pnl杭寸法1
        '
        Me.Pnl杭寸法1.Controls.Add(Me.Txt杭の単重1)
        Me.Pnl杭寸法1.Controls.Add(Me.Txt杭のヤング係数1)
        Me.Pnl杭寸法1.Controls.Add(Me.PnlカタログH鋼1)
        Me.Pnl杭寸法1.Controls.Add(Me.Pnl杭共通1)
        Me.Pnl杭寸法1.Controls.Add(Me.PnlH鋼1)
        Me.Pnl杭寸法1.Controls.Add(Me.Pnl鋼管1)
        Me.Pnl杭寸法1.Controls.Add(Me.Pnlカタログ鋼管1)
        Me.Pnl杭寸法1.Controls.Add(Me.Pnl継手B1)
        Me.Pnl杭寸法1.Controls.Add(Me.Pnl継手A1)
        Me.Pnl杭寸法1.Location = New System.Drawing.Point(218, 21)
        Me.Pnl杭寸法1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl杭寸法1.Name = "Pnl杭寸法1"
        Me.Pnl杭寸法1.Size = New System.Drawing.Size(237, 530)
        Me.Pnl杭寸法1.TabIndex = 0
        '
        'Txt杭の単重1
        '
        Me.Txt杭の単重1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭の単重1.Location = New System.Drawing.Point(7, 496)
        Me.Txt杭の単重1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭の単重1.Name = "Txt杭の単重1"
        Me.Txt杭の単重1.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭の単重1.TabIndex = 8
        '
        'Txt杭のヤング係数1
        '
        Me.Txt杭のヤング係数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭のヤング係数1.Location = New System.Drawing.Point(7, 472)
        Me.Txt杭のヤング係数1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭のヤング係数1.Name = "Txt杭のヤング係数1"
        Me.Txt杭のヤング係数1.Size = New System.Drawing.Size(101, 22)
        Me.Txt杭のヤング係数1.TabIndex = 7
        '
        'PnlカタログH鋼1
        '
        Me.PnlカタログH鋼1.Controls.Add(Me.Label304)
        Me.PnlカタログH鋼1.Controls.Add(Me.Cmb系列1)
        Me.PnlカタログH鋼1.Location = New System.Drawing.Point(124, 180)
        Me.PnlカタログH鋼1.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlカタログH鋼1.Name = "PnlカタログH鋼1"
        Me.PnlカタログH鋼1.Size = New System.Drawing.Size(105, 46)
        Me.PnlカタログH鋼1.TabIndex = 2
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(4, 30)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(94, 15)
        Me.Label304.TabIndex = 11
        Me.Label304.Text = "※裏に鋼管用"
        Me.Label304.Visible = False
        '
        'Cmb系列1
        '
        Me.Cmb系列1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列1.FormattingEnabled = True
        Me.Cmb系列1.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列1.Location = New System.Drawing.Point(1, 15)
        Me.Cmb系列1.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb系列1.Name = "Cmb系列1"
        Me.Cmb系列1.Size = New System.Drawing.Size(101, 23)
        Me.Cmb系列1.TabIndex = 1
        Me.Cmb系列1.Tag = "0"
        '
        'Pnl杭共通1
        '
        Me.Pnl杭共通1.Controls.Add(Me.Txt傾斜角1)
        Me.Pnl杭共通1.Controls.Add(Me.Label90)
        Me.Pnl杭共通1.Controls.Add(Me.Cmb杭種継1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt埋込長1)
        Me.Pnl杭共通1.Controls.Add(Me.Cmb杭種本1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt杭長1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt杭間隔1)
        Me.Pnl杭共通1.Location = New System.Drawing.Point(5, 5)
        Me.Pnl杭共通1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl杭共通1.Name = "Pnl杭共通1"
        Me.Pnl杭共通1.Size = New System.Drawing.Size(109, 174)
        Me.Pnl杭共通1.TabIndex = 0
        '
        'Txt傾斜角1
        '
        Me.Txt傾斜角1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt傾斜角1.Location = New System.Drawing.Point(1, 148)
        Me.Txt傾斜角1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt傾斜角1.Name = "Txt傾斜角1"
        Me.Txt傾斜角1.Size = New System.Drawing.Size(101, 22)
        Me.Txt傾斜角1.TabIndex = 4
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(28, 6)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(47, 15)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "１列目"
        '
        'Cmb杭種継1
        '
        Me.Cmb杭種継1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継1.FormattingEnabled = True
        Me.Cmb杭種継1.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当", "なし"})
        Me.Cmb杭種継1.Location = New System.Drawing.Point(1, 51)
        Me.Cmb杭種継1.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種継1.Name = "Cmb杭種継1"
        Me.Cmb杭種継1.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種継1.TabIndex = 1
        Me.Cmb杭種継1.Tag = "0"
        '
        'Txt埋込長1
        '
        Me.Txt埋込長1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt埋込長1.Location = New System.Drawing.Point(1, 124)
        Me.Txt埋込長1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt埋込長1.Name = "Txt埋込長1"
        Me.Txt埋込長1.Size = New System.Drawing.Size(101, 22)
        Me.Txt埋込長1.TabIndex = 3
        Me.Txt埋込長1.Visible = False
        '
        'Cmb杭種本1
        '
        Me.Cmb杭種本1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本1.FormattingEnabled = True
        Me.Cmb杭種本1.Items.AddRange(New Object() {"SKK400", "SKK490", "SM490Y相当", "SM570相当"})
        Me.Cmb杭種本1.Location = New System.Drawing.Point(1, 26)
        Me.Cmb杭種本1.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb杭種本1.Name = "Cmb杭種本1"
        Me.Cmb杭種本1.Size = New System.Drawing.Size(101, 23)
        Me.Cmb杭種本1.TabIndex = 0
        '
        'Txt杭長1
        '
        Me.Txt杭長1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭長1.Location = New System.Drawing.Point(1, 100)
        Me.Txt杭長1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭長1.Name = "Txt杭長1"
    End Sub
End Class
