Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "開く"
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "上書き保存"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算・帳票作成"
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton6"
        Me.ToolStripButton5.ToolTipText = "帳票印刷"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ToolStripButton7"
        Me.ToolStripButton6.ToolTipText = "ヘルプ"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Yu Gothic UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1003)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1206, 38)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(986, 33)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(200, 33)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripButton壁体
        '
        Me.ToolStripButton壁体.AutoSize = False
        Me.ToolStripButton壁体.CheckOnClick = True
        Me.ToolStripButton壁体.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton壁体.Image = CType(resources.GetObject("ToolStripButton壁体.Image"), System.Drawing.Image)
        Me.ToolStripButton壁体.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton壁体.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton壁体.Name = "ToolStripButton壁体"
        Me.ToolStripButton壁体.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton壁体.Text = "壁体構成"
        Me.ToolStripButton壁体.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton外力
        '
        Me.ToolStripButton外力.AutoSize = False
        Me.ToolStripButton外力.CheckOnClick = True
        Me.ToolStripButton外力.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton外力.Image = CType(resources.GetObject("ToolStripButton外力.Image"), System.Drawing.Image)
        Me.ToolStripButton外力.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton外力.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton外力.Name = "ToolStripButton外力"
        Me.ToolStripButton外力.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton外力.Text = "外力諸元"
        Me.ToolStripButton外力.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton設計
        '
        Me.ToolStripButton設計.AutoSize = False
        Me.ToolStripButton設計.CheckOnClick = True
        Me.ToolStripButton設計.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton設計.Image = CType(resources.GetObject("ToolStripButton設計.Image"), System.Drawing.Image)
        Me.ToolStripButton設計.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton設計.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton設計.Name = "ToolStripButton設計"
        Me.ToolStripButton設計.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton設計.Text = "設計条件"
        Me.ToolStripButton設計.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton設計, Me.ToolStripButton検討ケース, Me.ToolStripButton壁体, Me.ToolStripButton水位, Me.ToolStripButton外力, Me.ToolStripButton杭条件, Me.ToolStripButton矢板条件, Me.ToolStripButton支持})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1206, 41)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton検討ケース
        '
        Me.ToolStripButton検討ケース.AutoSize = False
        Me.ToolStripButton検討ケース.CheckOnClick = True
        Me.ToolStripButton検討ケース.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton検討ケース.Image = CType(resources.GetObject("ToolStripButton検討ケース.Image"), System.Drawing.Image)
        Me.ToolStripButton検討ケース.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton検討ケース.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton検討ケース.Name = "ToolStripButton検討ケース"
        Me.ToolStripButton検討ケース.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton検討ケース.Text = "検討ｹｰｽ"
        Me.ToolStripButton検討ケース.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton水位
        '
        Me.ToolStripButton水位.AutoSize = False
        Me.ToolStripButton水位.CheckOnClick = True
        Me.ToolStripButton水位.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton水位.Image = CType(resources.GetObject("ToolStripButton水位.Image"), System.Drawing.Image)
        Me.ToolStripButton水位.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton水位.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton水位.Name = "ToolStripButton水位"
        Me.ToolStripButton水位.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton水位.Text = "水位"
        Me.ToolStripButton水位.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton杭条件
        '
        Me.ToolStripButton杭条件.AutoSize = False
        Me.ToolStripButton杭条件.CheckOnClick = True
        Me.ToolStripButton杭条件.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton杭条件.Image = CType(resources.GetObject("ToolStripButton杭条件.Image"), System.Drawing.Image)
        Me.ToolStripButton杭条件.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton杭条件.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton杭条件.Name = "ToolStripButton杭条件"
        Me.ToolStripButton杭条件.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton杭条件.Text = "杭条件"
        Me.ToolStripButton杭条件.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton矢板条件
        '
        Me.ToolStripButton矢板条件.AutoSize = False
        Me.ToolStripButton矢板条件.CheckOnClick = True
        Me.ToolStripButton矢板条件.Image = CType(resources.GetObject("ToolStripButton矢板条件.Image"), System.Drawing.Image)
        Me.ToolStripButton矢板条件.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton矢板条件.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton矢板条件.Name = "ToolStripButton矢板条件"
        Me.ToolStripButton矢板条件.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton矢板条件.Text = "矢板条件"
        Me.ToolStripButton矢板条件.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton支持
        '
        Me.ToolStripButton支持.AutoSize = False
        Me.ToolStripButton支持.CheckOnClick = True
        Me.ToolStripButton支持.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton支持.Image = CType(resources.GetObject("ToolStripButton支持.Image"), System.Drawing.Image)
        Me.ToolStripButton支持.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton支持.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton支持.Name = "ToolStripButton支持"
        Me.ToolStripButton支持.Size = New System.Drawing.Size(70, 38)
        Me.ToolStripButton支持.Text = "支持力"
        Me.ToolStripButton支持.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton支持.ToolTipText = "支持力"
        '
        'TabControl設計
        '
        Me.TabControl設計.Controls.Add(Me.TabPage共通)
        Me.TabControl設計.Controls.Add(Me.TabPage重力式)
        Me.TabControl設計.Controls.Add(Me.TabPage杭式)
        Me.TabControl設計.Controls.Add(Me.TabPage矢板式)
        Me.TabControl設計.Controls.Add(Me.TabPage設計震度)
        Me.TabControl設計.Location = New System.Drawing.Point(13, 94)
        Me.TabControl設計.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl設計.Name = "TabControl設計"
        Me.TabControl設計.SelectedIndex = 0
        Me.TabControl設計.Size = New System.Drawing.Size(1178, 873)
        Me.TabControl設計.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl設計.TabIndex = 0
        '
        'TabPage共通
        '
        Me.TabPage共通.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage共通.Controls.Add(Me.GroupBox2)
        Me.TabPage共通.Controls.Add(Me.BtnOption共通)
        Me.TabPage共通.Controls.Add(Me.Pic基礎形状)
        Me.TabPage共通.Controls.Add(Me.GroupBox46)
        Me.TabPage共通.Controls.Add(Me.GroupBoxフレーム計算条件)
        Me.TabPage共通.Controls.Add(Me.GroupBox1)
        Me.TabPage共通.Controls.Add(Me.TxtGName)
        Me.TabPage共通.Controls.Add(Me.Label18)
        Me.TabPage共通.Controls.Add(Me.GroupBox14)
        Me.TabPage共通.Controls.Add(Me.GroupBox32)
        Me.TabPage共通.Location = New System.Drawing.Point(4, 25)
        Me.TabPage共通.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage共通.Name = "TabPage共通"
        Me.TabPage共通.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage共通.Size = New System.Drawing.Size(1170, 844)
        Me.TabPage共通.TabIndex = 1
        Me.TabPage共通.Text = "共通"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox42)
        Me.GroupBox2.Controls.Add(Me.GroupBox3D)
        Me.GroupBox2.Location = New System.Drawing.Point(702, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 415)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ブロック詳細条件"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.RadioBlockEnchoSw1)
        Me.GroupBox42.Controls.Add(Me.RadioBlockEnchoSw0)
        Me.GroupBox42.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Size = New System.Drawing.Size(264, 78)
        Me.GroupBox42.TabIndex = 0
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "延長の考慮"
        Me.ToolTip1.SetToolTip(Me.GroupBox42, "陸閘等で延長方向を考慮する場合に有効にします")
        '
        'RadioBlockEnchoSw1
        '
        Me.RadioBlockEnchoSw1.AutoSize = True
        Me.RadioBlockEnchoSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioBlockEnchoSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBlockEnchoSw1.Name = "RadioBlockEnchoSw1"
        Me.RadioBlockEnchoSw1.Size = New System.Drawing.Size(49, 19)
        Me.RadioBlockEnchoSw1.TabIndex = 1
        Me.RadioBlockEnchoSw1.TabStop = True
        Me.RadioBlockEnchoSw1.Text = "する"
        Me.RadioBlockEnchoSw1.UseVisualStyleBackColor = True
        '
        'RadioBlockEnchoSw0
        '
        Me.RadioBlockEnchoSw0.AutoSize = True
        Me.RadioBlockEnchoSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioBlockEnchoSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBlockEnchoSw0.Name = "RadioBlockEnchoSw0"
        Me.RadioBlockEnchoSw0.Size = New System.Drawing.Size(61, 19)
        Me.RadioBlockEnchoSw0.TabIndex = 0
        Me.RadioBlockEnchoSw0.TabStop = True
        Me.RadioBlockEnchoSw0.Text = "しない"
        Me.RadioBlockEnchoSw0.UseVisualStyleBackColor = True
        '
        'GroupBox3D
        '
        Me.GroupBox3D.Controls.Add(Me.Label3D)
        Me.GroupBox3D.Controls.Add(Me.PictureBox1)
        Me.GroupBox3D.Controls.Add(Me.RadioButton3D)
        Me.GroupBox3D.Controls.Add(Me.RadioButton2D)
        Me.GroupBox3D.Location = New System.Drawing.Point(12, 111)
        Me.GroupBox3D.Name = "GroupBox3D"
        Me.GroupBox3D.Size = New System.Drawing.Size(264, 291)
        Me.GroupBox3D.TabIndex = 1
        Me.GroupBox3D.TabStop = False
        Me.GroupBox3D.Text = "壁体形状入力方法"
        '
        'Label3D
        '
        Me.Label3D.AutoSize = True
        Me.Label3D.ForeColor = System.Drawing.Color.Blue
        Me.Label3D.Location = New System.Drawing.Point(12, 207)
        Me.Label3D.Name = "Label3D"
        Me.Label3D.Size = New System.Drawing.Size(230, 75)
        Me.Label3D.TabIndex = 3
        Me.Label3D.Text = "※陸閘などの複雑な形状を3次元で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 確認しながら入力することができます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※陸閘の場合は延長の考慮を「する」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 としてください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._3D形状
        Me.PictureBox1.Location = New System.Drawing.Point(12, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 128)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'RadioButton3D
        '
        Me.RadioButton3D.AutoSize = True
        Me.RadioButton3D.Location = New System.Drawing.Point(12, 48)
        Me.RadioButton3D.Name = "RadioButton3D"
        Me.RadioButton3D.Size = New System.Drawing.Size(73, 19)
        Me.RadioButton3D.TabIndex = 1
        Me.RadioButton3D.Text = "3D登録"
        Me.RadioButton3D.UseVisualStyleBackColor = True
        '
        'RadioButton2D
        '
        Me.RadioButton2D.AutoSize = True
        Me.RadioButton2D.Checked = True
        Me.RadioButton2D.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton2D.Name = "RadioButton2D"
        Me.RadioButton2D.Size = New System.Drawing.Size(73, 19)
        Me.RadioButton2D.TabIndex = 0
        Me.RadioButton2D.TabStop = True
        Me.RadioButton2D.Text = "2D登録"
        Me.RadioButton2D.UseVisualStyleBackColor = True
        '
        'BtnOption共通
        '
        Me.BtnOption共通.Location = New System.Drawing.Point(17, 792)
        Me.BtnOption共通.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOption共通.Name = "BtnOption共通"
        Me.BtnOption共通.Size = New System.Drawing.Size(131, 36)
        Me.BtnOption共通.TabIndex = 7
        Me.BtnOption共通.Text = "オプション－共通"
        Me.BtnOption共通.UseVisualStyleBackColor = True
        '
        'Pic基礎形状
        '
        Me.Pic基礎形状.BackColor = System.Drawing.Color.Black
        Me.Pic基礎形状.Location = New System.Drawing.Point(322, 50)
        Me.Pic基礎形状.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic基礎形状.Name = "Pic基礎形状"
        Me.Pic基礎形状.Size = New System.Drawing.Size(360, 210)
        Me.Pic基礎形状.TabIndex = 253
        Me.Pic基礎形状.TabStop = False
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.ChkSijiSw2)
        Me.GroupBox46.Controls.Add(Me.Radio矢板式)
        Me.GroupBox46.Controls.Add(Me.ChkSijiSw1)
        Me.GroupBox46.Controls.Add(Me.ChkSijiSw0)
        Me.GroupBox46.Controls.Add(Me.Radio杭式)
        Me.GroupBox46.Controls.Add(Me.Radio重力式)
        Me.GroupBox46.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Size = New System.Drawing.Size(290, 102)
        Me.GroupBox46.TabIndex = 1
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "堤体の支持形式"
        '
        'ChkSijiSw2
        '
        Me.ChkSijiSw2.AutoSize = True
        Me.ChkSijiSw2.Location = New System.Drawing.Point(90, 73)
        Me.ChkSijiSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSijiSw2.Name = "ChkSijiSw2"
        Me.ChkSijiSw2.Size = New System.Drawing.Size(168, 19)
        Me.ChkSijiSw2.TabIndex = 5
        Me.ChkSijiSw2.Text = "支持力の検討(矢板式)"
        Me.ChkSijiSw2.UseVisualStyleBackColor = True
        '
        'Radio矢板式
        '
        Me.Radio矢板式.AutoSize = True
        Me.Radio矢板式.Location = New System.Drawing.Point(12, 72)
        Me.Radio矢板式.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio矢板式.Name = "Radio矢板式"
        Me.Radio矢板式.Size = New System.Drawing.Size(70, 19)
        Me.Radio矢板式.TabIndex = 2
        Me.Radio矢板式.TabStop = True
        Me.Radio矢板式.Tag = "1"
        Me.Radio矢板式.Text = "矢板式"
        Me.Radio矢板式.UseVisualStyleBackColor = True
        '
        'ChkSijiSw1
        '
        Me.ChkSijiSw1.AutoSize = True
        Me.ChkSijiSw1.Location = New System.Drawing.Point(90, 49)
        Me.ChkSijiSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSijiSw1.Name = "ChkSijiSw1"
        Me.ChkSijiSw1.Size = New System.Drawing.Size(153, 19)
        Me.ChkSijiSw1.TabIndex = 4
        Me.ChkSijiSw1.Text = "支持力の検討(杭式)"
        Me.ChkSijiSw1.UseVisualStyleBackColor = True
        '
        'ChkSijiSw0
        '
        Me.ChkSijiSw0.AutoSize = True
        Me.ChkSijiSw0.Location = New System.Drawing.Point(90, 25)
        Me.ChkSijiSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSijiSw0.Name = "ChkSijiSw0"
        Me.ChkSijiSw0.Size = New System.Drawing.Size(168, 19)
        Me.ChkSijiSw0.TabIndex = 3
        Me.ChkSijiSw0.Text = "支持力の検討(重力式)"
        Me.ChkSijiSw0.UseVisualStyleBackColor = True
        '
        'Radio杭式
        '
        Me.Radio杭式.AutoSize = True
        Me.Radio杭式.Location = New System.Drawing.Point(12, 48)
        Me.Radio杭式.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio杭式.Name = "Radio杭式"
        Me.Radio杭式.Size = New System.Drawing.Size(55, 19)
        Me.Radio杭式.TabIndex = 1
        Me.Radio杭式.TabStop = True
        Me.Radio杭式.Tag = "1"
        Me.Radio杭式.Text = "杭式"
        Me.Radio杭式.UseVisualStyleBackColor = True
        '
        'Radio重力式
        '
        Me.Radio重力式.AutoSize = True
        Me.Radio重力式.Location = New System.Drawing.Point(12, 24)
        Me.Radio重力式.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio重力式.Name = "Radio重力式"
        Me.Radio重力式.Size = New System.Drawing.Size(70, 19)
        Me.Radio重力式.TabIndex = 0
        Me.Radio重力式.TabStop = True
        Me.Radio重力式.Tag = "0"
        Me.Radio重力式.Text = "重力式"
        Me.Radio重力式.UseVisualStyleBackColor = True
        '
        'GroupBoxフレーム計算条件
        '
        Me.GroupBoxフレーム計算条件.Controls.Add(Me.GroupBox43)
        Me.GroupBoxフレーム計算条件.Controls.Add(Me.Label246)
        Me.GroupBoxフレーム計算条件.Controls.Add(Me.GroupBox70)
        Me.GroupBoxフレーム計算条件.Controls.Add(Me.Check仮想固定点法Sw)
        Me.GroupBoxフレーム計算条件.Location = New System.Drawing.Point(322, 278)
        Me.GroupBoxフレーム計算条件.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxフレーム計算条件.Name = "GroupBoxフレーム計算条件"
        Me.GroupBoxフレーム計算条件.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxフレーム計算条件.Size = New System.Drawing.Size(360, 268)
        Me.GroupBoxフレーム計算条件.TabIndex = 5
        Me.GroupBoxフレーム計算条件.TabStop = False
        Me.GroupBoxフレーム計算条件.Text = "フレーム計算条件"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.txtBanatuForFrameValue)
        Me.GroupBox43.Controls.Add(Me.RadioBanatuForFrameSw1)
        Me.GroupBox43.Controls.Add(Me.RadioBanatuForFrameSw0)
        Me.GroupBox43.Location = New System.Drawing.Point(12, 99)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(249, 78)
        Me.GroupBox43.TabIndex = 1
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "解析に使用する版厚(m)"
        '
        'txtBanatuForFrameValue
        '
        Me.txtBanatuForFrameValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBanatuForFrameValue.Location = New System.Drawing.Point(177, 47)
        Me.txtBanatuForFrameValue.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBanatuForFrameValue.Name = "txtBanatuForFrameValue"
        Me.txtBanatuForFrameValue.Size = New System.Drawing.Size(60, 22)
        Me.txtBanatuForFrameValue.TabIndex = 2
        Me.txtBanatuForFrameValue.Text = "999.999"
        '
        'RadioBanatuForFrameSw1
        '
        Me.RadioBanatuForFrameSw1.AutoSize = True
        Me.RadioBanatuForFrameSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioBanatuForFrameSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBanatuForFrameSw1.Name = "RadioBanatuForFrameSw1"
        Me.RadioBanatuForFrameSw1.Size = New System.Drawing.Size(70, 19)
        Me.RadioBanatuForFrameSw1.TabIndex = 1
        Me.RadioBanatuForFrameSw1.TabStop = True
        Me.RadioBanatuForFrameSw1.Text = "入力値"
        Me.RadioBanatuForFrameSw1.UseVisualStyleBackColor = True
        '
        'RadioBanatuForFrameSw0
        '
        Me.RadioBanatuForFrameSw0.AutoSize = True
        Me.RadioBanatuForFrameSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioBanatuForFrameSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBanatuForFrameSw0.Name = "RadioBanatuForFrameSw0"
        Me.RadioBanatuForFrameSw0.Size = New System.Drawing.Size(225, 19)
        Me.RadioBanatuForFrameSw0.TabIndex = 0
        Me.RadioBanatuForFrameSw0.TabStop = True
        Me.RadioBanatuForFrameSw0.Text = "自動(天端高－海側検討点高さ)"
        Me.RadioBanatuForFrameSw0.UseVisualStyleBackColor = True
        '
        'Label246
        '
        Me.Label246.ForeColor = System.Drawing.Color.Blue
        Me.Label246.Location = New System.Drawing.Point(21, 210)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(240, 51)
        Me.Label246.TabIndex = 17
        Me.Label246.Text = "※設計震度を「固有周期及び加速度応答スペクトルから算定」、あるいは杭式/矢板式－フレーム計算に使用"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.Label3)
        Me.GroupBox70.Controls.Add(Me.TxtEc)
        Me.GroupBox70.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Size = New System.Drawing.Size(249, 65)
        Me.GroupBox70.TabIndex = 0
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "ヤング係数(kN/mm2)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Ec：コンクリート(上部工)"
        '
        'TxtEc
        '
        Me.TxtEc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtEc.Location = New System.Drawing.Point(177, 28)
        Me.TxtEc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEc.Name = "TxtEc"
        Me.TxtEc.Size = New System.Drawing.Size(60, 22)
        Me.TxtEc.TabIndex = 1
        Me.TxtEc.Text = "999.999"
        '
        'Check仮想固定点法Sw
        '
        Me.Check仮想固定点法Sw.AutoSize = True
        Me.Check仮想固定点法Sw.Location = New System.Drawing.Point(24, 186)
        Me.Check仮想固定点法Sw.Margin = New System.Windows.Forms.Padding(4)
        Me.Check仮想固定点法Sw.Name = "Check仮想固定点法Sw"
        Me.Check仮想固定点法Sw.Size = New System.Drawing.Size(165, 19)
        Me.Check仮想固定点法Sw.TabIndex = 2
        Me.Check仮想固定点法Sw.Text = "仮想固定点法を用いる"
        Me.Check仮想固定点法Sw.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioBubunH30)
        Me.GroupBox1.Controls.Add(Me.RadioBubunH19)
        Me.GroupBox1.Controls.Add(Me.RadioAnzen)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 197)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(290, 102)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検討方法"
        '
        'RadioBubunH30
        '
        Me.RadioBubunH30.AutoSize = True
        Me.RadioBubunH30.Location = New System.Drawing.Point(12, 72)
        Me.RadioBubunH30.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBubunH30.Name = "RadioBubunH30"
        Me.RadioBubunH30.Size = New System.Drawing.Size(196, 19)
        Me.RadioBubunH30.TabIndex = 3
        Me.RadioBubunH30.TabStop = True
        Me.RadioBubunH30.Tag = "2"
        Me.RadioBubunH30.Text = "部分係数法(H30港湾基準)"
        Me.RadioBubunH30.UseVisualStyleBackColor = True
        '
        'RadioBubunH19
        '
        Me.RadioBubunH19.AutoSize = True
        Me.RadioBubunH19.Location = New System.Drawing.Point(12, 48)
        Me.RadioBubunH19.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBubunH19.Name = "RadioBubunH19"
        Me.RadioBubunH19.Size = New System.Drawing.Size(196, 19)
        Me.RadioBubunH19.TabIndex = 2
        Me.RadioBubunH19.TabStop = True
        Me.RadioBubunH19.Tag = "1"
        Me.RadioBubunH19.Text = "部分係数法(H19港湾基準)"
        Me.RadioBubunH19.UseVisualStyleBackColor = True
        '
        'RadioAnzen
        '
        Me.RadioAnzen.AutoSize = True
        Me.RadioAnzen.Location = New System.Drawing.Point(12, 24)
        Me.RadioAnzen.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioAnzen.Name = "RadioAnzen"
        Me.RadioAnzen.Size = New System.Drawing.Size(85, 19)
        Me.RadioAnzen.TabIndex = 1
        Me.RadioAnzen.TabStop = True
        Me.RadioAnzen.Tag = "0"
        Me.RadioAnzen.Text = "安全率法"
        Me.RadioAnzen.UseVisualStyleBackColor = True
        '
        'TxtGName
        '
        Me.TxtGName.Location = New System.Drawing.Point(93, 15)
        Me.TxtGName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGName.Name = "TxtGName"
        Me.TxtGName.Size = New System.Drawing.Size(465, 22)
        Me.TxtGName.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 18)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "業務名称"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Button4)
        Me.GroupBox32.Location = New System.Drawing.Point(12, 309)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(290, 72)
        Me.GroupBox32.TabIndex = 3
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "単位体積重量(kN/m3)"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(176, 29)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 24)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "詳細"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage重力式
        '
        Me.TabPage重力式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage重力式.Controls.Add(Me.GroupBox22)
        Me.TabPage重力式.Controls.Add(Me.Groupe0Sw)
        Me.TabPage重力式.Controls.Add(Me.Group部分係数)
        Me.TabPage重力式.Controls.Add(Me.Groupビショップ用出力)
        Me.TabPage重力式.Controls.Add(Me.BtnH1)
        Me.TabPage重力式.Controls.Add(Me.GroupBox31)
        Me.TabPage重力式.Controls.Add(Me.GroupBox17)
        Me.TabPage重力式.Controls.Add(Me.Group安全率)
        Me.TabPage重力式.Controls.Add(Me.GroupBox26)
        Me.TabPage重力式.Controls.Add(Me.GroupBox15)
        Me.TabPage重力式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage重力式.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage重力式.Name = "TabPage重力式"
        Me.TabPage重力式.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage重力式.Size = New System.Drawing.Size(1170, 844)
        Me.TabPage重力式.TabIndex = 0
        Me.TabPage重力式.Text = "重力式"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.GroupBox74)
        Me.GroupBox22.Controls.Add(Me.Btn部分係数詳細重力H30)
        Me.GroupBox22.Location = New System.Drawing.Point(606, 18)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(240, 179)
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "部分係数(H30)"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Label103)
        Me.GroupBox74.Controls.Add(Me.Label102)
        Me.GroupBox74.Controls.Add(Me.Label208)
        Me.GroupBox74.Location = New System.Drawing.Point(17, 58)
        Me.GroupBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Size = New System.Drawing.Size(208, 105)
        Me.GroupBox74.TabIndex = 258
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "浅い基礎の支持力"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.Blue
        Me.Label103.Location = New System.Drawing.Point(25, 70)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(155, 15)
        Me.Label103.TabIndex = 17
        Me.Label103.Text = "支持力の値を使用します"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(27, 51)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(159, 15)
        Me.Label102.TabIndex = 16
        Me.Label102.Text = "左端の安全率オプションの"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ForeColor = System.Drawing.Color.Blue
        Me.Label208.Location = New System.Drawing.Point(11, 32)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(116, 15)
        Me.Label208.TabIndex = 15
        Me.Label208.Text = "※調整係数mBは"
        '
        'Btn部分係数詳細重力H30
        '
        Me.Btn部分係数詳細重力H30.Location = New System.Drawing.Point(67, 20)
        Me.Btn部分係数詳細重力H30.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn部分係数詳細重力H30.Name = "Btn部分係数詳細重力H30"
        Me.Btn部分係数詳細重力H30.Size = New System.Drawing.Size(152, 29)
        Me.Btn部分係数詳細重力H30.TabIndex = 0
        Me.Btn部分係数詳細重力H30.Text = "部分係数詳細"
        Me.Btn部分係数詳細重力H30.UseVisualStyleBackColor = True
        '
        'Groupe0Sw
        '
        Me.Groupe0Sw.Controls.Add(Me.Label48)
        Me.Groupe0Sw.Controls.Add(Me.Chke0Sw)
        Me.Groupe0Sw.Location = New System.Drawing.Point(250, 354)
        Me.Groupe0Sw.Margin = New System.Windows.Forms.Padding(4)
        Me.Groupe0Sw.Name = "Groupe0Sw"
        Me.Groupe0Sw.Padding = New System.Windows.Forms.Padding(4)
        Me.Groupe0Sw.Size = New System.Drawing.Size(227, 124)
        Me.Groupe0Sw.TabIndex = 7
        Me.Groupe0Sw.TabStop = False
        Me.Groupe0Sw.Text = "底面反力"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(9, 24)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(170, 15)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "偏心量 e<0 の場合の反力"
        '
        'Chke0Sw
        '
        Me.Chke0Sw.AutoSize = True
        Me.Chke0Sw.Location = New System.Drawing.Point(39, 51)
        Me.Chke0Sw.Margin = New System.Windows.Forms.Padding(4)
        Me.Chke0Sw.Name = "Chke0Sw"
        Me.Chke0Sw.Size = New System.Drawing.Size(104, 19)
        Me.Chke0Sw.TabIndex = 1
        Me.Chke0Sw.Text = "等分布とする"
        Me.Chke0Sw.UseVisualStyleBackColor = True
        '
        'Group部分係数
        '
        Me.Group部分係数.Controls.Add(Me.GroupBox45)
        Me.Group部分係数.Controls.Add(Me.Btn部分係数詳細重力H19)
        Me.Group部分係数.Location = New System.Drawing.Point(348, 18)
        Me.Group部分係数.Margin = New System.Windows.Forms.Padding(4)
        Me.Group部分係数.Name = "Group部分係数"
        Me.Group部分係数.Padding = New System.Windows.Forms.Padding(4)
        Me.Group部分係数.Size = New System.Drawing.Size(240, 179)
        Me.Group部分係数.TabIndex = 1
        Me.Group部分係数.TabStop = False
        Me.Group部分係数.Text = "部分係数(H19)"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR12)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR11)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR10)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR02)
        Me.GroupBox45.Controls.Add(Me.Label41)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR01)
        Me.GroupBox45.Controls.Add(Me.Label138)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR00)
        Me.GroupBox45.Controls.Add(Me.Label130)
        Me.GroupBox45.Controls.Add(Me.Label131)
        Me.GroupBox45.Controls.Add(Me.Label137)
        Me.GroupBox45.Location = New System.Drawing.Point(17, 58)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(208, 105)
        Me.GroupBox45.TabIndex = 258
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "浅い基礎の支持力γR"
        '
        'TxtGanmaR12
        '
        Me.TxtGanmaR12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR12.Location = New System.Drawing.Point(157, 71)
        Me.TxtGanmaR12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR12.Name = "TxtGanmaR12"
        Me.TxtGanmaR12.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR12.TabIndex = 5
        '
        'TxtGanmaR11
        '
        Me.TxtGanmaR11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR11.Location = New System.Drawing.Point(109, 71)
        Me.TxtGanmaR11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR11.Name = "TxtGanmaR11"
        Me.TxtGanmaR11.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR11.TabIndex = 4
        '
        'TxtGanmaR10
        '
        Me.TxtGanmaR10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR10.Location = New System.Drawing.Point(61, 71)
        Me.TxtGanmaR10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR10.Name = "TxtGanmaR10"
        Me.TxtGanmaR10.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR10.TabIndex = 3
        '
        'TxtGanmaR02
        '
        Me.TxtGanmaR02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR02.Location = New System.Drawing.Point(157, 44)
        Me.TxtGanmaR02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR02.Name = "TxtGanmaR02"
        Me.TxtGanmaR02.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR02.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(60, 24)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 15)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "永続"
        '
        'TxtGanmaR01
        '
        Me.TxtGanmaR01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR01.Location = New System.Drawing.Point(109, 44)
        Me.TxtGanmaR01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR01.Name = "TxtGanmaR01"
        Me.TxtGanmaR01.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR01.TabIndex = 1
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(109, 24)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(37, 15)
        Me.Label138.TabIndex = 14
        Me.Label138.Text = "地震"
        '
        'TxtGanmaR00
        '
        Me.TxtGanmaR00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaR00.Location = New System.Drawing.Point(61, 44)
        Me.TxtGanmaR00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGanmaR00.Name = "TxtGanmaR00"
        Me.TxtGanmaR00.Size = New System.Drawing.Size(39, 22)
        Me.TxtGanmaR00.TabIndex = 0
        Me.TxtGanmaR00.Text = "1.00"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(157, 24)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(37, 15)
        Me.Label130.TabIndex = 16
        Me.Label130.Text = "異常"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(7, 48)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(52, 15)
        Me.Label131.TabIndex = 0
        Me.Label131.Text = "砂質土"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(7, 75)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(52, 15)
        Me.Label137.TabIndex = 3
        Me.Label137.Text = "粘性土"
        '
        'Btn部分係数詳細重力H19
        '
        Me.Btn部分係数詳細重力H19.Location = New System.Drawing.Point(67, 20)
        Me.Btn部分係数詳細重力H19.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn部分係数詳細重力H19.Name = "Btn部分係数詳細重力H19"
        Me.Btn部分係数詳細重力H19.Size = New System.Drawing.Size(152, 29)
        Me.Btn部分係数詳細重力H19.TabIndex = 0
        Me.Btn部分係数詳細重力H19.Text = "部分係数詳細"
        Me.Btn部分係数詳細重力H19.UseVisualStyleBackColor = True
        '
        'Groupビショップ用出力
        '
        Me.Groupビショップ用出力.Controls.Add(Me.RadioBishopOutSw1)
        Me.Groupビショップ用出力.Controls.Add(Me.RadioBishopOutSw0)
        Me.Groupビショップ用出力.Location = New System.Drawing.Point(494, 396)
        Me.Groupビショップ用出力.Margin = New System.Windows.Forms.Padding(4)
        Me.Groupビショップ用出力.Name = "Groupビショップ用出力"
        Me.Groupビショップ用出力.Padding = New System.Windows.Forms.Padding(4)
        Me.Groupビショップ用出力.Size = New System.Drawing.Size(212, 82)
        Me.Groupビショップ用出力.TabIndex = 8
        Me.Groupビショップ用出力.TabStop = False
        Me.Groupビショップ用出力.Text = "ビショップ用荷重出力"
        Me.ToolTip1.SetToolTip(Me.Groupビショップ用出力, "ビショップ法で用いる水平力H、上載荷重q、載荷幅2b'を結果表示画面、帳票に出力することができます")
        '
        'RadioBishopOutSw1
        '
        Me.RadioBishopOutSw1.AutoSize = True
        Me.RadioBishopOutSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioBishopOutSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBishopOutSw1.Name = "RadioBishopOutSw1"
        Me.RadioBishopOutSw1.Size = New System.Drawing.Size(49, 19)
        Me.RadioBishopOutSw1.TabIndex = 1
        Me.RadioBishopOutSw1.TabStop = True
        Me.RadioBishopOutSw1.Text = "する"
        Me.RadioBishopOutSw1.UseVisualStyleBackColor = True
        '
        'RadioBishopOutSw0
        '
        Me.RadioBishopOutSw0.AutoSize = True
        Me.RadioBishopOutSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioBishopOutSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBishopOutSw0.Name = "RadioBishopOutSw0"
        Me.RadioBishopOutSw0.Size = New System.Drawing.Size(61, 19)
        Me.RadioBishopOutSw0.TabIndex = 0
        Me.RadioBishopOutSw0.TabStop = True
        Me.RadioBishopOutSw0.Text = "しない"
        Me.RadioBishopOutSw0.UseVisualStyleBackColor = True
        '
        'BtnH1
        '
        Me.BtnH1.Image = CType(resources.GetObject("BtnH1.Image"), System.Drawing.Image)
        Me.BtnH1.Location = New System.Drawing.Point(1004, 1)
        Me.BtnH1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnH1.Name = "BtnH1"
        Me.BtnH1.Size = New System.Drawing.Size(32, 30)
        Me.BtnH1.TabIndex = 255
        Me.BtnH1.TabStop = False
        Me.BtnH1.Tag = "18"
        Me.BtnH1.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label662)
        Me.GroupBox31.Controls.Add(Me.Label663)
        Me.GroupBox31.Controls.Add(Me.TxtTansi2)
        Me.GroupBox31.Controls.Add(Me.Label5)
        Me.GroupBox31.Controls.Add(Me.TxtTansi1)
        Me.GroupBox31.Controls.Add(Me.TxtTansi0)
        Me.GroupBox31.Controls.Add(Me.Label4)
        Me.GroupBox31.Controls.Add(Me.Label7)
        Me.GroupBox31.Location = New System.Drawing.Point(12, 354)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(227, 124)
        Me.GroupBox31.TabIndex = 6
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "基礎材の許容端趾圧(kN/m2)"
        '
        'Label662
        '
        Me.Label662.AutoSize = True
        Me.Label662.ForeColor = System.Drawing.Color.Blue
        Me.Label662.Location = New System.Drawing.Point(21, 98)
        Me.Label662.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(140, 15)
        Me.Label662.TabIndex = 19
        Me.Label662.Text = "判定をキャンセルします"
        '
        'Label663
        '
        Me.Label663.AutoSize = True
        Me.Label663.ForeColor = System.Drawing.Color.Blue
        Me.Label663.Location = New System.Drawing.Point(9, 78)
        Me.Label663.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(201, 15)
        Me.Label663.TabIndex = 18
        Me.Label663.Text = "※0.000とした場合、底面反力の"
        '
        'TxtTansi2
        '
        Me.TxtTansi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTansi2.Location = New System.Drawing.Point(151, 49)
        Me.TxtTansi2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTansi2.Name = "TxtTansi2"
        Me.TxtTansi2.Size = New System.Drawing.Size(62, 22)
        Me.TxtTansi2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(156, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "異常時"
        '
        'TxtTansi1
        '
        Me.TxtTansi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTansi1.Location = New System.Drawing.Point(79, 49)
        Me.TxtTansi1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTansi1.Name = "TxtTansi1"
        Me.TxtTansi1.Size = New System.Drawing.Size(62, 22)
        Me.TxtTansi1.TabIndex = 4
        '
        'TxtTansi0
        '
        Me.TxtTansi0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtTansi0.Location = New System.Drawing.Point(8, 49)
        Me.TxtTansi0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTansi0.Name = "TxtTansi0"
        Me.TxtTansi0.Size = New System.Drawing.Size(62, 22)
        Me.TxtTansi0.TabIndex = 3
        Me.TxtTansi0.Text = "999.999"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "地震時"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 24)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "常時"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.GroupBox4)
        Me.GroupBox26.Controls.Add(Me.GroupBox38)
        Me.GroupBox26.Location = New System.Drawing.Point(494, 206)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(212, 176)
        Me.GroupBox26.TabIndex = 5
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "支持力"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioNenseiDo)
        Me.GroupBox4.Controls.Add(Me.RadioSasituDo)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 112)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(181, 54)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "支持層の土層"
        '
        'RadioNenseiDo
        '
        Me.RadioNenseiDo.AutoSize = True
        Me.RadioNenseiDo.Location = New System.Drawing.Point(103, 24)
        Me.RadioNenseiDo.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNenseiDo.Name = "RadioNenseiDo"
        Me.RadioNenseiDo.Size = New System.Drawing.Size(70, 19)
        Me.RadioNenseiDo.TabIndex = 1
        Me.RadioNenseiDo.TabStop = True
        Me.RadioNenseiDo.Tag = "1"
        Me.RadioNenseiDo.Text = "粘性土"
        Me.RadioNenseiDo.UseVisualStyleBackColor = True
        '
        'RadioSasituDo
        '
        Me.RadioSasituDo.AutoSize = True
        Me.RadioSasituDo.Location = New System.Drawing.Point(12, 24)
        Me.RadioSasituDo.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSasituDo.Name = "RadioSasituDo"
        Me.RadioSasituDo.Size = New System.Drawing.Size(70, 19)
        Me.RadioSasituDo.TabIndex = 0
        Me.RadioSasituDo.TabStop = True
        Me.RadioSasituDo.Tag = "0"
        Me.RadioSasituDo.Text = "砂質土"
        Me.RadioSasituDo.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton2)
        Me.GroupBox38.Controls.Add(Me.RadioButton9)
        Me.GroupBox38.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(181, 78)
        Me.GroupBox38.TabIndex = 9
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "受働土圧(水平力)の考慮"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(12, 48)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(129, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "作用力から減じる"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(12, 24)
        Me.RadioButton9.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(91, 19)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "考慮しない"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'TabPage杭式
        '
        Me.TabPage杭式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage杭式.Controls.Add(Me.GroupBox2鋼管式矢板式上部工用インポート出力)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭式部分係数)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭式杭先端支持条件ガイド)
        Me.TabPage杭式.Controls.Add(Me.GroupBox部分係数杭式用ガイド)
        Me.TabPage杭式.Controls.Add(Me.GroupBox外力算定時の検討点)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭頭結合条件)
        Me.TabPage杭式.Controls.Add(Me.Button5)
        Me.TabPage杭式.Controls.Add(Me.GroupBox34)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭式安全率)
        Me.TabPage杭式.Controls.Add(Me.GroupBox許容変位量)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭列数)
        Me.TabPage杭式.Controls.Add(Me.GroupBox計算方法)
        Me.TabPage杭式.Controls.Add(Me.GroupBox47)
        Me.TabPage杭式.Controls.Add(Me.GroupBox杭先端支持条件)
        Me.TabPage杭式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage杭式.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage杭式.Name = "TabPage杭式"
        Me.TabPage杭式.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage杭式.Size = New System.Drawing.Size(1170, 844)
        Me.TabPage杭式.TabIndex = 2
        Me.TabPage杭式.Text = "杭式"
        '
        'GroupBox2鋼管式矢板式上部工用インポート出力
        '
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Controls.Add(Me.Label1)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Controls.Add(Me.RadioKExportSw0)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Controls.Add(Me.RadioKExportSw1)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Location = New System.Drawing.Point(873, 378)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Name = "GroupBox2鋼管式矢板式上部工用インポート出力"
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Size = New System.Drawing.Size(186, 78)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.TabIndex = 12
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.TabStop = False
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.Text = "「鋼管式・矢板式上部工」"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "用ファイル出力"
        '
        'RadioKExportSw0
        '
        Me.RadioKExportSw0.AutoSize = True
        Me.RadioKExportSw0.Location = New System.Drawing.Point(81, 46)
        Me.RadioKExportSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKExportSw0.Name = "RadioKExportSw0"
        Me.RadioKExportSw0.Size = New System.Drawing.Size(61, 19)
        Me.RadioKExportSw0.TabIndex = 1
        Me.RadioKExportSw0.TabStop = True
        Me.RadioKExportSw0.Text = "しない"
        Me.RadioKExportSw0.UseVisualStyleBackColor = True
        '
        'RadioKExportSw1
        '
        Me.RadioKExportSw1.AutoSize = True
        Me.RadioKExportSw1.Location = New System.Drawing.Point(12, 46)
        Me.RadioKExportSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKExportSw1.Name = "RadioKExportSw1"
        Me.RadioKExportSw1.Size = New System.Drawing.Size(49, 19)
        Me.RadioKExportSw1.TabIndex = 0
        Me.RadioKExportSw1.TabStop = True
        Me.RadioKExportSw1.Text = "する"
        Me.RadioKExportSw1.UseVisualStyleBackColor = True
        '
        'GroupBox杭式部分係数
        '
        Me.GroupBox杭式部分係数.Controls.Add(Me.Btn部分係数詳細H30杭式)
        Me.GroupBox杭式部分係数.Controls.Add(Me.Btn部分係数詳細H19杭式)
        Me.GroupBox杭式部分係数.Location = New System.Drawing.Point(183, 233)
        Me.GroupBox杭式部分係数.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭式部分係数.Name = "GroupBox杭式部分係数"
        Me.GroupBox杭式部分係数.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭式部分係数.Size = New System.Drawing.Size(348, 61)
        Me.GroupBox杭式部分係数.TabIndex = 5
        Me.GroupBox杭式部分係数.TabStop = False
        Me.GroupBox杭式部分係数.Text = "部分係数"
        '
        'Btn部分係数詳細H30杭式
        '
        Me.Btn部分係数詳細H30杭式.Location = New System.Drawing.Point(180, 18)
        Me.Btn部分係数詳細H30杭式.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn部分係数詳細H30杭式.Name = "Btn部分係数詳細H30杭式"
    End Sub

End Class
