Partial Class frmTab杭条件
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label476.Text = "永続"
        Me.Txt杭頭部構造物係数0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部構造物係数0.Location = New System.Drawing.Point(11, 38)
        Me.Txt杭頭部構造物係数0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部構造物係数0.Name = "Txt杭頭部構造物係数0"
        Me.Txt杭頭部構造物係数0.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部構造物係数0.TabIndex = 1
        Me.Txt杭頭部構造物係数0.Text = "1.10"
        Me.GroupBox57.Controls.Add(Me.Txt杭頭部材料系数コンクリート)
        Me.GroupBox57.Controls.Add(Me.Label475)
        Me.GroupBox57.Location = New System.Drawing.Point(615, 94)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Size = New System.Drawing.Size(157, 45)
        Me.GroupBox57.TabIndex = 12
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "材料係数γm"
        Me.Txt杭頭部材料系数コンクリート.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部材料系数コンクリート.Location = New System.Drawing.Point(107, 15)
        Me.Txt杭頭部材料系数コンクリート.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部材料系数コンクリート.Name = "Txt杭頭部材料系数コンクリート"
        Me.Txt杭頭部材料系数コンクリート.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部材料系数コンクリート.TabIndex = 1
        Me.Txt杭頭部材料系数コンクリート.Text = "1.30"
        Me.Label475.AutoSize = True
        Me.Label475.Location = New System.Drawing.Point(8, 19)
        Me.Label475.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(93, 15)
        Me.Label475.TabIndex = 0
        Me.Label475.Text = "コンクリートγc"
        Me.GroupBox24.Controls.Add(Me.Btn荷重係数杭頭部他外力)
        Me.GroupBox24.Controls.Add(Me.Btn荷重係数杭頭部メイン)
        Me.GroupBox24.Location = New System.Drawing.Point(487, 16)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(115, 122)
        Me.GroupBox24.TabIndex = 10
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "荷重係数γf"
        Me.Btn荷重係数杭頭部他外力.Location = New System.Drawing.Point(8, 76)
        Me.Btn荷重係数杭頭部他外力.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn荷重係数杭頭部他外力.Name = "Btn荷重係数杭頭部他外力"
        Me.Btn荷重係数杭頭部他外力.Size = New System.Drawing.Size(101, 30)
        Me.Btn荷重係数杭頭部他外力.TabIndex = 1
        Me.Btn荷重係数杭頭部他外力.Text = "他外力詳細"
        Me.Btn荷重係数杭頭部他外力.UseVisualStyleBackColor = True
        Me.Btn荷重係数杭頭部メイン.Location = New System.Drawing.Point(8, 34)
        Me.Btn荷重係数杭頭部メイン.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn荷重係数杭頭部メイン.Name = "Btn荷重係数杭頭部メイン"
        Me.Btn荷重係数杭頭部メイン.Size = New System.Drawing.Size(101, 30)
        Me.Btn荷重係数杭頭部メイン.TabIndex = 0
        Me.Btn荷重係数杭頭部メイン.Text = "詳細"
        Me.Btn荷重係数杭頭部メイン.UseVisualStyleBackColor = True
        Me.Label470.AutoSize = True
        Me.Label470.ForeColor = System.Drawing.Color.Red
        Me.Label470.Location = New System.Drawing.Point(9, 16)
        Me.Label470.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(211, 15)
        Me.Label470.TabIndex = 440
        Me.Label470.Text = "※コードで安全率法の位置に移動"
        Me.Label470.Visible = False
        Me.Label473.AutoSize = True
        Me.Label473.ForeColor = System.Drawing.Color.Blue
        Me.Label473.Location = New System.Drawing.Point(227, 73)
        Me.Label473.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(132, 15)
        Me.Label473.TabIndex = 4
        Me.Label473.Text = "※変位、フレームのみ"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(384, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 15)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "部材係数γb"
        Me.Chk杭頭部検討内容部分1.AutoSize = True
        Me.Chk杭頭部検討内容部分1.Location = New System.Drawing.Point(12, 64)
        Me.Chk杭頭部検討内容部分1.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容部分1.Name = "Chk杭頭部検討内容部分1"
        Me.Chk杭頭部検討内容部分1.Size = New System.Drawing.Size(182, 19)
        Me.Chk杭頭部検討内容部分1.TabIndex = 1
        Me.Chk杭頭部検討内容部分1.Tag = "11"
        Me.Chk杭頭部検討内容部分1.Text = "②軸方向力に対する検討"
        Me.Chk杭頭部検討内容部分1.UseVisualStyleBackColor = True
        Me.Txt杭頭部部材係数3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部部材係数3.Location = New System.Drawing.Point(421, 110)
        Me.Txt杭頭部部材係数3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部部材係数3.Name = "Txt杭頭部部材係数3"
        Me.Txt杭頭部部材係数3.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部部材係数3.TabIndex = 9
        Me.Chk杭頭部検討内容部分2.AutoSize = True
        Me.Chk杭頭部検討内容部分2.Location = New System.Drawing.Point(12, 88)
        Me.Chk杭頭部検討内容部分2.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容部分2.Name = "Chk杭頭部検討内容部分2"
        Me.Chk杭頭部検討内容部分2.Size = New System.Drawing.Size(207, 19)
        Me.Chk杭頭部検討内容部分2.TabIndex = 2
        Me.Chk杭頭部検討内容部分2.Tag = "12"
        Me.Chk杭頭部検討内容部分2.Text = "③杭頭モーメントに対する検討"
        Me.Chk杭頭部検討内容部分2.UseVisualStyleBackColor = True
        Me.Txt杭頭部部材係数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部部材係数1.Location = New System.Drawing.Point(421, 62)
        Me.Txt杭頭部部材係数1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部部材係数1.Name = "Txt杭頭部部材係数1"
        Me.Txt杭頭部部材係数1.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部部材係数1.TabIndex = 7
        Me.Txt杭頭部部材係数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部部材係数2.Location = New System.Drawing.Point(421, 86)
        Me.Txt杭頭部部材係数2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部部材係数2.Name = "Txt杭頭部部材係数2"
        Me.Txt杭頭部部材係数2.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部部材係数2.TabIndex = 8
        Me.Chk杭頭部検討内容部分3.AutoSize = True
        Me.Chk杭頭部検討内容部分3.Location = New System.Drawing.Point(12, 112)
        Me.Chk杭頭部検討内容部分3.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容部分3.Name = "Chk杭頭部検討内容部分3"
        Me.Chk杭頭部検討内容部分3.Size = New System.Drawing.Size(225, 19)
        Me.Chk杭頭部検討内容部分3.TabIndex = 3
        Me.Chk杭頭部検討内容部分3.Tag = "13"
        Me.Chk杭頭部検討内容部分3.Text = "④水平方向の押抜せん断の検討"
        Me.Chk杭頭部検討内容部分3.UseVisualStyleBackColor = True
        Me.Chk杭頭部検討内容部分0.AutoSize = True
        Me.Chk杭頭部検討内容部分0.Location = New System.Drawing.Point(12, 40)
        Me.Chk杭頭部検討内容部分0.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk杭頭部検討内容部分0.Name = "Chk杭頭部検討内容部分0"
        Me.Chk杭頭部検討内容部分0.Size = New System.Drawing.Size(198, 19)
        Me.Chk杭頭部検討内容部分0.TabIndex = 0
        Me.Chk杭頭部検討内容部分0.Tag = "10"
        Me.Chk杭頭部検討内容部分0.Text = "①押抜／引抜せん断の検討"
        Me.Chk杭頭部検討内容部分0.UseVisualStyleBackColor = True
        Me.Txt杭頭部部材係数0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭頭部部材係数0.Location = New System.Drawing.Point(421, 38)
        Me.Txt杭頭部部材係数0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt杭頭部部材係数0.Name = "Txt杭頭部部材係数0"
        Me.Txt杭頭部部材係数0.Size = New System.Drawing.Size(39, 22)
        Me.Txt杭頭部部材係数0.TabIndex = 6
        Me.Txt杭頭部部材係数0.Text = "1.00"
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label469)
        Me.Panel68.Location = New System.Drawing.Point(628, 168)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(74, 24)
        Me.Panel68.TabIndex = 439
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(15, 4)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(45, 15)
        Me.Label469.TabIndex = 8
        Me.Label469.Text = "2列目"
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label468)
        Me.Panel67.Location = New System.Drawing.Point(701, 168)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(74, 24)
        Me.Panel67.TabIndex = 439
        Me.Label468.AutoSize = True
        Me.Label468.Location = New System.Drawing.Point(15, 4)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(45, 15)
        Me.Label468.TabIndex = 8
        Me.Label468.Text = "3列目"
        Me.Panel杭頭部幅.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel杭頭部幅.Controls.Add(Me.Label467)
        Me.Panel杭頭部幅.Location = New System.Drawing.Point(555, 168)
        Me.Panel杭頭部幅.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel杭頭部幅.Name = "Panel杭頭部幅"
        Me.Panel杭頭部幅.Size = New System.Drawing.Size(74, 24)
        Me.Panel杭頭部幅.TabIndex = 438
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(15, 4)
        Me.Label467.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(45, 15)
        Me.Label467.TabIndex = 8
        Me.Label467.Text = "1列目"
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label466)
        Me.Panel65.Location = New System.Drawing.Point(271, 168)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(285, 24)
        Me.Panel65.TabIndex = 2
        Me.Label466.AutoSize = True
        Me.Label466.Location = New System.Drawing.Point(15, 4)
        Me.Label466.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(187, 15)
        Me.Label466.TabIndex = 8
        Me.Label466.Text = "杭頭部諸元－法線直角方向"
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label457)
        Me.Panel55.Location = New System.Drawing.Point(312, 467)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(244, 25)
        Me.Panel55.TabIndex = 436
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(3, 5)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(99, 15)
        Me.Label457.TabIndex = 8
        Me.Label457.Text = "プレート幅(mm)"
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label454)
        Me.Panel48.Location = New System.Drawing.Point(312, 398)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(244, 24)
        Me.Panel48.TabIndex = 433
        Me.Label454.AutoSize = True
        Me.Label454.Location = New System.Drawing.Point(3, 5)
        Me.Label454.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(136, 15)
        Me.Label454.TabIndex = 8
        Me.Label454.Text = "せん断抵抗面積(m2)"
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label464)
        Me.Panel63.Location = New System.Drawing.Point(312, 444)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(244, 24)
        Me.Panel63.TabIndex = 435
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(3, 5)
        Me.Label464.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(99, 15)
        Me.Label464.TabIndex = 8
        Me.Label464.Text = "プレート長(mm)"
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label455)
        Me.Panel49.Location = New System.Drawing.Point(338, 375)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(218, 24)
        Me.Panel49.TabIndex = 432
        Me.Label455.AutoSize = True
        Me.Label455.Location = New System.Drawing.Point(3, 5)
        Me.Label455.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(211, 15)
        Me.Label455.TabIndex = 8
        Me.Label455.Text = "水平押抜用の平均有効高さ(mm)"
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label465)
        Me.Panel64.Location = New System.Drawing.Point(312, 421)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(244, 24)
        Me.Panel64.TabIndex = 434
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(3, 5)
        Me.Label465.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(82, 15)
        Me.Label465.TabIndex = 8
        Me.Label465.Text = "リブ枚数(枚)"
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label456)
        Me.Panel52.Location = New System.Drawing.Point(338, 352)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(218, 24)
        Me.Panel52.TabIndex = 431
        Me.Label456.AutoSize = True
        Me.Label456.Location = New System.Drawing.Point(3, 5)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(169, 15)
        Me.Label456.TabIndex = 8
        Me.Label456.Text = "水平押抜用の平均鉄筋比"
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label458)
        Me.Panel53.Location = New System.Drawing.Point(338, 329)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(218, 24)
        Me.Panel53.TabIndex = 430
        Me.Label458.AutoSize = True
        Me.Label458.Location = New System.Drawing.Point(3, 5)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(112, 15)
        Me.Label458.TabIndex = 8
        Me.Label458.Text = "引抜平均鉄筋比"
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label463)
        Me.Panel56.Location = New System.Drawing.Point(338, 306)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(218, 24)
        Me.Panel56.TabIndex = 429
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(3, 5)
        Me.Label463.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(112, 15)
        Me.Label463.TabIndex = 8
        Me.Label463.Text = "押込平均鉄筋比"
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label453)
        Me.Panel42.Location = New System.Drawing.Point(271, 306)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(42, 186)
        Me.Panel42.TabIndex = 428
        Me.Label453.Location = New System.Drawing.Point(8, 51)
        Me.Label453.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(24, 100)
        Me.Label453.TabIndex = 7
        Me.Label453.Text = "部分係数法"
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label452)
        Me.Panel41.Controls.Add(Me.Label451)
        Me.Panel41.Location = New System.Drawing.Point(271, 260)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(42, 47)
        Me.Panel41.TabIndex = 427
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(3, 26)
        Me.Label452.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(37, 15)
        Me.Label452.TabIndex = 428
        Me.Label452.Text = "率法"
        Me.Label451.AutoSize = True
        Me.Label451.Location = New System.Drawing.Point(3, 6)
        Me.Label451.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(37, 15)
        Me.Label451.TabIndex = 9
        Me.Label451.Text = "安全"
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label437)
        Me.Panel34.Location = New System.Drawing.Point(312, 283)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(244, 24)
        Me.Panel34.TabIndex = 426
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(3, 5)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(189, 15)
        Me.Label437.TabIndex = 8
        Me.Label437.Text = "g:水平方向有効厚 陸側(mm)"
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label450)
        Me.Panel39.Location = New System.Drawing.Point(312, 260)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(244, 24)
        Me.Panel39.TabIndex = 425
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(3, 5)
        Me.Label450.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(190, 15)
        Me.Label450.TabIndex = 8
        Me.Label450.Text = "h:水平方向有効厚 海側(mm)"
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.LblKtGT2)
        Me.Panel58.Location = New System.Drawing.Point(312, 237)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(244, 24)
        Me.Panel58.TabIndex = 422
        Me.LblKtGT2.AutoSize = True
        Me.LblKtGT2.Location = New System.Drawing.Point(3, 5)
        Me.LblKtGT2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblKtGT2.Name = "LblKtGT2"
        Me.LblKtGT2.Size = New System.Drawing.Size(114, 15)
        Me.LblKtGT2.TabIndex = 8
        Me.LblKtGT2.Text = "引抜有効厚(mm)"
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.LblKtGT1)
        Me.Panel59.Location = New System.Drawing.Point(312, 214)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(244, 24)
        Me.Panel59.TabIndex = 421
        Me.LblKtGT1.AutoSize = True
        Me.LblKtGT1.Location = New System.Drawing.Point(3, 5)
        Me.LblKtGT1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblKtGT1.Name = "LblKtGT1"
        Me.LblKtGT1.Size = New System.Drawing.Size(114, 15)
        Me.LblKtGT1.TabIndex = 8
        Me.LblKtGT1.Text = "押込有効厚(mm)"
        Me.Panel杭頭部行幅.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel杭頭部行幅.Controls.Add(Me.Label461)
        Me.Panel杭頭部行幅.Location = New System.Drawing.Point(312, 191)
        Me.Panel杭頭部行幅.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel杭頭部行幅.Name = "Panel杭頭部行幅"
        Me.Panel杭頭部行幅.Size = New System.Drawing.Size(244, 24)
        Me.Panel杭頭部行幅.TabIndex = 420
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(3, 5)
        Me.Label461.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(84, 15)
        Me.Label461.TabIndex = 8
        Me.Label461.Text = "埋込長(mm)"
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label462)
        Me.Panel62.Location = New System.Drawing.Point(271, 191)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(42, 70)
        Me.Panel62.TabIndex = 419
        Me.Label462.Location = New System.Drawing.Point(8, 19)
        Me.Label462.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(24, 34)
        Me.Label462.TabIndex = 7
        Me.Label462.Text = "共通"
        Me.Pic杭頭部.BackColor = System.Drawing.Color.Black
        Me.Pic杭頭部.Location = New System.Drawing.Point(12, 168)
        Me.Pic杭頭部.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic杭頭部.Name = "Pic杭頭部"
        Me.Pic杭頭部.Size = New System.Drawing.Size(253, 324)
        Me.Pic杭頭部.TabIndex = 1
        Me.Pic杭頭部.TabStop = False
        Me.AeC_GRID杭頭部.GARDENIA_Cell_Col_Flg = True
        Me.AeC_GRID杭頭部.GARDENIA_Cell_EditFlg = True
        Me.AeC_GRID杭頭部.GARDENIA_Cell_MAX_Value = 0
        Me.AeC_GRID杭頭部.GARDENIA_Cell_MIN_Value = 0
        Me.AeC_GRID杭頭部.GARDENIA_Cell_TxtEditFlg = True
        Me.AeC_GRID杭頭部.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭頭部.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭頭部.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭頭部.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭頭部.GARDENIA_EnterFlg = False
        Me.AeC_GRID杭頭部.GARDENIA_GridName = ""
        Me.AeC_GRID杭頭部.GARDENIA_Gyo_CFlg = False
        Me.AeC_GRID杭頭部.GARDENIA_Gyo_Nmax = 0
        Me.AeC_GRID杭頭部.GARDENIA_HelpMsgCtl = Nothing
        Me.AeC_GRID杭頭部.GARDENIA_HelpMsgFlag = False
        Me.AeC_GRID杭頭部.Gardenia_Img_Click_Flg = True
        Me.AeC_GRID杭頭部.GARDENIA_Img_Enb_Change = 0
        Me.AeC_GRID杭頭部.GARDENIA_KeyCmdDelFlg = False
        Me.AeC_GRID杭頭部.GARDENIA_LeaveEv_Flg = 0
        Me.AeC_GRID杭頭部.GARDENIA_LineMenuFlag = False
        Me.AeC_GRID杭頭部.GARDENIA_LineNoFlag = False
        Me.AeC_GRID杭頭部.GARDENIA_ReadOnly_Flg = False
        Me.AeC_GRID杭頭部.GARDENIA_RowCount = 0
        Me.AeC_GRID杭頭部.GARDENIA_SelectCellColor_Flg = False
        Me.AeC_GRID杭頭部.GARDENIA_Txt_Enb_Change = 0
        Me.AeC_GRID杭頭部.AllowUserToAddRows = False
        Me.AeC_GRID杭頭部.AllowUserToDeleteRows = False
        Me.AeC_GRID杭頭部.AllowUserToResizeColumns = False
        Me.AeC_GRID杭頭部.AllowUserToResizeRows = False
        Me.AeC_GRID杭頭部.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.AeC_GRID杭頭部.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭頭部.DefaultCellStyle = DataGridViewCellStyle17
        Me.AeC_GRID杭頭部.Location = New System.Drawing.Point(554, 190)
        Me.AeC_GRID杭頭部.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID杭頭部.Name = "AeC_GRID杭頭部"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.AeC_GRID杭頭部.RowHeadersWidth = 62
        Me.AeC_GRID杭頭部.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭頭部.RowTemplate.Height = 18
        Me.AeC_GRID杭頭部.ShowCellToolTips = False
        Me.AeC_GRID杭頭部.Size = New System.Drawing.Size(441, 302)
        Me.AeC_GRID杭頭部.TabIndex = 12
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1827, 1271)
        Me.Controls.Add(Me.TabControl杭条件)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTab杭条件"
        Me.Text = "frmTav杭条件"
        Me.TabControl杭条件.ResumeLayout(False)
        Me.TabPage杭寸法.ResumeLayout(False)
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.Group杭縦断方向における杭本数.ResumeLayout(False)
        Me.Group杭縦断方向における杭本数.PerformLayout()
        Me.Gpb_gm0400.ResumeLayout(False)
        Me.Gpb_gm0400.PerformLayout()
        Me.Pnl杭寸法6.ResumeLayout(False)
        Me.Pnl杭寸法6.PerformLayout()
        Me.Pnl継手A6.ResumeLayout(False)
        Me.Pnl継手A6.PerformLayout()
        Me.PnlカタログH鋼6.ResumeLayout(False)
        Me.PnlカタログH鋼6.PerformLayout()
        Me.Pnl継手B6.ResumeLayout(False)
        Me.Pnl継手B6.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Pnlカタログ鋼管6.ResumeLayout(False)
        Me.Pnlカタログ鋼管6.PerformLayout()
        Me.PnlH鋼6.ResumeLayout(False)
        Me.PnlH鋼6.PerformLayout()
        Me.Pnl鋼管6.ResumeLayout(False)
        Me.Pnl鋼管6.PerformLayout()
        Me.Pnl杭寸法5.ResumeLayout(False)
        Me.Pnl杭寸法5.PerformLayout()
        Me.Pnl継手A5.ResumeLayout(False)
        Me.Pnl継手A5.PerformLayout()
        Me.PnlカタログH鋼5.ResumeLayout(False)
        Me.PnlカタログH鋼5.PerformLayout()
        Me.Pnl継手B5.ResumeLayout(False)
        Me.Pnl継手B5.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Pnlカタログ鋼管5.ResumeLayout(False)
        Me.Pnlカタログ鋼管5.PerformLayout()
        Me.PnlH鋼5.ResumeLayout(False)
        Me.PnlH鋼5.PerformLayout()
        Me.Pnl鋼管5.ResumeLayout(False)
        Me.Pnl鋼管5.PerformLayout()
        Me.Pnl杭寸法4.ResumeLayout(False)
        Me.Pnl杭寸法4.PerformLayout()
        Me.PnlカタログH鋼4.ResumeLayout(False)
        Me.PnlカタログH鋼4.PerformLayout()
        Me.Pnl継手B4.ResumeLayout(False)
        Me.Pnl継手B4.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Pnlカタログ鋼管4.ResumeLayout(False)
        Me.Pnlカタログ鋼管4.PerformLayout()
        Me.PnlH鋼4.ResumeLayout(False)
        Me.PnlH鋼4.PerformLayout()
        Me.Pnl鋼管4.ResumeLayout(False)
        Me.Pnl鋼管4.PerformLayout()
        Me.Pnl継手A4.ResumeLayout(False)
        Me.Pnl継手A4.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Pnl杭寸法1.ResumeLayout(False)
        Me.Pnl杭寸法1.PerformLayout()
        Me.PnlカタログH鋼1.ResumeLayout(False)
        Me.PnlカタログH鋼1.PerformLayout()
        Me.Pnl杭共通1.ResumeLayout(False)
        Me.Pnl杭共通1.PerformLayout()
        Me.PnlH鋼1.ResumeLayout(False)
        Me.PnlH鋼1.PerformLayout()
        Me.Pnl鋼管1.ResumeLayout(False)
        Me.Pnl鋼管1.PerformLayout()
        Me.Pnlカタログ鋼管1.ResumeLayout(False)
        Me.Pnlカタログ鋼管1.PerformLayout()
        Me.Pnl継手B1.ResumeLayout(False)
        Me.Pnl継手B1.PerformLayout()
        Me.Pnl継手A1.ResumeLayout(False)
        Me.Pnl継手A1.PerformLayout()
        Me.Pnl杭寸法3.ResumeLayout(False)
        Me.Pnl杭寸法3.PerformLayout()
        Me.Pnl継手A3.ResumeLayout(False)
        Me.Pnl継手A3.PerformLayout()
        Me.PnlカタログH鋼3.ResumeLayout(False)
        Me.PnlカタログH鋼3.PerformLayout()
        Me.Pnl継手B3.ResumeLayout(False)
        Me.Pnl継手B3.PerformLayout()
        Me.Pnl鋼管3.ResumeLayout(False)
        Me.Pnl鋼管3.PerformLayout()
        Me.PnlH鋼3.ResumeLayout(False)
        Me.PnlH鋼3.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Pnlカタログ鋼管3.ResumeLayout(False)
        Me.Pnlカタログ鋼管3.PerformLayout()
        Me.Pnl杭寸法2.ResumeLayout(False)
        Me.Pnl杭寸法2.PerformLayout()
        Me.PnlカタログH鋼2.ResumeLayout(False)
        Me.PnlカタログH鋼2.PerformLayout()
        Me.Pnl継手B2.ResumeLayout(False)
        Me.Pnl継手B2.PerformLayout()
        Me.Pnlカタログ鋼管2.ResumeLayout(False)
        Me.Pnlカタログ鋼管2.PerformLayout()
        Me.Pnl鋼管2.ResumeLayout(False)
        Me.Pnl鋼管2.PerformLayout()
        Me.PnlH鋼2.ResumeLayout(False)
        Me.PnlH鋼2.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Pnl継手A2.ResumeLayout(False)
        Me.Pnl継手A2.PerformLayout()
        Me.Pnl_gm0400.ResumeLayout(False)
        Me.Pnl_gm0400.PerformLayout()
        Me.Pnl_gm0403.ResumeLayout(False)
        Me.Pnl_gm0403.PerformLayout()
        Me.Pnl鋼管杭寸法T.ResumeLayout(False)
        Me.Pnl鋼管杭寸法T.PerformLayout()
        Me.PnlH鋼寸法T.ResumeLayout(False)
        Me.PnlH鋼寸法T.PerformLayout()
        CType(Me.Pic杭寸法, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage腐食.ResumeLayout(False)
        Me.Panel腐食.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Pnl_gm0404.ResumeLayout(False)
        Me.Pnl_gm0404.PerformLayout()
        Me.Group腐食範囲.ResumeLayout(False)
        Me.Pnl腐食6.ResumeLayout(False)
        Me.Pnl腐食6.PerformLayout()
        CType(Me.AeC_GRID腐食6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食5.ResumeLayout(False)
        Me.Pnl腐食5.PerformLayout()
        CType(Me.AeC_GRID腐食5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食4.ResumeLayout(False)
        Me.Pnl腐食4.PerformLayout()
        CType(Me.AeC_GRID腐食4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食3.ResumeLayout(False)
        Me.Pnl腐食3.PerformLayout()
        CType(Me.AeC_GRID腐食3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食2.ResumeLayout(False)
        Me.Pnl腐食2.PerformLayout()
        CType(Me.AeC_GRID腐食2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食範囲1.ResumeLayout(False)
        Me.Pnl腐食範囲1.PerformLayout()
        CType(Me.AeC_GRID腐食1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage土質条件.ResumeLayout(False)
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupS型Ks.ResumeLayout(False)
        Me.GroupS型Ks.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.Group杭の支持機構.ResumeLayout(False)
        Me.Group杭の支持機構.PerformLayout()
        CType(Me.AeC_GRID土層, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupC型Kc.ResumeLayout(False)
        Me.GroupC型Kc.PerformLayout()
        Me.TabPage計算条件.ResumeLayout(False)
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.Pnl断面力算出位置6.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Pnl断面力算出位置5.ResumeLayout(False)
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel138.ResumeLayout(False)
        Me.Panel138.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Pnl断面力算出位置4.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Pnl断面力算出位置3.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Pnl断面力算出位置2.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Pnl断面力算出位置1.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel断面算出位置Y.ResumeLayout(False)
        Me.Panel断面算出位置Y.PerformLayout()
        Me.Panel断面算出位置No.ResumeLayout(False)
        Me.Panel断面算出位置No.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.Group打設工法.ResumeLayout(False)
        Me.Group打設工法.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.Group座屈長計算方法.ResumeLayout(False)
        Me.Group座屈長計算方法.PerformLayout()
        Me.Group係数a.ResumeLayout(False)
        Me.Group係数a.PerformLayout()
        Me.TabPage杭頭部.ResumeLayout(False)
        Me.TabPage杭頭部.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.GroupBox杭頭部検討内容安全.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容安全.PerformLayout()
        Me.GroupBox方法AB.ResumeLayout(False)
        Me.GroupBox方法AB.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容部分.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容部分.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel杭頭部幅.ResumeLayout(False)
        Me.Panel杭頭部幅.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel杭頭部行幅.ResumeLayout(False)
        Me.Panel杭頭部行幅.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        CType(Me.Pic杭頭部, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID杭頭部, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
