Partial Public Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Panel39.Controls.Add(Me.Panel96)
        Me.Panel39.Controls.Add(Me.Panel90)
        Me.Panel39.Controls.Add(Me.Label189)
        Me.Panel39.Controls.Add(Me.Panel91)
        Me.Panel39.Controls.Add(Me.Panel92)
        Me.Panel39.Controls.Add(Me.Panel99)
        Me.Panel39.Controls.Add(Me.Panel93)
        Me.Panel39.Controls.Add(Me.Panel98)
        Me.Panel39.Controls.Add(Me.Panel94)
        Me.Panel39.Controls.Add(Me.Panel97)
        Me.Panel39.Controls.Add(Me.Panel95)
        Me.Panel39.Location = New System.Drawing.Point(47, 50)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(20, 20)
        Me.Panel39.TabIndex = 441
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label61)
        Me.Panel96.Location = New System.Drawing.Point(-1, -1)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(20, 20)
        Me.Panel96.TabIndex = 476
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(11, 12)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "1"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label16)
        Me.Panel90.Location = New System.Drawing.Point(2, 115)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(20, 20)
        Me.Panel90.TabIndex = 482
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "7"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(8, 3)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(11, 12)
        Me.Label189.TabIndex = 20
        Me.Label189.Text = "1"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label56)
        Me.Panel91.Location = New System.Drawing.Point(2, 77)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(20, 20)
        Me.Panel91.TabIndex = 481
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(11, 12)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "5"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label57)
        Me.Panel92.Location = New System.Drawing.Point(2, 153)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(20, 20)
        Me.Panel92.TabIndex = 483
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 12)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "9"
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label64)
        Me.Panel99.Location = New System.Drawing.Point(2, 20)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(20, 20)
        Me.Panel99.TabIndex = 478
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(11, 12)
        Me.Label64.TabIndex = 21
        Me.Label64.Text = "2"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label58)
        Me.Panel93.Location = New System.Drawing.Point(2, 58)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(20, 20)
        Me.Panel93.TabIndex = 480
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "4"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label63)
        Me.Panel98.Location = New System.Drawing.Point(2, 39)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(20, 20)
        Me.Panel98.TabIndex = 479
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(8, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(11, 12)
        Me.Label63.TabIndex = 22
        Me.Label63.Text = "3"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label59)
        Me.Panel94.Location = New System.Drawing.Point(2, 134)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(20, 20)
        Me.Panel94.TabIndex = 484
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "8"
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label62)
        Me.Panel97.Location = New System.Drawing.Point(2, 172)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(20, 20)
        Me.Panel97.TabIndex = 485
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(2, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(17, 12)
        Me.Label62.TabIndex = 26
        Me.Label62.Text = "10"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label60)
        Me.Panel95.Location = New System.Drawing.Point(2, 96)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(20, 20)
        Me.Panel95.TabIndex = 477
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(11, 12)
        Me.Label60.TabIndex = 25
        Me.Label60.Text = "6"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label103)
        Me.Panel78.Location = New System.Drawing.Point(379, 12)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(138, 20)
        Me.Panel78.TabIndex = 370
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(51, 3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(37, 12)
        Me.Label103.TabIndex = 3
        Me.Label103.Text = "転　倒"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label178)
        Me.Panel58.Location = New System.Drawing.Point(47, 221)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(20, 20)
        Me.Panel58.TabIndex = 450
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(2, 3)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(17, 12)
        Me.Label178.TabIndex = 26
        Me.Label178.Text = "10"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label102)
        Me.Panel77.Location = New System.Drawing.Point(483, 31)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(34, 20)
        Me.Panel77.TabIndex = 371
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(3, 3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(29, 12)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "判定"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label187)
        Me.Panel66.Location = New System.Drawing.Point(47, 88)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(20, 20)
        Me.Panel66.TabIndex = 444
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(8, 3)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(11, 12)
        Me.Label187.TabIndex = 22
        Me.Label187.Text = "3"
        '
        'Pnl_Dmy0801
        '
        Me.Pnl_Dmy0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0801.Controls.Add(Me.Label137)
        Me.Pnl_Dmy0801.Location = New System.Drawing.Point(198, 12)
        Me.Pnl_Dmy0801.Name = "Pnl_Dmy0801"
        Me.Pnl_Dmy0801.Size = New System.Drawing.Size(45, 39)
        Me.Pnl_Dmy0801.TabIndex = 423
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(4, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 26)
        Me.Label137.TabIndex = 8
        Me.Label137.Text = "検討方向"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label188)
        Me.Panel40.Location = New System.Drawing.Point(47, 69)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(20, 20)
        Me.Panel40.TabIndex = 443
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(8, 3)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(11, 12)
        Me.Label188.TabIndex = 21
        Me.Label188.Text = "2"
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label146)
        Me.Panel112.Location = New System.Drawing.Point(516, 31)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(61, 20)
        Me.Panel112.TabIndex = 434
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(4, 3)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(42, 12)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "反力P1"
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label144)
        Me.Panel111.Controls.Add(Me.Label145)
        Me.Panel111.Location = New System.Drawing.Point(516, 12)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(227, 20)
        Me.Panel111.TabIndex = 435
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(131, 3)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(90, 12)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "Level = ±99.999"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(5, 3)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(120, 12)
        Me.Label145.TabIndex = 3
        Me.Label145.Text = "壁体底面反力(kN/m2)"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label93)
        Me.Panel106.Location = New System.Drawing.Point(66, 12)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(133, 39)
        Me.Panel106.TabIndex = 439
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(50, 13)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "名称"
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Label143)
        Me.Panel110.Location = New System.Drawing.Point(709, 31)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(34, 20)
        Me.Panel110.TabIndex = 436
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(3, 3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 12)
        Me.Label143.TabIndex = 3
        Me.Label143.Text = "判定"
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Label134)
        Me.Panel108.Location = New System.Drawing.Point(636, 31)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(74, 20)
        Me.Panel108.TabIndex = 438
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(4, 3)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(65, 12)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "許容端趾圧"
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label142)
        Me.Panel109.Location = New System.Drawing.Point(576, 31)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(61, 20)
        Me.Panel109.TabIndex = 437
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(4, 3)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(42, 12)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "反力P2"
        '
        'Panel重支持力
        '
        Me.Panel重支持力.Controls.Add(Me.Panel43)
        Me.Panel重支持力.Controls.Add(Me.Panel44)
        Me.Panel重支持力.Controls.Add(Me.Panel45)
        Me.Panel重支持力.Controls.Add(Me.Panel46)
        Me.Panel重支持力.Controls.Add(Me.Panel47)
        Me.Panel重支持力.Controls.Add(Me.Panel48)
        Me.Panel重支持力.Controls.Add(Me.Panel49)
        Me.Panel重支持力.Controls.Add(Me.Panel50)
        Me.Panel重支持力.Controls.Add(Me.Panel51)
        Me.Panel重支持力.Controls.Add(Me.Panel52)
        Me.Panel重支持力.Controls.Add(Me.Panel53)
        Me.Panel重支持力.Controls.Add(Me.Panel54)
        Me.Panel重支持力.Controls.Add(Me.Panel70)
        Me.Panel重支持力.Controls.Add(Me.Panel71)
        Me.Panel重支持力.Controls.Add(Me.Panel69)
        Me.Panel重支持力.Controls.Add(Me.Panel68)
        Me.Panel重支持力.Controls.Add(Me.Panel107)
        Me.Panel重支持力.Controls.Add(Me.Panel67)
        Me.Panel重支持力.Controls.Add(Me.AeC_GRID重全2)
        Me.Panel重支持力.Location = New System.Drawing.Point(-26, 249)
        Me.Panel重支持力.Name = "Panel重支持力"
        Me.Panel重支持力.Size = New System.Drawing.Size(402, 252)
        Me.Panel重支持力.TabIndex = 440
        '
        'Panel43
        '
        Me.Panel43.Location = New System.Drawing.Point(-3, 46)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(36, 191)
        Me.Panel43.TabIndex = 450
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label29)
        Me.Panel44.Location = New System.Drawing.Point(33, 8)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(20, 39)
        Me.Panel44.TabIndex = 449
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(0, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "No"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label31)
        Me.Panel45.Location = New System.Drawing.Point(33, 160)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(20, 20)
        Me.Panel45.TabIndex = 445
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "7"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label34)
        Me.Panel46.Location = New System.Drawing.Point(33, 122)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(20, 20)
        Me.Panel46.TabIndex = 444
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(11, 12)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "5"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label35)
        Me.Panel47.Location = New System.Drawing.Point(33, 198)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(20, 20)
        Me.Panel47.TabIndex = 446
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 12)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "9"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label36)
        Me.Panel48.Location = New System.Drawing.Point(33, 103)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(20, 20)
        Me.Panel48.TabIndex = 443
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "4"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label37)
        Me.Panel49.Location = New System.Drawing.Point(33, 179)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(20, 20)
        Me.Panel49.TabIndex = 447
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 12)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "8"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label38)
        Me.Panel50.Location = New System.Drawing.Point(33, 141)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(20, 20)
        Me.Panel50.TabIndex = 440
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 25
        Me.Label38.Text = "6"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label39)
        Me.Panel51.Location = New System.Drawing.Point(33, 46)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(20, 20)
        Me.Panel51.TabIndex = 439
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(11, 12)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "1"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label40)
        Me.Panel52.Location = New System.Drawing.Point(33, 217)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(20, 20)
        Me.Panel52.TabIndex = 448
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(2, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "10"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label41)
        Me.Panel53.Location = New System.Drawing.Point(33, 84)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(20, 20)
        Me.Panel53.TabIndex = 442
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "3"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label42)
        Me.Panel54.Location = New System.Drawing.Point(33, 65)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(20, 20)
        Me.Panel54.TabIndex = 441
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "2"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label140)
        Me.Panel70.Controls.Add(Me.Label91)
        Me.Panel70.Location = New System.Drawing.Point(52, 8)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(345, 20)
        Me.Panel70.TabIndex = 384
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(242, 3)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(90, 12)
        Me.Label140.TabIndex = 5
        Me.Label140.Text = "Level = ±99.999"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(52, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(108, 12)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "支　持　力  (kN/m2)"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label92)
        Me.Panel71.Location = New System.Drawing.Point(183, 27)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(61, 20)
        Me.Panel71.TabIndex = 383
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(4, 3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(41, 12)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "支持力"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label88)
        Me.Panel69.Location = New System.Drawing.Point(243, 27)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(61, 20)
        Me.Panel69.TabIndex = 387
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(4, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(42, 12)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "反力P1"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label87)
        Me.Panel68.Location = New System.Drawing.Point(303, 27)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(61, 20)
        Me.Panel68.TabIndex = 388
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(4, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(42, 12)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "反力P2"
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label141)
        Me.Panel107.Location = New System.Drawing.Point(52, 27)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(133, 20)
        Me.Panel107.TabIndex = 426
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(52, 3)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(29, 12)
        Me.Label141.TabIndex = 3
        Me.Label141.Text = "名称"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label86)
        Me.Panel67.Location = New System.Drawing.Point(363, 27)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(34, 20)
        Me.Panel67.TabIndex = 389
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "判定"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(715, 552)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 32)
        Me.Button3.TabIndex = 400
        Me.Button3.Text = "閉じる"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabPage杭一覧
        '
        Me.TabPage杭一覧.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage杭一覧.Controls.Add(Me.Button6)
        Me.TabPage杭一覧.Controls.Add(Me.Panel負の周面摩擦)
        Me.TabPage杭一覧.Controls.Add(Me.Panel113)
        Me.TabPage杭一覧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage杭一覧.Name = "TabPage杭一覧"
        Me.TabPage杭一覧.Size = New System.Drawing.Size(828, 689)
        Me.TabPage杭一覧.TabIndex = 3
        Me.TabPage杭一覧.Text = "一覧(杭／矢板)"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(673, 550)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(82, 32)
        Me.Button6.TabIndex = 483
        Me.Button6.Text = "閉じる"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Panel負の周面摩擦
        '
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel31)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_5)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_5)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_4)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式2)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_4)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_3)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_3)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_2)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_2)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_1)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_1)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式0_0)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel式1_0)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName5)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName4)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName3)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName2)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName1)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelName0)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel33)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel61)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel86)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel100)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelRa)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR5)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR4)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR3)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR2)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR1)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR0)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel102)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel104)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel105)
        Me.Panel負の周面摩擦.Controls.Add(Me.AeC_GRID負の周面摩擦結果)
        Me.Panel負の周面摩擦.Location = New System.Drawing.Point(-3, 287)
        Me.Panel負の周面摩擦.Name = "Panel負の周面摩擦"
        Me.Panel負の周面摩擦.Size = New System.Drawing.Size(584, 296)
        Me.Panel負の周面摩擦.TabIndex = 482
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label69)
        Me.Panel31.Location = New System.Drawing.Point(185, 3)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(50, 39)
        Me.Panel31.TabIndex = 572
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(5, 13)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 12)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "照査式"
        '
        'Panel式0_5
        '
        Me.Panel式0_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_5.Controls.Add(Me.Label83)
        Me.Panel式0_5.Location = New System.Drawing.Point(185, 250)
        Me.Panel式0_5.Name = "Panel式0_5"
        Me.Panel式0_5.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_5.TabIndex = 570
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(16, 3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(17, 12)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "①"
        '
        'Panel式1_5
        '
        Me.Panel式1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_5.Controls.Add(Me.Label84)
        Me.Panel式1_5.Location = New System.Drawing.Point(185, 269)
        Me.Panel式1_5.Name = "Panel式1_5"
        Me.Panel式1_5.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_5.TabIndex = 571
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(16, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 12)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "②"
        '
        'Panel式0_4
        '
        Me.Panel式0_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_4.Controls.Add(Me.Label85)
        Me.Panel式0_4.Location = New System.Drawing.Point(185, 212)
        Me.Panel式0_4.Name = "Panel式0_4"
        Me.Panel式0_4.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_4.TabIndex = 568
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(16, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 3
        Me.Label85.Text = "①"
        '
        'Panel式1
        '
        Me.Panel式1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1.Controls.Add(Me.Lbl式1)
        Me.Panel式1.Location = New System.Drawing.Point(234, 3)
        Me.Panel式1.Name = "Panel式1"
        Me.Panel式1.Size = New System.Drawing.Size(184, 20)
        Me.Panel式1.TabIndex = 529
        '
        'Lbl式1
        '
        Me.Lbl式1.AutoSize = True
        Me.Lbl式1.Location = New System.Drawing.Point(3, 3)
        Me.Lbl式1.Name = "Lbl式1"
        Me.Lbl式1.Size = New System.Drawing.Size(146, 12)
        Me.Lbl式1.TabIndex = 3
        Me.Lbl式1.Text = "①Ra ≦ 1/1.2Rp - Rnf,max"
        '
        'Panel式2
        '
        Me.Panel式2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式2.Controls.Add(Me.Lbl式2)
        Me.Panel式2.Location = New System.Drawing.Point(234, 22)
        Me.Panel式2.Name = "Panel式2"
        Me.Panel式2.Size = New System.Drawing.Size(184, 20)
        Me.Panel式2.TabIndex = 532
        '
        'Lbl式2
        '
        Me.Lbl式2.AutoSize = True
        Me.Lbl式2.Location = New System.Drawing.Point(3, 3)
        Me.Lbl式2.Name = "Lbl式2"
        Me.Lbl式2.Size = New System.Drawing.Size(136, 12)
        Me.Lbl式2.TabIndex = 3
        Me.Lbl式2.Text = "②Ra ≦ σfAe - Rnf,max"
        '
        'Panel式1_4
        '
        Me.Panel式1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_4.Controls.Add(Me.Label70)
        Me.Panel式1_4.Location = New System.Drawing.Point(185, 231)
        Me.Panel式1_4.Name = "Panel式1_4"
        Me.Panel式1_4.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_4.TabIndex = 569
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(16, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(17, 12)
        Me.Label70.TabIndex = 3
        Me.Label70.Text = "②"
        '
        'Panel式0_3
        '
        Me.Panel式0_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_3.Controls.Add(Me.Label71)
        Me.Panel式0_3.Location = New System.Drawing.Point(185, 174)
        Me.Panel式0_3.Name = "Panel式0_3"
        Me.Panel式0_3.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_3.TabIndex = 566
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 12)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "①"
        '
        'Panel式1_3
        '
        Me.Panel式1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_3.Controls.Add(Me.Label73)
        Me.Panel式1_3.Location = New System.Drawing.Point(185, 193)
        Me.Panel式1_3.Name = "Panel式1_3"
        Me.Panel式1_3.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_3.TabIndex = 567
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(16, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 12)
        Me.Label73.TabIndex = 3
        Me.Label73.Text = "②"
        '
        'Panel式0_2
        '
        Me.Panel式0_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_2.Controls.Add(Me.Label81)
        Me.Panel式0_2.Location = New System.Drawing.Point(185, 136)
        Me.Panel式0_2.Name = "Panel式0_2"
        Me.Panel式0_2.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_2.TabIndex = 564
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(16, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 3
        Me.Label81.Text = "①"
        '
        'Panel式1_2
        '
        Me.Panel式1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_2.Controls.Add(Me.Label82)
        Me.Panel式1_2.Location = New System.Drawing.Point(185, 155)
        Me.Panel式1_2.Name = "Panel式1_2"
        Me.Panel式1_2.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_2.TabIndex = 565
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(16, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 12)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "②"
        '
        'Panel式0_1
        '
        Me.Panel式0_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_1.Controls.Add(Me.Label79)
        Me.Panel式0_1.Location = New System.Drawing.Point(185, 98)
        Me.Panel式0_1.Name = "Panel式0_1"
        Me.Panel式0_1.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_1.TabIndex = 562
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(16, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(17, 12)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "①"
        '
        'Panel式1_1
        '
        Me.Panel式1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_1.Controls.Add(Me.Label80)
        Me.Panel式1_1.Location = New System.Drawing.Point(185, 117)
        Me.Panel式1_1.Name = "Panel式1_1"
        Me.Panel式1_1.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_1.TabIndex = 563
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(16, 3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 12)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "②"
        '
        'Panel式0_0
        '
        Me.Panel式0_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_0.Controls.Add(Me.Label89)
        Me.Panel式0_0.Location = New System.Drawing.Point(185, 60)
        Me.Panel式0_0.Name = "Panel式0_0"
        Me.Panel式0_0.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_0.TabIndex = 560
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(16, 3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "①"
        '
        'Panel式1_0
        '
        Me.Panel式1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_0.Controls.Add(Me.Label90)
        Me.Panel式1_0.Location = New System.Drawing.Point(185, 79)
        Me.Panel式1_0.Name = "Panel式1_0"
        Me.Panel式1_0.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_0.TabIndex = 561
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(16, 3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(17, 12)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "②"
        '
        'PanelName5
        '
        Me.PanelName5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName5.Controls.Add(Me.LblName5)
        Me.PanelName5.Location = New System.Drawing.Point(53, 250)
        Me.PanelName5.Name = "PanelName5"
        Me.PanelName5.Size = New System.Drawing.Size(133, 39)
        Me.PanelName5.TabIndex = 549
        '
        'LblName5
        '
        Me.LblName5.AutoSize = True
        Me.LblName5.Location = New System.Drawing.Point(6, 13)
        Me.LblName5.Name = "LblName5"
        Me.LblName5.Size = New System.Drawing.Size(29, 12)
        Me.LblName5.TabIndex = 3
        Me.LblName5.Text = "名称"
        '
        'PanelName4
        '
        Me.PanelName4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName4.Controls.Add(Me.LblName4)
        Me.PanelName4.Location = New System.Drawing.Point(53, 212)
        Me.PanelName4.Name = "PanelName4"
        Me.PanelName4.Size = New System.Drawing.Size(133, 39)
        Me.PanelName4.TabIndex = 548
        '
        'LblName4
        '
        Me.LblName4.AutoSize = True
        Me.LblName4.Location = New System.Drawing.Point(6, 13)
        Me.LblName4.Name = "LblName4"
        Me.LblName4.Size = New System.Drawing.Size(29, 12)
        Me.LblName4.TabIndex = 3
        Me.LblName4.Text = "名称"
        '
        'PanelName3
        '
        Me.PanelName3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName3.Controls.Add(Me.LblName3)
        Me.PanelName3.Location = New System.Drawing.Point(53, 174)
        Me.PanelName3.Name = "PanelName3"
        Me.PanelName3.Size = New System.Drawing.Size(133, 39)
        Me.PanelName3.TabIndex = 547
        '
        'LblName3
        '
        Me.LblName3.AutoSize = True
        Me.LblName3.Location = New System.Drawing.Point(6, 13)
        Me.LblName3.Name = "LblName3"
        Me.LblName3.Size = New System.Drawing.Size(29, 12)
        Me.LblName3.TabIndex = 3
        Me.LblName3.Text = "名称"
        '
        'PanelName2
        '
        Me.PanelName2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName2.Controls.Add(Me.LblName2)
        Me.PanelName2.Location = New System.Drawing.Point(53, 136)
        Me.PanelName2.Name = "PanelName2"
        Me.PanelName2.Size = New System.Drawing.Size(133, 39)
        Me.PanelName2.TabIndex = 546
        '
        'LblName2
        '
        Me.LblName2.AutoSize = True
        Me.LblName2.Location = New System.Drawing.Point(6, 13)
        Me.LblName2.Name = "LblName2"
        Me.LblName2.Size = New System.Drawing.Size(29, 12)
        Me.LblName2.TabIndex = 3
        Me.LblName2.Text = "名称"
        '
        'PanelName1
        '
        Me.PanelName1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName1.Controls.Add(Me.LblName1)
        Me.PanelName1.Location = New System.Drawing.Point(53, 98)
        Me.PanelName1.Name = "PanelName1"
        Me.PanelName1.Size = New System.Drawing.Size(133, 39)
        Me.PanelName1.TabIndex = 545
        '
        'LblName1
        '
        Me.LblName1.AutoSize = True
        Me.LblName1.Location = New System.Drawing.Point(6, 13)
        Me.LblName1.Name = "LblName1"
        Me.LblName1.Size = New System.Drawing.Size(29, 12)
        Me.LblName1.TabIndex = 3
        Me.LblName1.Text = "名称"
        '
        'PanelName0
        '
        Me.PanelName0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelName0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelName0.Controls.Add(Me.LblName0)
        Me.PanelName0.Location = New System.Drawing.Point(53, 60)
        Me.PanelName0.Name = "PanelName0"
        Me.PanelName0.Size = New System.Drawing.Size(133, 39)
        Me.PanelName0.TabIndex = 544
        '
        'LblName0
        '
        Me.LblName0.AutoSize = True
        Me.LblName0.Location = New System.Drawing.Point(6, 13)
        Me.LblName0.Name = "LblName0"
        Me.LblName0.Size = New System.Drawing.Size(29, 12)
        Me.LblName0.TabIndex = 3
        Me.LblName0.Text = "名称"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label75)
        Me.Panel33.Location = New System.Drawing.Point(384, 41)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(34, 20)
        Me.Panel33.TabIndex = 543
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(3, 3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "判定"
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label74)
        Me.Panel61.Location = New System.Drawing.Point(185, 41)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(50, 20)
        Me.Panel61.TabIndex = 542
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(15, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(17, 12)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "式"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label76)
        Me.Panel86.Location = New System.Drawing.Point(291, 41)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(34, 20)
        Me.Panel86.TabIndex = 541
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(2, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 12)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "符号"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label77)
        Me.Panel100.Location = New System.Drawing.Point(324, 41)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(61, 20)
        Me.Panel100.TabIndex = 540
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(5, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(51, 12)
        Me.Label77.TabIndex = 3
        Me.Label77.Text = "右辺(kN)"
        '
        'PanelRa
        '
        Me.PanelRa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRa.Controls.Add(Me.LblRa)
        Me.PanelRa.Location = New System.Drawing.Point(234, 41)
        Me.PanelRa.Name = "PanelRa"
        Me.PanelRa.Size = New System.Drawing.Size(58, 20)
        Me.PanelRa.TabIndex = 539
        '
        'LblRa
        '
        Me.LblRa.AutoSize = True
        Me.LblRa.Location = New System.Drawing.Point(5, 3)
        Me.LblRa.Name = "LblRa"
        Me.LblRa.Size = New System.Drawing.Size(19, 12)
        Me.LblRa.TabIndex = 3
        Me.LblRa.Text = "Ra"
        '
        'PanelR5
        '
        Me.PanelR5.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR5.Controls.Add(Me.Label78)
        Me.PanelR5.Location = New System.Drawing.Point(4, 250)
        Me.PanelR5.Name = "PanelR5"
        Me.PanelR5.Size = New System.Drawing.Size(50, 39)
        Me.PanelR5.TabIndex = 538
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 13)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(35, 12)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "6列目"
        '
        'PanelR4
        '
        Me.PanelR4.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR4.Controls.Add(Me.Label94)
        Me.PanelR4.Location = New System.Drawing.Point(4, 212)
        Me.PanelR4.Name = "PanelR4"
        Me.PanelR4.Size = New System.Drawing.Size(50, 39)
        Me.PanelR4.TabIndex = 537
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(8, 13)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(35, 12)
        Me.Label94.TabIndex = 3
        Me.Label94.Text = "5列目"
        '
        'PanelR3
        '
        Me.PanelR3.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR3.Controls.Add(Me.Label95)
        Me.PanelR3.Location = New System.Drawing.Point(4, 174)
        Me.PanelR3.Name = "PanelR3"
        Me.PanelR3.Size = New System.Drawing.Size(50, 39)
        Me.PanelR3.TabIndex = 536
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(8, 13)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 12)
        Me.Label95.TabIndex = 3
        Me.Label95.Text = "4列目"
        '
        'PanelR2
        '
        Me.PanelR2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR2.Controls.Add(Me.Label96)
        Me.PanelR2.Location = New System.Drawing.Point(4, 136)
        Me.PanelR2.Name = "PanelR2"
        Me.PanelR2.Size = New System.Drawing.Size(50, 39)
        Me.PanelR2.TabIndex = 535
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(8, 13)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(35, 12)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "3列目"
        '
        'PanelR1
        '
        Me.PanelR1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR1.Controls.Add(Me.Label97)
        Me.PanelR1.Location = New System.Drawing.Point(4, 98)
        Me.PanelR1.Name = "PanelR1"
        Me.PanelR1.Size = New System.Drawing.Size(50, 39)
        Me.PanelR1.TabIndex = 534
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(8, 13)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(35, 12)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "2列目"
        '
        'PanelR0
        '
        Me.PanelR0.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR0.Controls.Add(Me.Label98)
        Me.PanelR0.Location = New System.Drawing.Point(4, 60)
        Me.PanelR0.Name = "PanelR0"
        Me.PanelR0.Size = New System.Drawing.Size(50, 39)
        Me.PanelR0.TabIndex = 533
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(8, 13)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(35, 12)
        Me.Label98.TabIndex = 3
        Me.Label98.Text = "1列目"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Label99)
        Me.Panel102.Location = New System.Drawing.Point(53, 41)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(133, 20)
        Me.Panel102.TabIndex = 530
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(45, 3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(29, 12)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "名称"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label100)
        Me.Panel104.Location = New System.Drawing.Point(4, 3)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(182, 39)
        Me.Panel104.TabIndex = 524
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(8, 13)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(75, 12)
        Me.Label100.TabIndex = 3
        Me.Label100.Text = "負の周面摩擦"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label101)
        Me.Panel105.Location = New System.Drawing.Point(4, 41)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(50, 20)
        Me.Panel105.TabIndex = 522
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(16, 3)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(17, 12)
        Me.Label101.TabIndex = 3
        Me.Label101.Text = "列"
        '
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.Panel114)
        Me.Panel113.Controls.Add(Me.Panel115)
        Me.Panel113.Controls.Add(Me.Panel116)
        Me.Panel113.Controls.Add(Me.Panel117)
        Me.Panel113.Controls.Add(Me.Panel118)
        Me.Panel113.Controls.Add(Me.Panel119)
        Me.Panel113.Controls.Add(Me.Panel120)
        Me.Panel113.Controls.Add(Me.Panel121)
        Me.Panel113.Controls.Add(Me.Panel122)
        Me.Panel113.Controls.Add(Me.Panel123)
        Me.Panel113.Controls.Add(Me.Panel124)
        Me.Panel113.Controls.Add(Me.Panel125)
        Me.Panel113.Controls.Add(Me.Panel126)
        Me.Panel113.Controls.Add(Me.Panel127)
        Me.Panel113.Controls.Add(Me.Panel128)
        Me.Panel113.Controls.Add(Me.Panel129)
        Me.Panel113.Controls.Add(Me.Panel130)
        Me.Panel113.Controls.Add(Me.Panel131)
        Me.Panel113.Controls.Add(Me.Panel132)
        Me.Panel113.Controls.Add(Me.Panel133)
        Me.Panel113.Controls.Add(Me.Panel134)
        Me.Panel113.Controls.Add(Me.Panel135)
        Me.Panel113.Controls.Add(Me.Panel136)
        Me.Panel113.Controls.Add(Me.Panel137)
        Me.Panel113.Controls.Add(Me.Panel138)
        Me.Panel113.Controls.Add(Me.Panel139)
        Me.Panel113.Controls.Add(Me.Panel140)
        Me.Panel113.Controls.Add(Me.Panel141)
        Me.Panel113.Controls.Add(Me.AeC_GRID結果一覧杭基礎)
        Me.Panel113.Location = New System.Drawing.Point(-31, 29)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(841, 252)
        Me.Panel113.TabIndex = 481
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Label104)
        Me.Panel114.Controls.Add(Me.Label107)
        Me.Panel114.Location = New System.Drawing.Point(322, 8)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(70, 39)
        Me.Panel114.TabIndex = 534
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(2, 22)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(65, 12)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "≦1/2Mmax"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(2, 3)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(53, 12)
        Me.Label107.TabIndex = 3
        Me.Label107.Text = "継手位置"
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Label108)
        Me.Panel115.Location = New System.Drawing.Point(788, 8)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(48, 39)
        Me.Panel115.TabIndex = 533
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(3, 13)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(41, 12)
        Me.Label108.TabIndex = 3
        Me.Label108.Text = "杭頭部"
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Lbl作用力)
        Me.Panel116.Location = New System.Drawing.Point(608, 8)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(181, 20)
        Me.Panel116.TabIndex = 532
        '
        'Lbl作用力
        '
        Me.Lbl作用力.Location = New System.Drawing.Point(3, 3)
        Me.Lbl作用力.Name = "Lbl作用力"
        Me.Lbl作用力.Size = New System.Drawing.Size(173, 12)
        Me.Lbl作用力.TabIndex = 3
        Me.Lbl作用力.Text = "作用力"
        Me.Lbl作用力.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Label110)
        Me.Panel117.Location = New System.Drawing.Point(728, 27)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(61, 20)
        Me.Panel117.TabIndex = 531
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(3, 3)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(53, 12)
        Me.Label110.TabIndex = 3
        Me.Label110.Text = "M(kN･m)"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label112)
        Me.Panel118.Location = New System.Drawing.Point(668, 27)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(61, 20)
        Me.Panel118.TabIndex = 530
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(3, 3)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(35, 12)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "H(kN)"
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label113)
        Me.Panel119.Location = New System.Drawing.Point(608, 27)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(61, 20)
        Me.Panel119.TabIndex = 529
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(3, 3)
    End Sub
End Class
