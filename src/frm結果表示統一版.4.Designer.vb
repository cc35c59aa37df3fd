Partial Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm結果表示統一版))
        '
        'Label113
        '
        Label113.Name = "Label113"
        Label113.Size = New System.Drawing.Size(35, 12)
        Label113.TabIndex = 3
        Label113.Text = "V(kN)"
        '
        'Panel120
        '
        Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel120.Controls.Add(Label114)
        Panel120.Location = New System.Drawing.Point(451, 27)
        Panel120.Name = "Panel120"
        Panel120.Size = New System.Drawing.Size(34, 20)
        Panel120.TabIndex = 528
        '
        'Label114
        '
        Label114.AutoSize = True
        Label114.Location = New System.Drawing.Point(2, 3)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(29, 12)
        Label114.TabIndex = 3
        Label114.Text = "符号"
        '
        'Panel121
        '
        Panel121.Location = New System.Drawing.Point(-3, 46)
        Panel121.Name = "Panel121"
        Panel121.Size = New System.Drawing.Size(36, 191)
        Panel121.TabIndex = 450
        '
        'Panel122
        '
        Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel122.Controls.Add(Label115)
        Panel122.Location = New System.Drawing.Point(561, 8)
        Panel122.Name = "Panel122"
        Panel122.Size = New System.Drawing.Size(48, 39)
        Panel122.TabIndex = 477
        '
        'Label115
        '
        Label115.AutoSize = True
        Label115.Location = New System.Drawing.Point(3, 13)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(41, 12)
        Label115.TabIndex = 3
        Label115.Text = "支持力"
        '
        'Panel123
        '
        Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel123.Controls.Add(Label116)
        Panel123.Location = New System.Drawing.Point(33, 160)
        Panel123.Name = "Panel123"
        Panel123.Size = New System.Drawing.Size(20, 20)
        Panel123.TabIndex = 445
        '
        'Label116
        '
        Label116.AutoSize = True
        Label116.Location = New System.Drawing.Point(8, 3)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(11, 12)
        Label116.TabIndex = 26
        Label116.Text = "7"
        '
        'Panel124
        '
        Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel124.Controls.Add(Label117)
        Panel124.Location = New System.Drawing.Point(275, 8)
        Panel124.Name = "Panel124"
        Panel124.Size = New System.Drawing.Size(48, 39)
        Panel124.TabIndex = 476
        '
        'Label117
        '
        Label117.AutoSize = True
        Label117.Location = New System.Drawing.Point(3, 13)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(40, 12)
        Label117.TabIndex = 3
        Label117.Text = "根入れ"
        '
        'Panel125
        '
        Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel125.Controls.Add(Label118)
        Panel125.Location = New System.Drawing.Point(33, 122)
        Panel125.Name = "Panel125"
        Panel125.Size = New System.Drawing.Size(20, 20)
        Panel125.TabIndex = 444
        '
        'Label118
        '
        Label118.AutoSize = True
        Label118.Location = New System.Drawing.Point(8, 3)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(11, 12)
        Label118.TabIndex = 24
        Label118.Text = "5"
        '
        'Panel126
        '
        Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel126.Controls.Add(Label119)
        Panel126.Location = New System.Drawing.Point(184, 8)
        Panel126.Name = "Panel126"
        Panel126.Size = New System.Drawing.Size(45, 39)
        Panel126.TabIndex = 460
        '
        'Label119
        '
        Label119.Location = New System.Drawing.Point(4, 6)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(29, 26)
        Label119.TabIndex = 8
        Label119.Text = "検討方向"
        '
        'Panel127
        '
        Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel127.Controls.Add(Label120)
        Panel127.Location = New System.Drawing.Point(33, 198)
        Panel127.Name = "Panel127"
        Panel127.Size = New System.Drawing.Size(20, 20)
        Panel127.TabIndex = 446
        '
        'Label120
        '
        Label120.AutoSize = True
        Label120.Location = New System.Drawing.Point(8, 3)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(11, 12)
        Label120.TabIndex = 25
        Label120.Text = "9"
        '
        'Panel128
        '
        Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel128.Controls.Add(Label121)
        Panel128.Location = New System.Drawing.Point(52, 8)
        Panel128.Name = "Panel128"
        Panel128.Size = New System.Drawing.Size(133, 39)
        Panel128.TabIndex = 466
        '
        'Label121
        '
        Label121.AutoSize = True
        Label121.Location = New System.Drawing.Point(50, 13)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(29, 12)
        Label121.TabIndex = 3
        Label121.Text = "名称"
        '
        'Panel129
        '
        Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel129.Controls.Add(Label122)
        Panel129.Location = New System.Drawing.Point(391, 27)
        Panel129.Name = "Panel129"
        Panel129.Size = New System.Drawing.Size(61, 20)
        Panel129.TabIndex = 468
        '
        'Label122
        '
        Label122.AutoSize = True
        Label122.Location = New System.Drawing.Point(11, 3)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(41, 12)
        Label122.TabIndex = 3
        Label122.Text = "計算値"
        '
        'Panel130
        '
        Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel130.Controls.Add(Label123)
        Panel130.Location = New System.Drawing.Point(33, 103)
        Panel130.Name = "Panel130"
        Panel130.Size = New System.Drawing.Size(20, 20)
        Panel130.TabIndex = 443
        '
        'Label123
        '
        Label123.AutoSize = True
        Label123.Location = New System.Drawing.Point(8, 3)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(11, 12)
        Label123.TabIndex = 23
        Label123.Text = "4"
        '
        'Panel131
        '
        Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel131.Controls.Add(Label124)
        Panel131.Location = New System.Drawing.Point(228, 8)
        Panel131.Name = "Panel131"
        Panel131.Size = New System.Drawing.Size(48, 39)
        Panel131.TabIndex = 455
        '
        'Label124
        '
        Label124.AutoSize = True
        Label124.Location = New System.Drawing.Point(3, 13)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(41, 12)
        Label124.TabIndex = 3
        Label124.Text = "応力度"
        '
        'Panel132
        '
        Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel132.Controls.Add(Label125)
        Panel132.Location = New System.Drawing.Point(33, 179)
        Panel132.Name = "Panel132"
        Panel132.Size = New System.Drawing.Size(20, 20)
        Panel132.TabIndex = 447
        '
        'Label125
        '
        Label125.AutoSize = True
        Label125.Location = New System.Drawing.Point(8, 3)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(11, 12)
        Label125.TabIndex = 24
        Label125.Text = "8"
        '
        'Panel133
        '
        Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel133.Controls.Add(Label126)
        Panel133.Location = New System.Drawing.Point(484, 27)
        Panel133.Name = "Panel133"
        Panel133.Size = New System.Drawing.Size(45, 20)
        Panel133.TabIndex = 469
        '
        'Label126
        '
        Label126.AutoSize = True
        Label126.Location = New System.Drawing.Point(3, 3)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(41, 12)
        Label126.TabIndex = 3
        Label126.Text = "許容値"
        '
        'Panel134
        '
        Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel134.Controls.Add(Label127)
        Panel134.Location = New System.Drawing.Point(33, 141)
        Panel134.Name = "Panel134"
        Panel134.Size = New System.Drawing.Size(20, 20)
        Panel134.TabIndex = 440
        '
        'Label127
        '
        Label127.AutoSize = True
        Label127.Location = New System.Drawing.Point(8, 3)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(11, 12)
        Label127.TabIndex = 25
        Label127.Text = "6"
        '
        'Panel135
        '
        Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel135.Controls.Add(Label128)
        Panel135.Location = New System.Drawing.Point(391, 8)
        Panel135.Name = "Panel135"
        Panel135.Size = New System.Drawing.Size(171, 20)
        Panel135.TabIndex = 470
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Location = New System.Drawing.Point(45, 3)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(52, 12)
        Label128.TabIndex = 3
        Label128.Text = "変位(cm)"
        '
        'Panel136
        '
        Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel136.Controls.Add(Label129)
        Panel136.Location = New System.Drawing.Point(33, 46)
        Panel136.Name = "Panel136"
        Panel136.Size = New System.Drawing.Size(20, 20)
        Panel136.TabIndex = 439
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.Location = New System.Drawing.Point(8, 3)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(11, 12)
        Label129.TabIndex = 20
        Label129.Text = "1"
        '
        'Panel137
        '
        Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel137.Controls.Add(Label130)
        Panel137.Location = New System.Drawing.Point(528, 27)
        Panel137.Name = "Panel137"
        Panel137.Size = New System.Drawing.Size(34, 20)
        Panel137.TabIndex = 471
        '
        'Label130
        '
        Label130.AutoSize = True
        Label130.Location = New System.Drawing.Point(3, 3)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(29, 12)
        Label130.TabIndex = 3
        Label130.Text = "判定"
        '
        'Panel138
        '
        Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel138.Controls.Add(Label131)
        Panel138.Location = New System.Drawing.Point(33, 217)
        Panel138.Name = "Panel138"
        Panel138.Size = New System.Drawing.Size(20, 20)
        Panel138.TabIndex = 448
        '
        'Label131
        '
        Label131.AutoSize = True
        Label131.Location = New System.Drawing.Point(2, 3)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(17, 12)
        Label131.TabIndex = 26
        Label131.Text = "10"
        '
        'Panel139
        '
        Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel139.Controls.Add(Label132)
        Panel139.Location = New System.Drawing.Point(33, 8)
        Panel139.Name = "Panel139"
        Panel139.Size = New System.Drawing.Size(20, 39)
        Panel139.TabIndex = 467
        '
        'Label132
        '
        Label132.AutoSize = True
        Label132.Location = New System.Drawing.Point(0, 13)
        Label132.Name = "Label132"
        Label132.Size = New System.Drawing.Size(19, 12)
        Label132.TabIndex = 3
        Label132.Text = "No"
        '
        'Panel140
        '
        Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel140.Controls.Add(Label133)
        Panel140.Location = New System.Drawing.Point(33, 84)
        Panel140.Name = "Panel140"
        Panel140.Size = New System.Drawing.Size(20, 20)
        Panel140.TabIndex = 442
        '
        'Label133
        '
        Label133.AutoSize = True
        Label133.Location = New System.Drawing.Point(8, 3)
        Label133.Name = "Label133"
        Label133.Size = New System.Drawing.Size(11, 12)
        Label133.TabIndex = 22
        Label133.Text = "3"
        '
        'Panel141
        '
        Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel141.Controls.Add(Label135)
        Panel141.Location = New System.Drawing.Point(33, 65)
        Panel141.Name = "Panel141"
        Panel141.Size = New System.Drawing.Size(20, 20)
        Panel141.TabIndex = 441
        '
        'Label135
        '
        Label135.AutoSize = True
        Label135.Location = New System.Drawing.Point(8, 3)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(11, 12)
        Label135.TabIndex = 21
        Label135.Text = "2"
        '
        'TabPage杭詳細1
        '
        TabPage杭詳細1.BackColor = System.Drawing.SystemColors.Control
        TabPage杭詳細1.Controls.Add(PanelMmax1_2)
        TabPage杭詳細1.Controls.Add(Panel148)
        TabPage杭詳細1.Controls.Add(Panel149)
        TabPage杭詳細1.Controls.Add(Panel150)
        TabPage杭詳細1.Controls.Add(Panel151)
        TabPage杭詳細1.Controls.Add(Panel152)
        TabPage杭詳細1.Controls.Add(Panel153)
        TabPage杭詳細1.Controls.Add(Panel154)
        TabPage杭詳細1.Controls.Add(Panel155)
        TabPage杭詳細1.Controls.Add(Panel156)
        TabPage杭詳細1.Controls.Add(Panel157)
        TabPage杭詳細1.Controls.Add(Panel158)
        TabPage杭詳細1.Controls.Add(Panel159)
        TabPage杭詳細1.Controls.Add(Panel160)
        TabPage杭詳細1.Controls.Add(Panel161)
        TabPage杭詳細1.Controls.Add(Panel162)
        TabPage杭詳細1.Controls.Add(Panel163)
        TabPage杭詳細1.Controls.Add(Panel164)
        TabPage杭詳細1.Controls.Add(AeC_GRID根入れ結果)
        TabPage杭詳細1.Controls.Add(AeC_GRID応力度結果)
        TabPage杭詳細1.Location = New System.Drawing.Point(4, 22)
        TabPage杭詳細1.Name = "TabPage杭詳細1"
        TabPage杭詳細1.Size = New System.Drawing.Size(828, 689)
        TabPage杭詳細1.TabIndex = 4
        TabPage杭詳細1.Text = "詳細1(杭/矢板)"
        '
        'PanelMmax1_2
        '
        PanelMmax1_2.Controls.Add(Panel142)
        PanelMmax1_2.Controls.Add(Panel143)
        PanelMmax1_2.Controls.Add(AeC_GRIDMmax1_2結果)
        PanelMmax1_2.Controls.Add(Panel144)
        PanelMmax1_2.Controls.Add(Panel145)
        PanelMmax1_2.Controls.Add(Panel146)
        PanelMmax1_2.Controls.Add(Panel147)
        PanelMmax1_2.Location = New System.Drawing.Point(349, 302)
        PanelMmax1_2.Name = "PanelMmax1_2"
        PanelMmax1_2.Size = New System.Drawing.Size(335, 188)
        PanelMmax1_2.TabIndex = 559
        '
        'Panel142
        '
        Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel142.Controls.Add(Label136)
        Panel142.Location = New System.Drawing.Point(3, 13)
        Panel142.Name = "Panel142"
        Panel142.Size = New System.Drawing.Size(314, 20)
        Panel142.TabIndex = 531
        '
        'Label136
        '
        Label136.AutoSize = True
        Label136.Location = New System.Drawing.Point(5, 3)
        Label136.Name = "Label136"
        Label136.Size = New System.Drawing.Size(171, 12)
        Label136.TabIndex = 3
        Label136.Text = "継手位置(m)≧1/2Mmax位置(m)"
        '
        'Panel143
        '
        Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel143.Controls.Add(Label138)
        Panel143.Location = New System.Drawing.Point(283, 32)
        Panel143.Name = "Panel143"
        Panel143.Size = New System.Drawing.Size(34, 20)
        Panel143.TabIndex = 538
        '
        'Label138
        '
        Label138.AutoSize = True
        Label138.Location = New System.Drawing.Point(1, 3)
        Label138.Name = "Label138"
        Label138.Size = New System.Drawing.Size(29, 12)
        Label138.TabIndex = 3
        Label138.Text = "判定"
        '
        'Panel144
        '
        Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel144.Controls.Add(Label139)
        Panel144.Location = New System.Drawing.Point(151, 32)
        Panel144.Name = "Panel144"
        Panel144.Size = New System.Drawing.Size(34, 20)
        Panel144.TabIndex = 537
        '
        'Label139
        '
        Label139.AutoSize = True
        Label139.Location = New System.Drawing.Point(1, 3)
        Label139.Name = "Label139"
        Label139.Size = New System.Drawing.Size(29, 12)
        Label139.TabIndex = 3
        Label139.Text = "符号"
        '
        'Panel145
        '
        Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel145.Controls.Add(Label147)
        Panel145.Location = New System.Drawing.Point(184, 32)
        Panel145.Name = "Panel145"
        Panel145.Size = New System.Drawing.Size(100, 20)
        Panel145.TabIndex = 533
        '
        'Label147
        '
        Label147.AutoSize = True
        Label147.Location = New System.Drawing.Point(8, 3)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(77, 12)
        Label147.TabIndex = 3
        Label147.Text = "1/2Mmax位置"
        '
        'Panel146
        '
        Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel146.Controls.Add(Label148)
        Panel146.Location = New System.Drawing.Point(3, 32)
        Panel146.Name = "Panel146"
        Panel146.Size = New System.Drawing.Size(50, 20)
        Panel146.TabIndex = 529
        '
        'Label148
        '
        Label148.AutoSize = True
        Label148.Location = New System.Drawing.Point(11, 3)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(17, 12)
        Label148.TabIndex = 3
        Label148.Text = "列"
        '
        'Panel147
        '
        Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel147.Controls.Add(Label150)
        Panel147.Location = New System.Drawing.Point(52, 32)
        Panel147.Name = "Panel147"
        Panel147.Size = New System.Drawing.Size(100, 20)
        Panel147.TabIndex = 530
        '
        'Label150
        '
        Label150.AutoSize = True
        Label150.Location = New System.Drawing.Point(3, 3)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(53, 12)
        Label150.TabIndex = 3
        Label150.Text = "継手位置"
        '
        'Panel148
        '
        Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel148.Controls.Add(Label151)
        Panel148.Location = New System.Drawing.Point(509, 25)
        Panel148.Name = "Panel148"
        Panel148.Size = New System.Drawing.Size(34, 20)
        Panel148.TabIndex = 558
        '
        'Label151
        '
        Label151.AutoSize = True
        Label151.Location = New System.Drawing.Point(1, 3)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(29, 12)
        Label151.TabIndex = 3
        Label151.Text = "符号"
        '
        'Panel149
        '
        Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel149.Controls.Add(Label152)
        Panel149.Location = New System.Drawing.Point(213, 25)
        Panel149.Name = "Panel149"
        Panel149.Size = New System.Drawing.Size(34, 20)
        Panel149.TabIndex = 552
        '
        'Label152
        '
        Label152.AutoSize = True
        Label152.Location = New System.Drawing.Point(2, 3)
        Label152.Name = "Label152"
        Label152.Size = New System.Drawing.Size(29, 12)
        Label152.TabIndex = 3
        Label152.Text = "符号"
        '
        'Panel150
        '
        Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel150.Controls.Add(Label153)
        Panel150.Location = New System.Drawing.Point(601, 25)
        Panel150.Name = "Panel150"
        Panel150.Size = New System.Drawing.Size(60, 20)
        Panel150.TabIndex = 556
        '
        'Label153
        '
        Label153.AutoSize = True
        Label153.Location = New System.Drawing.Point(9, 3)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(35, 12)
        Label153.TabIndex = 3
        Label153.Text = "ΣβL"
        '
        'Panel151
        '
        Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel151.Controls.Add(Label154)
        Panel151.Location = New System.Drawing.Point(660, 25)
        Panel151.Name = "Panel151"
        Panel151.Size = New System.Drawing.Size(60, 20)
        Panel151.TabIndex = 557
        '
        'Label154
        '
        Label154.AutoSize = True
        Label154.Location = New System.Drawing.Point(14, 3)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(29, 12)
        Label154.TabIndex = 3
        Label154.Text = "定数"
        '
        'Panel152
        '
        Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel152.Controls.Add(Label155)
        Panel152.Location = New System.Drawing.Point(105, 25)
        Panel152.Name = "Panel152"
        Panel152.Size = New System.Drawing.Size(50, 20)
        Panel152.TabIndex = 555
        '
        'Label155
        '
        Label155.AutoSize = True
        Label155.Location = New System.Drawing.Point(9, 3)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(29, 12)
        Label155.TabIndex = 3
        Label155.Text = "状態"
        '
        'Panel153
        '
        Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel153.Controls.Add(Label156)
        Panel153.Location = New System.Drawing.Point(352, 6)
        Panel153.Name = "Panel153"
        Panel153.Size = New System.Drawing.Size(401, 20)
        Panel153.TabIndex = 548
        '
        'Label156
        '
        Label156.AutoSize = True
        Label156.Location = New System.Drawing.Point(5, 3)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(57, 12)
        Label156.TabIndex = 3
        Label156.Text = "根入れ(m)"
        '
        'Panel154
        '
        Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel154.Controls.Add(Label157)
        Panel154.Location = New System.Drawing.Point(401, 25)
        Panel154.Name = "Panel154"
        Panel154.Size = New System.Drawing.Size(50, 20)
        Panel154.TabIndex = 547
        '
        'Label157
        '
        Label157.AutoSize = True
        Label157.Location = New System.Drawing.Point(3, 3)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(29, 12)
        Label157.TabIndex = 3
        Label157.Text = "箇所"
        '
        'Panel155
        '
        Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel155.Controls.Add(Label158)
        Panel155.Location = New System.Drawing.Point(352, 25)
        Panel155.Name = "Panel155"
        Panel155.Size = New System.Drawing.Size(50, 20)
        Panel155.TabIndex = 546
        '
        'Label158
        '
        Label158.AutoSize = True
        Label158.Location = New System.Drawing.Point(11, 3)
        Label158.Name = "Label158"
        Label158.Size = New System.Drawing.Size(17, 12)
        Label158.TabIndex = 3
        Label158.Text = "列"
        '
        'Panel156
        '
        Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel156.Controls.Add(Label159)
        Panel156.Location = New System.Drawing.Point(450, 25)
        Panel156.Name = "Panel156"
        Panel156.Size = New System.Drawing.Size(60, 20)
        Panel156.TabIndex = 549
        '
        'Label159
        '
        Label159.AutoSize = True
        Label159.Location = New System.Drawing.Point(8, 3)
        Label159.Name = "Label159"
        Label159.Size = New System.Drawing.Size(41, 12)
        Label159.TabIndex = 3
        Label159.Text = "計算長"
        '
        'Panel157
        '
        Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel157.Controls.Add(Label160)
        Panel157.Location = New System.Drawing.Point(542, 25)
        Panel157.Name = "Panel157"
        Panel157.Size = New System.Drawing.Size(60, 20)
        Panel157.TabIndex = 550
        '
        'Label160
        '
        Label160.AutoSize = True
        Label160.Location = New System.Drawing.Point(8, 3)
        Label160.Name = "Label160"
        Label160.Size = New System.Drawing.Size(41, 12)
        Label160.TabIndex = 3
        Label160.Text = "必要長"
        '
        'Panel158
        '
        Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel158.Controls.Add(Label161)
        Panel158.Location = New System.Drawing.Point(719, 25)
        Panel158.Name = "Panel158"
        Panel158.Size = New System.Drawing.Size(34, 20)
        Panel158.TabIndex = 551
        '
        'Label161
        '
        Label161.AutoSize = True
        Label161.Location = New System.Drawing.Point(1, 3)
        Label161.Name = "Label161"
        Label161.Size = New System.Drawing.Size(29, 12)
        Label161.TabIndex = 3
        Label161.Text = "判定"
        '
        'Panel159
        '
        Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel159.Controls.Add(Label162)
        Panel159.Location = New System.Drawing.Point(154, 25)
        Panel159.Name = "Panel159"
        Panel159.Size = New System.Drawing.Size(60, 20)
        Panel159.TabIndex = 543
        '
        'Label162
        '
        Label162.AutoSize = True
        Label162.Location = New System.Drawing.Point(6, 3)
        Label162.Name = "Label162"
        Label162.Size = New System.Drawing.Size(41, 12)
        Label162.TabIndex = 3
        Label162.Text = "計算値"
        '
        'Panel160
        '
        Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel160.Controls.Add(Label163)
        Panel160.Location = New System.Drawing.Point(7, 6)
        Panel160.Name = "Panel160"
        Panel160.Size = New System.Drawing.Size(332, 20)
        Panel160.TabIndex = 542
        '
        'Label163
        '
        Label163.AutoSize = True
        Label163.Location = New System.Drawing.Point(5, 3)
        Label163.Name = "Label163"
        Label163.Size = New System.Drawing.Size(142, 12)
        Label163.TabIndex = 3
        Label163.Text = "応力度(なし または N/mm2)"
        '
        'Panel161
        '
        Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel161.Controls.Add(Label164)
        Panel161.Location = New System.Drawing.Point(56, 25)
        Panel161.Name = "Panel161"
        Panel161.Size = New System.Drawing.Size(50, 20)
        Panel161.TabIndex = 541
        '
        'Label164
        '
        Label164.AutoSize = True
        Label164.Location = New System.Drawing.Point(9, 3)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(29, 12)
        Label164.TabIndex = 3
        Label164.Text = "箇所"
        '
        'Panel162
        '
        Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel162.Controls.Add(Label165)
        Panel162.Location = New System.Drawing.Point(7, 25)
        Panel162.Name = "Panel162"
        Panel162.Size = New System.Drawing.Size(50, 20)
        Panel162.TabIndex = 540
        '
        'Label165
        '
        Label165.AutoSize = True
        Label165.Location = New System.Drawing.Point(16, 3)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(17, 12)
        Label165.TabIndex = 3
        Label165.Text = "列"
        '
        'Panel163
        '
        Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel163.Controls.Add(Label166)
        Panel163.Location = New System.Drawing.Point(246, 25)
        Panel163.Name = "Panel163"
        Panel163.Size = New System.Drawing.Size(60, 20)
        Panel163.TabIndex = 544
        '
        'Label166
        '
        Label166.AutoSize = True
        Label166.Location = New System.Drawing.Point(7, 3)
        Label166.Name = "Label166"
        Label166.Size = New System.Drawing.Size(41, 12)
        Label166.TabIndex = 3
        Label166.Text = "許容値"
        '
        'Panel164
        '
        Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel164.Controls.Add(Label167)
        Panel164.Location = New System.Drawing.Point(305, 25)
        Panel164.Name = "Panel164"
        Panel164.Size = New System.Drawing.Size(34, 20)
        Panel164.TabIndex = 545
        '
        'Label167
        '
        Label167.AutoSize = True
        Label167.Location = New System.Drawing.Point(3, 3)
        Label167.Name = "Label167"
        Label167.Size = New System.Drawing.Size(29, 12)
        Label167.TabIndex = 3
        Label167.Text = "判定"
        '
        'TabPage杭詳細2
        '
        TabPage杭詳細2.BackColor = System.Drawing.SystemColors.Control
        TabPage杭詳細2.Controls.Add(Panel杭支持力)
        TabPage杭詳細2.Controls.Add(Panel杭頭部)
        TabPage杭詳細2.Location = New System.Drawing.Point(4, 22)
        TabPage杭詳細2.Name = "TabPage杭詳細2"
        TabPage杭詳細2.Size = New System.Drawing.Size(828, 689)
        TabPage杭詳細2.TabIndex = 5
        TabPage杭詳細2.Text = "詳細2(杭/矢板)"
        '
        'Panel杭支持力
        '
        Panel杭支持力.Controls.Add(Panel170)
        Panel杭支持力.Controls.Add(Panel171)
        Panel杭支持力.Controls.Add(Panel172)
        Panel杭支持力.Controls.Add(Panel173)
        Panel杭支持力.Controls.Add(Panel174)
        Panel杭支持力.Controls.Add(Panel175)
        Panel杭支持力.Controls.Add(Panel176)
        Panel杭支持力.Controls.Add(AeC_GRID杭基礎支持力結果)
        Panel杭支持力.Location = New System.Drawing.Point(6, 3)
        Panel杭支持力.Name = "Panel杭支持力"
        Panel杭支持力.Size = New System.Drawing.Size(298, 387)
        Panel杭支持力.TabIndex = 529
        '
        'Panel170
        '
        Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel170.Controls.Add(Label173)
        Panel170.Location = New System.Drawing.Point(160, 22)
        Panel170.Name = "Panel170"
        Panel170.Size = New System.Drawing.Size(34, 20)
        Panel170.TabIndex = 530
        '
        'Label173
        '
        Label173.AutoSize = True
        Label173.Location = New System.Drawing.Point(2, 3)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(29, 12)
        Label173.TabIndex = 3
        Label173.Text = "符号"
        '
        'Panel171
        '
        Panel171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel171.Controls.Add(Label174)
        Panel171.Location = New System.Drawing.Point(52, 22)
        Panel171.Name = "Panel171"
        Panel171.Size = New System.Drawing.Size(50, 20)
        Panel171.TabIndex = 531
        '
        'Label174
        '
        Label174.AutoSize = True
        Label174.Location = New System.Drawing.Point(9, 3)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(29, 12)
        Label174.TabIndex = 3
        Label174.Text = "状態"
        '
        'Panel172
        '
        Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel172.Controls.Add(LblSJVCal)
        Panel172.Location = New System.Drawing.Point(101, 22)
        Panel172.Name = "Panel172"
        Panel172.Size = New System.Drawing.Size(60, 20)
        Panel172.TabIndex = 527
        '
        'LblSJVCal
        '
        LblSJVCal.Location = New System.Drawing.Point(3, 3)
        LblSJVCal.Name = "LblSJVCal"
        LblSJVCal.Size = New System.Drawing.Size(52, 12)
        LblSJVCal.TabIndex = 3
        LblSJVCal.Text = "Ra"
        LblSJVCal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel173
        '
        Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel173.Controls.Add(Label175)
        Panel173.Location = New System.Drawing.Point(3, 22)
        Panel173.Name = "Panel173"
        Panel173.Size = New System.Drawing.Size(50, 20)
        Panel173.TabIndex = 525
        '
        'Label175
        '
        Label175.AutoSize = True
        Label175.Location = New System.Drawing.Point(16, 3)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(17, 12)
        Label175.TabIndex = 3
        Label175.Text = "列"
        '
        'Panel174
        '
        Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel174.Controls.Add(LblSJVKyo)
        Panel174.Location = New System.Drawing.Point(193, 22)
        Panel174.Name = "Panel174"
        Panel174.Size = New System.Drawing.Size(60, 20)
        Panel174.TabIndex = 528
        '
        'LblSJVKyo
        '
        LblSJVKyo.AutoSize = True
        LblSJVKyo.Location = New System.Drawing.Point(21, 3)
        LblSJVKyo.Name = "LblSJVKyo"
        LblSJVKyo.Size = New System.Drawing.Size(13, 12)
        LblSJVKyo.TabIndex = 3
        LblSJVKyo.Text = "R"
        '
        'Panel175
        '
        Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel175.Controls.Add(Label176)
        Panel175.Location = New System.Drawing.Point(252, 22)
        Panel175.Name = "Panel175"
        Panel175.Size = New System.Drawing.Size(34, 20)
        Panel175.TabIndex = 529
        '
        'Label176
        '
        Label176.AutoSize = True
        Label176.Location = New System.Drawing.Point(3, 3)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(29, 12)
        Label176.TabIndex = 3
        Label176.Text = "判定"
        '
        'Panel176
        '
        Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel176.Controls.Add(Label177)
        Panel176.Location = New System.Drawing.Point(3, 3)
        Panel176.Name = "Panel176"
        Panel176.Size = New System.Drawing.Size(283, 20)
        Panel176.TabIndex = 517
        '
        'Label177
        '
        Label177.AutoSize = True
        Label177.Location = New System.Drawing.Point(3, 3)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(63, 12)
        Label177.TabIndex = 3
        Label177.Text = "支持力(kN)"
        '
        'Panel杭頭部
        '
        Panel杭頭部.Controls.Add(Panel177)
        Panel杭頭部.Controls.Add(Panel178)
        Panel杭頭部.Controls.Add(Panel179)
        Panel杭頭部.Controls.Add(Panel180)
        Panel杭頭部.Controls.Add(Panel181)
        Panel杭頭部.Controls.Add(Panel182)
        Panel杭頭部.Controls.Add(AeC_GRID杭頭部結果)
        Panel杭頭部.Location = New System.Drawing.Point(323, 3)
        Panel杭頭部.Name = "Panel杭頭部"
        Panel杭頭部.Size = New System.Drawing.Size(334, 387)
        Panel杭頭部.TabIndex = 530
        '
        'Panel177
        '
        Panel177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel177.Controls.Add(Label181)
        Panel177.Location = New System.Drawing.Point(259, 22)
        Panel177.Name = "Panel177"
        Panel177.Size = New System.Drawing.Size(70, 20)
        Panel177.TabIndex = 542
        '
        'Label181
        '
        Label181.AutoSize = True
        Label181.Location = New System.Drawing.Point(6, 3)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(53, 12)
        Label181.TabIndex = 3
        Label181.Text = "水平押抜"
        '
        'Panel178
        '
        Panel178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel178.Controls.Add(Label182)
        Panel178.Location = New System.Drawing.Point(190, 22)
        Panel178.Name = "Panel178"
        Panel178.Size = New System.Drawing.Size(70, 20)
        Panel178.TabIndex = 541
        '
        'Label182
        '
        Label182.AutoSize = True
        Label182.Location = New System.Drawing.Point(1, 3)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(63, 12)
        Label182.TabIndex = 3
        Label182.Text = "杭頭ﾓｰﾒﾝﾄ"
        '
        'Panel179
        '
        Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel179.Controls.Add(Label190)
        Panel179.Location = New System.Drawing.Point(121, 22)
        Panel179.Name = "Panel179"
        Panel179.Size = New System.Drawing.Size(70, 20)
        Panel179.TabIndex = 540
        '
        'Label190
        '
        Label190.AutoSize = True
        Label190.Location = New System.Drawing.Point(8, 3)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(53, 12)
        Label190.TabIndex = 3
        Label190.Text = "軸方向力"
        '
        'Panel180
        '
        Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel180.Controls.Add(Label191)
        Panel180.Location = New System.Drawing.Point(52, 22)
        Panel180.Name = "Panel180"
        Panel180.Size = New System.Drawing.Size(70, 20)
        Panel180.TabIndex = 538
        '
        'Label191
        '
        Label191.AutoSize = True
        Label191.Location = New System.Drawing.Point(1, 3)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(65, 12)
        Label191.TabIndex = 3
        Label191.Text = "押抜／引抜"
        '
        'Panel181
        '
        Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel181.Controls.Add(Label192)
        Panel181.Location = New System.Drawing.Point(3, 22)
        Panel181.Name = "Panel181"
        Panel181.Size = New System.Drawing.Size(50, 20)
        Panel181.TabIndex = 533
        '
        'Label192
        '
        Label192.AutoSize = True
        Label192.Location = New System.Drawing.Point(16, 3)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(17, 12)
        Label192.TabIndex = 3
        Label192.Text = "列"
        '
        'Panel182
        '
        Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel182.Controls.Add(Label193)
        Panel182.Location = New System.Drawing.Point(3, 3)
        Panel182.Name = "Panel182"
        Panel182.Size = New System.Drawing.Size(326, 20)
        Panel182.TabIndex = 532
        '
        'Label193
        '
        Label193.AutoSize = True
        Label193.Location = New System.Drawing.Point(3, 3)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(41, 12)
        Label193.TabIndex = 3
        Label193.Text = "杭頭部"
        '
        'TabPage共荷重図
        '
        TabPage共荷重図.BackColor = System.Drawing.SystemColors.Control
        TabPage共荷重図.Controls.Add(Panel拡大等コマンド)
        TabPage共荷重図.Controls.Add(Panelケース切替)
        TabPage共荷重図.Controls.Add(Panelグリッド全体)
        TabPage共荷重図.Controls.Add(PicKekka)
        TabPage共荷重図.Location = New System.Drawing.Point(4, 22)
        TabPage共荷重図.Name = "TabPage共荷重図"
        TabPage共荷重図.Padding = New System.Windows.Forms.Padding(3)
        TabPage共荷重図.Size = New System.Drawing.Size(828, 689)
        TabPage共荷重図.TabIndex = 1
        TabPage共荷重図.Text = "詳細"
        '
        'Panel拡大等コマンド
        '
        Panel拡大等コマンド.BackColor = System.Drawing.SystemColors.Control
        Panel拡大等コマンド.Controls.Add(Btn堤体全表示)
        Panel拡大等コマンド.Controls.Add(CheckBox3)
        Panel拡大等コマンド.Controls.Add(Btn全表示)
        Panel拡大等コマンド.Controls.Add(Button7)
        Panel拡大等コマンド.Controls.Add(Button9)
        Panel拡大等コマンド.Location = New System.Drawing.Point(634, 300)
        Panel拡大等コマンド.Name = "Panel拡大等コマンド"
        Panel拡大等コマンド.Size = New System.Drawing.Size(171, 25)
        Panel拡大等コマンド.TabIndex = 327
        '
        'Btn堤体全表示
        '
        Btn堤体全表示.Image = CType(resources.GetObject("Btn堤体全表示.Image"), System.Drawing.Image)
        Btn堤体全表示.Location = New System.Drawing.Point(126, 1)
        Btn堤体全表示.Margin = New System.Windows.Forms.Padding(4)
        Btn堤体全表示.Name = "Btn堤体全表示"
        Btn堤体全表示.Size = New System.Drawing.Size(24, 24)
        Btn堤体全表示.TabIndex = 445
        Btn堤体全表示.TabStop = False
        Btn堤体全表示.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        CheckBox3.Checked = True
        CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox3.Image = CType(resources.GetObject("CheckBox3.Image"), System.Drawing.Image)
        CheckBox3.Location = New System.Drawing.Point(75, 1)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New System.Drawing.Size(24, 24)
        CheckBox3.TabIndex = 444
        CheckBox3.TabStop = False
        CheckBox3.UseVisualStyleBackColor = True
        '
        'Btn全表示
        '
        Btn全表示.Image = CType(resources.GetObject("Btn全表示.Image"), System.Drawing.Image)
        Btn全表示.Location = New System.Drawing.Point(101, 1)
        Btn全表示.Name = "Btn全表示"
        Btn全表示.Size = New System.Drawing.Size(24, 24)
        Btn全表示.TabIndex = 75
        Btn全表示.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Button7.Location = New System.Drawing.Point(49, 1)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(24, 24)
        Button7.TabIndex = 74
        Button7.UseVisualStyleBackColor = True
        Button7.Visible = False
        '
        'Button9
        '
        Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Button9.Location = New System.Drawing.Point(23, 1)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(24, 24)
        Button9.TabIndex = 73
        Button9.UseVisualStyleBackColor = True
        Button9.Visible = False
        '
        'Panelケース切替
        '
        Panelケース切替.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panelケース切替.Controls.Add(Panel34)
        Panelケース切替.Controls.Add(Panel35)
        Panelケース切替.Controls.Add(Label15)
        Panelケース切替.Controls.Add(Label検討ケース名称)
        Panelケース切替.Controls.Add(CheckBox2)
        Panelケース切替.Controls.Add(Panel30)
        Panelケース切替.Controls.Add(Button1)
        Panelケース切替.Controls.Add(Panel36)
        Panelケース切替.Controls.Add(Panel37)
        Panelケース切替.Controls.Add(CheckBox1)
        Panelケース切替.Location = New System.Drawing.Point(624, 521)
        Panelケース切替.Name = "Panelケース切替"
        Panelケース切替.Size = New System.Drawing.Size(191, 161)
        Panelケース切替.TabIndex = 326
        '
        'Panel34
        '
        Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel34.Controls.Add(Label25)
        Panel34.Location = New System.Drawing.Point(4, 5)
        Panel34.Name = "Panel34"
        Panel34.Size = New System.Drawing.Size(133, 39)
        Panel34.TabIndex = 441
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(50, 13)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(29, 12)
        Label25.TabIndex = 3
        Label25.Text = "名称"
        '
        'Panel35
        '
        Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel35.Controls.Add(Label27)
        Panel35.Location = New System.Drawing.Point(136, 5)
        Panel35.Name = "Panel35"
        Panel35.Size = New System.Drawing.Size(45, 39)
        Panel35.TabIndex = 440
        '
        'Label27
        '
        Label27.Location = New System.Drawing.Point(4, 6)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(29, 26)
        Label27.TabIndex = 8
        Label27.Text = "検討方向"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.SystemColors.Window
        Label15.Location = New System.Drawing.Point(141, 47)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(29, 12)
        Label15.TabIndex = 329
        Label15.Text = "海→"
        '
        'Label検討ケース名称
        '
        Label検討ケース名称.BackColor = System.Drawing.SystemColors.Window
        Label検討ケース名称.Location = New System.Drawing.Point(8, 47)
        Label検討ケース名称.Name = "Label検討ケース名称"
        Label検討ケース名称.Size = New System.Drawing.Size(125, 12)
        Label検討ケース名称.TabIndex = 328
        Label検討ケース名称.Text = "名称"
        Label検討ケース名称.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox2
        '
        CheckBox2.AutoSize = True
        CheckBox2.Checked = True
        CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox2.Location = New System.Drawing.Point(33, 103)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New System.Drawing.Size(48, 16)
        CheckBox2.TabIndex = 327
        CheckBox2.Text = "標高"
        CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Panel30.BackColor = System.Drawing.SystemColors.Control
        Panel30.Controls.Add(Label149)
        Panel30.Controls.Add(Button5)
        Panel30.Controls.Add(Button4)
        Panel30.Location = New System.Drawing.Point(96, 89)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(74, 25)
        Panel30.TabIndex = 325
        '
        'Label149
        '
        Label149.AutoSize = True
        Label149.BackColor = System.Drawing.SystemColors.Control
        Label149.ForeColor = System.Drawing.Color.Black
        Label149.Location = New System.Drawing.Point(20, 7)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(31, 12)
        Label149.TabIndex = 323
        Label149.Text = "No-1"
        '
        'Button5
        '
        Button5.Location = New System.Drawing.Point(3, 2)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(16, 22)
        Button5.TabIndex = 321
        Button5.Text = "<"
        Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Button4.Location = New System.Drawing.Point(50, 2)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(16, 22)
        Button4.TabIndex = 322
        Button4.Text = ">"
        Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Button1.Location = New System.Drawing.Point(96, 119)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(82, 32)
        Button1.TabIndex = 320
        Button1.Text = "閉じる"
        Button1.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Panel36.BackColor = System.Drawing.SystemColors.Window
        Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel36.Location = New System.Drawing.Point(4, 43)
        Panel36.Name = "Panel36"
        Panel36.Size = New System.Drawing.Size(133, 20)
        Panel36.TabIndex = 442
        '
        'Panel37
        '
        Panel37.BackColor = System.Drawing.SystemColors.Window
        Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel37.Location = New System.Drawing.Point(136, 43)
        Panel37.Name = "Panel37"
        Panel37.Size = New System.Drawing.Size(45, 20)
        Panel37.TabIndex = 443
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Checked = True
        CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox1.Location = New System.Drawing.Point(33, 81)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(60, 16)
        CheckBox1.TabIndex = 326
        CheckBox1.Text = "荷重値"
        CheckBox1.UseVisualStyleBackColor = True
        '
        'Panelグリッド全体
        '
        Panelグリッド全体.Controls.Add(Panel重全体共荷重図)
        Panelグリッド全体.Controls.Add(LblPdTeigen)
        Panelグリッド全体.Controls.Add(Panel101)
        Panelグリッド全体.Controls.Add(Panel57)
        Panelグリッド全体.Controls.Add(Panel103)
        Panelグリッド全体.Controls.Add(Pnl他外力分布3)
        Panelグリッド全体.Controls.Add(Pnl他外力分布2)
        Panelグリッド全体.Controls.Add(Pnl他外力分布1)
        Panelグリッド全体.Controls.Add(Pnl揚圧力)
        Panelグリッド全体.Controls.Add(Pnl他外力集中5)
        Panelグリッド全体.Controls.Add(Pnl他外力集中4)
        Panelグリッド全体.Controls.Add(Pnl受働土圧)
        Panelグリッド全体.Controls.Add(Pnl他外力集中3)
        Panelグリッド全体.Controls.Add(Pnl他外力集中2)
        Panelグリッド全体.Controls.Add(Panel7)
        Panelグリッド全体.Controls.Add(Panel11)
        Panelグリッド全体.Controls.Add(Pnl自重)
        Panelグリッド全体.Controls.Add(Pnl浮力)
        Panelグリッド全体.Controls.Add(Pnl慣性力)
        Panelグリッド全体.Controls.Add(Pnl波圧)
        Panelグリッド全体.Controls.Add(Pnl主働土圧)
        Panelグリッド全体.Controls.Add(Pnl静水圧)
        Panelグリッド全体.Controls.Add(Pnl他外力集中1)
        Panelグリッド全体.Controls.Add(Pnl動水圧)
        Panelグリッド全体.Controls.Add(Pnl計)
        Panelグリッド全体.Controls.Add(Panel4)
        Panelグリッド全体.Controls.Add(Panel5)
        Panelグリッド全体.Controls.Add(Panel6)
        Panelグリッド全体.Controls.Add(Panel8)
        Panelグリッド全体.Controls.Add(Panel10)
        Panelグリッド全体.Controls.Add(AeC_GRID各CaseKM)
        Panelグリッド全体.Location = New System.Drawing.Point(0, 298)
        Panelグリッド全体.Name = "Panelグリッド全体"
        Panelグリッド全体.Size = New System.Drawing.Size(620, 391)
        Panelグリッド全体.TabIndex = 325
        '
        'Panel重全体共荷重図
        '
        Panel重全体共荷重図.Controls.Add(Panel12)
        Panel重全体共荷重図.Controls.Add(AeC_GRID3)
        Panel重全体共荷重図.Controls.Add(AeC_GRID1)
        Panel重全体共荷重図.Controls.Add(Panel16)
        Panel重全体共荷重図.Controls.Add(Panel15)
        Panel重全体共荷重図.Controls.Add(Panel9)
        Panel重全体共荷重図.Controls.Add(Panel18)
        Panel重全体共荷重図.Controls.Add(Panel17)
        Panel重全体共荷重図.Controls.Add(Panel14)
        Panel重全体共荷重図.Controls.Add(Panel13)
        Panel重全体共荷重図.Controls.Add(Panel26)
        Panel重全体共荷重図.Controls.Add(Panel24)
        Panel重全体共荷重図.Controls.Add(Panel19)
        Panel重全体共荷重図.Controls.Add(Panel重支持力共荷重図)
        Panel重全体共荷重図.Controls.Add(Panel20)
        Panel重全体共荷重図.Controls.Add(Panel27)
        Panel重全体共荷重図.Location = New System.Drawing.Point(328, 3)
        Panel重全体共荷重図.Name = "Panel重全体共荷重図"
        Panel重全体共荷重図.Size = New System.Drawing.Size(287, 225)
        Panel重全体共荷重図.TabIndex = 3
        '
        'Panel12
        '
        Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel12.Controls.Add(Label9)
        Panel12.Location = New System.Drawing.Point(3, 4)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(138, 20)
        Panel12.TabIndex = 288
        '
        'Label9
        '
        Label9.Location = New System.Drawing.Point(-1, 3)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(137, 12)
        Label9.TabIndex = 3
        Label9.Text = "滑　動"
        Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel16
        '
        Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel16.Controls.Add(Label13)
        Panel16.Location = New System.Drawing.Point(3, 23)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(61, 20)
        Panel16.TabIndex = 284
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(11, 3)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(41, 12)
        Label13.TabIndex = 3
        Label13.Text = "計算値"
        '
        'Panel15
        '
        Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel15.Controls.Add(LblKatu1)
        Panel15.Location = New System.Drawing.Point(63, 23)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(45, 20)
        Panel15.TabIndex = 285
        '
        'LblKatu1
        '
        LblKatu1.AutoSize = True
        LblKatu1.Location = New System.Drawing.Point(3, 3)
        LblKatu1.Name = "LblKatu1"
        LblKatu1.Size = New System.Drawing.Size(41, 12)
        LblKatu1.TabIndex = 3
        LblKatu1.Text = "安全率"
        '
        'Panel9
        '
        Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel9.Controls.Add(Label6)
        Panel9.Location = New System.Drawing.Point(107, 23)
        Panel9.Name = "Panel9"
        Panel9.Size = New System.Drawing.Size(34, 20)
        Panel9.TabIndex = 292
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(3, 3)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(29, 12)
        Label6.TabIndex = 3
        Label6.Text = "判定"
        '
        'Panel18
        '
        Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel18.Controls.Add(Label18)
        Panel18.Location = New System.Drawing.Point(140, 23)
        Panel18.Name = "Panel18"
        Panel18.Size = New System.Drawing.Size(61, 20)
        Panel18.TabIndex = 293
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(11, 3)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(41, 12)
        Label18.TabIndex = 3
        Label18.Text = "計算値"
        '
        'Panel17
        '
        Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel17.Controls.Add(lblTen1)
        Panel17.Location = New System.Drawing.Point(200, 23)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(45, 20)
        Panel17.TabIndex = 294
        '
        'lblTen1
        '
        lblTen1.Location = New System.Drawing.Point(3, 3)
        lblTen1.Name = "lblTen1"
        lblTen1.Size = New System.Drawing.Size(41, 12)
        lblTen1.TabIndex = 3
        lblTen1.Text = "安全率"
        lblTen1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel14
        '
        Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel14.Controls.Add(Label11)
        Panel14.Location = New System.Drawing.Point(140, 4)
        Panel14.Name = "Panel14"
        Panel14.Size = New System.Drawing.Size(138, 20)
        Panel14.TabIndex = 295
        '
        'Label11
        '
        Label11.Location = New System.Drawing.Point(-1, 3)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(137, 12)
        Label11.TabIndex = 3
        Label11.Text = "転　倒"
        Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel13
        '
        Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel13.Controls.Add(Label10)
        Panel13.Location = New System.Drawing.Point(244, 23)
        Panel13.Name = "Panel13"
        Panel13.Size = New System.Drawing.Size(34, 20)
        Panel13.TabIndex = 296
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(3, 3)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(29, 12)
        Label10.TabIndex = 3
        Label10.Text = "判定"
        '
        'Panel26
        '
        Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel26.Controls.Add(Label28)
        Panel26.Location = New System.Drawing.Point(3, 95)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(61, 20)
        Panel26.TabIndex = 299
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(4, 3)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(42, 12)
        Label28.TabIndex = 3
        Label28.Text = "反力P1"
        '
        'Panel24
        '
        Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel24.Controls.Add(Label26)
        Panel24.Location = New System.Drawing.Point(3, 76)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(227, 20)
        Panel24.TabIndex = 301
        '
        'Label26
        '
        Label26.Location = New System.Drawing.Point(0, 3)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(225, 12)
        Label26.TabIndex = 3
        Label26.Text = "壁　体　底　面　反　力"
        Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
    End Sub

End Class
