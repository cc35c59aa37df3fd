Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TxtKyoyouOu2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKyoyouOu2.Name = "TxtKyoyouOu2"
        Me.TxtKyoyouOu2.Size = New System.Drawing.Size(80, 22)
        Me.TxtKyoyouOu2.TabIndex = 2
        Me.TxtKyoyouOu2.Text = "9999.9"
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(126, 52)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(52, 15)
        Me.Label395.TabIndex = 4
        Me.Label395.Text = "地震時"
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(272, 26)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(65, 15)
        Me.Label391.TabIndex = 3
        Me.Label391.Text = "(N/mm2)"
        '
        'TxtKyoyouOu1
        '
        Me.TxtKyoyouOu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKyoyouOu1.Location = New System.Drawing.Point(185, 48)
        Me.TxtKyoyouOu1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKyoyouOu1.Name = "TxtKyoyouOu1"
        Me.TxtKyoyouOu1.Size = New System.Drawing.Size(80, 22)
        Me.TxtKyoyouOu1.TabIndex = 1
        Me.TxtKyoyouOu1.Text = "9999.9"
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(126, 26)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(37, 15)
        Me.Label388.TabIndex = 1
        Me.Label388.Text = "常時"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(20, 26)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(82, 15)
        Me.Label309.TabIndex = 0
        Me.Label309.Text = "許容応力度"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.GroupBox80)
        Me.GroupBox53.Controls.Add(Me.GroupBox79)
        Me.GroupBox53.Controls.Add(Me.GroupBox78)
        Me.GroupBox53.Location = New System.Drawing.Point(552, 18)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(407, 134)
        Me.GroupBox53.TabIndex = 4
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "矢板の材質"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.RadioZaiKou1)
        Me.GroupBox80.Controls.Add(Me.RadioZaiKou0)
        Me.GroupBox80.Location = New System.Drawing.Point(296, 23)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(98, 102)
        Me.GroupBox80.TabIndex = 5
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "鋼管矢板"
        '
        'RadioZaiKou1
        '
        Me.RadioZaiKou1.AutoSize = True
        Me.RadioZaiKou1.Location = New System.Drawing.Point(12, 48)
        Me.RadioZaiKou1.Name = "RadioZaiKou1"
        Me.RadioZaiKou1.Size = New System.Drawing.Size(76, 19)
        Me.RadioZaiKou1.TabIndex = 1
        Me.RadioZaiKou1.TabStop = True
        Me.RadioZaiKou1.Text = "SKY490"
        Me.RadioZaiKou1.UseVisualStyleBackColor = True
        '
        'RadioZaiKou0
        '
        Me.RadioZaiKou0.AutoSize = True
        Me.RadioZaiKou0.Location = New System.Drawing.Point(12, 24)
        Me.RadioZaiKou0.Name = "RadioZaiKou0"
        Me.RadioZaiKou0.Size = New System.Drawing.Size(76, 19)
        Me.RadioZaiKou0.TabIndex = 0
        Me.RadioZaiKou0.TabStop = True
        Me.RadioZaiKou0.Text = "SKY400"
        Me.RadioZaiKou0.UseVisualStyleBackColor = True
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.RadioZaiHat2)
        Me.GroupBox79.Controls.Add(Me.RadioZaiHat1)
        Me.GroupBox79.Controls.Add(Me.RadioZaiHat0)
        Me.GroupBox79.Location = New System.Drawing.Point(157, 23)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(127, 102)
        Me.GroupBox79.TabIndex = 4
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "鋼矢板(ハット形)"
        '
        'RadioZaiHat2
        '
        Me.RadioZaiHat2.AutoSize = True
        Me.RadioZaiHat2.Location = New System.Drawing.Point(12, 72)
        Me.RadioZaiHat2.Name = "RadioZaiHat2"
        Me.RadioZaiHat2.Size = New System.Drawing.Size(78, 19)
        Me.RadioZaiHat2.TabIndex = 2
        Me.RadioZaiHat2.TabStop = True
        Me.RadioZaiHat2.Text = "SYW430"
        Me.RadioZaiHat2.UseVisualStyleBackColor = True
        '
        'RadioZaiHat1
        '
        Me.RadioZaiHat1.AutoSize = True
        Me.RadioZaiHat1.Location = New System.Drawing.Point(12, 48)
        Me.RadioZaiHat1.Name = "RadioZaiHat1"
        Me.RadioZaiHat1.Size = New System.Drawing.Size(78, 19)
        Me.RadioZaiHat1.TabIndex = 1
        Me.RadioZaiHat1.TabStop = True
        Me.RadioZaiHat1.Text = "SYW390"
        Me.RadioZaiHat1.UseVisualStyleBackColor = True
        '
        'RadioZaiHat0
        '
        Me.RadioZaiHat0.AutoSize = True
        Me.RadioZaiHat0.Location = New System.Drawing.Point(12, 24)
        Me.RadioZaiHat0.Name = "RadioZaiHat0"
        Me.RadioZaiHat0.Size = New System.Drawing.Size(78, 19)
        Me.RadioZaiHat0.TabIndex = 0
        Me.RadioZaiHat0.TabStop = True
        Me.RadioZaiHat0.Text = "SYW295"
        Me.RadioZaiHat0.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.RadioZaiUUU1)
        Me.GroupBox78.Controls.Add(Me.RadioZaiUUU0)
        Me.GroupBox78.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(134, 102)
        Me.GroupBox78.TabIndex = 3
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "鋼矢板(U形・Z形)"
        '
        'RadioZaiUUU1
        '
        Me.RadioZaiUUU1.AutoSize = True
        Me.RadioZaiUUU1.Location = New System.Drawing.Point(17, 48)
        Me.RadioZaiUUU1.Name = "RadioZaiUUU1"
        Me.RadioZaiUUU1.Size = New System.Drawing.Size(78, 19)
        Me.RadioZaiUUU1.TabIndex = 1
        Me.RadioZaiUUU1.TabStop = True
        Me.RadioZaiUUU1.Text = "SYW390"
        Me.RadioZaiUUU1.UseVisualStyleBackColor = True
        '
        'RadioZaiUUU0
        '
        Me.RadioZaiUUU0.AutoSize = True
        Me.RadioZaiUUU0.Location = New System.Drawing.Point(17, 24)
        Me.RadioZaiUUU0.Name = "RadioZaiUUU0"
        Me.RadioZaiUUU0.Size = New System.Drawing.Size(78, 19)
        Me.RadioZaiUUU0.TabIndex = 0
        Me.RadioZaiUUU0.TabStop = True
        Me.RadioZaiUUU0.Text = "SYW295"
        Me.RadioZaiUUU0.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.RadioEltKokanInpt)
        Me.GroupBox52.Controls.Add(Me.RadioEltKoYaInpt)
        Me.GroupBox52.Controls.Add(Me.RadioEltKoYaCtlg)
        Me.GroupBox52.Location = New System.Drawing.Point(12, 184)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(150, 176)
        Me.GroupBox52.TabIndex = 1
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "矢板形式"
        '
        'RadioEltKokanInpt
        '
        Me.RadioEltKokanInpt.AutoSize = True
        Me.RadioEltKokanInpt.Location = New System.Drawing.Point(12, 77)
        Me.RadioEltKokanInpt.Name = "RadioEltKokanInpt"
        Me.RadioEltKokanInpt.Size = New System.Drawing.Size(130, 19)
        Me.RadioEltKokanInpt.TabIndex = 4
        Me.RadioEltKokanInpt.TabStop = True
        Me.RadioEltKokanInpt.Text = "鋼管矢板入力値"
        Me.RadioEltKokanInpt.UseVisualStyleBackColor = True
        '
        'RadioEltKoYaInpt
        '
        Me.RadioEltKoYaInpt.AutoSize = True
        Me.RadioEltKoYaInpt.Location = New System.Drawing.Point(12, 51)
        Me.RadioEltKoYaInpt.Name = "RadioEltKoYaInpt"
        Me.RadioEltKoYaInpt.Size = New System.Drawing.Size(115, 19)
        Me.RadioEltKoYaInpt.TabIndex = 3
        Me.RadioEltKoYaInpt.TabStop = True
        Me.RadioEltKoYaInpt.Text = "鋼矢板入力値"
        Me.RadioEltKoYaInpt.UseVisualStyleBackColor = True
        '
        'RadioEltKoYaCtlg
        '
        Me.RadioEltKoYaCtlg.AutoSize = True
        Me.RadioEltKoYaCtlg.BackColor = System.Drawing.SystemColors.Control
        Me.RadioEltKoYaCtlg.Location = New System.Drawing.Point(12, 24)
        Me.RadioEltKoYaCtlg.Name = "RadioEltKoYaCtlg"
        Me.RadioEltKoYaCtlg.Size = New System.Drawing.Size(129, 19)
        Me.RadioEltKoYaCtlg.TabIndex = 0
        Me.RadioEltKoYaCtlg.TabStop = True
        Me.RadioEltKoYaCtlg.Text = "鋼矢板カタログ値"
        Me.RadioEltKoYaCtlg.UseVisualStyleBackColor = False
        '
        'TabPage設計震度
        '
        Me.TabPage設計震度.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage設計震度.Controls.Add(Me.Panel149)
        Me.TabPage設計震度.Controls.Add(Me.GroupBox41)
        Me.TabPage設計震度.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計震度.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計震度.Name = "TabPage設計震度"
        Me.TabPage設計震度.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage設計震度.Size = New System.Drawing.Size(1170, 844)
        Me.TabPage設計震度.TabIndex = 3
        Me.TabPage設計震度.Text = "設計震度"
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Label49)
        Me.Panel149.Controls.Add(Me.Label613)
        Me.Panel149.Controls.Add(Me.Label191)
        Me.Panel149.Controls.Add(Me.Label612)
        Me.Panel149.Controls.Add(Me.Label113)
        Me.Panel149.Controls.Add(Me.Label611)
        Me.Panel149.Controls.Add(Me.Label603)
        Me.Panel149.Controls.Add(Me.Label604)
        Me.Panel149.Location = New System.Drawing.Point(24, 291)
        Me.Panel149.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(862, 232)
        Me.Panel149.TabIndex = 13
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(12, 201)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(234, 15)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "◆H30港湾基準 中巻P.1030～1031"
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.ForeColor = System.Drawing.Color.Blue
        Me.Label613.Location = New System.Drawing.Point(12, 174)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(390, 15)
        Me.Label613.TabIndex = 10
        Me.Label613.Text = "※既存データの場合は、②を省略し①→③→④の手順となります"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.ForeColor = System.Drawing.Color.Blue
        Me.Label191.Location = New System.Drawing.Point(8, 12)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(835, 15)
        Me.Label191.TabIndex = 3
        Me.Label191.Text = "「固有周期及び加速度応答スペクトルから算定」で求めた設計震度の帳票はメインメニュ" & _
    "ーの【計算】－【計算・帳票作成】では作成されません"
        '
        'Label612
        '
        Me.Label612.AutoSize = True
        Me.Label612.Location = New System.Drawing.Point(12, 90)
        Me.Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(705, 15)
        Me.Label612.TabIndex = 9
        Me.Label612.Text = "②「照査用震度算出」か「FLIP〔24〕」を押下し地表面の「地震波形」データを読み込む" & _
    "→加速度応答スペクトルの算定"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(12, 65)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(583, 15)
        Me.Label113.TabIndex = 5
        Me.Label113.Text = "①[設計震度及び加速度応答スペクトルから算定詳細]を押下し設計震度の算定ダイアログ" & _
    "を表示"
        '
        'Label611
        '
        Me.Label611.AutoSize = True
        Me.Label611.ForeColor = System.Drawing.Color.Blue
        Me.Label611.Location = New System.Drawing.Point(8, 32)
        Me.Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(196, 15)
        Me.Label611.TabIndex = 8
        Me.Label611.Text = "以下の手順で作成してください。"
        '
        'Label603
        '
        Me.Label603.AutoSize = True
        Me.Label603.Location = New System.Drawing.Point(12, 115)
        Me.Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(531, 15)
        Me.Label603.TabIndex = 6
        Me.Label603.Text = "③[固有周期の算定]を押下→固有周期及び加速度応答スペクトルから設計震度を算定"
        '
        'Label604
        '
        Me.Label604.AutoSize = True
        Me.Label604.Location = New System.Drawing.Point(12, 140)
        Me.Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(520, 15)
        Me.Label604.TabIndex = 7
        Me.Label604.Text = "④[OK(帳票作成)]を押下し設計震度の算定ダイアログを終了→設計震度の帳票作成"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.GroupBoxCal_sw)
        Me.GroupBox41.Controls.Add(Me.GroupBox設計震度検討パターン)
        Me.GroupBox41.Controls.Add(Me.Label46)
        Me.GroupBox41.Controls.Add(Me.Btn設計震度算出)
        Me.GroupBox41.Controls.Add(Me.Radio設計震度入力値)
        Me.GroupBox41.Controls.Add(Me.Label223)
        Me.GroupBox41.Controls.Add(Me.Label81)
        Me.GroupBox41.Controls.Add(Me.Txt震度動水圧)
        Me.GroupBox41.Controls.Add(Me.Label237)
        Me.GroupBox41.Controls.Add(Me.Radio固有周期及び加速度応答スペクトルから算定)
        Me.GroupBox41.Controls.Add(Me.Label24)
        Me.GroupBox41.Controls.Add(Me.Txt震度土圧)
        Me.GroupBox41.Controls.Add(Me.Txt震度慣性力)
        Me.GroupBox41.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(751, 223)
        Me.GroupBox41.TabIndex = 11
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "設計震度kh"
        '
        'GroupBoxCal_sw
        '
        Me.GroupBoxCal_sw.Controls.Add(Me.RadioButtonSindoTsSw0)
        Me.GroupBoxCal_sw.Controls.Add(Me.RadioButtonSindoTsSw1)
        Me.GroupBoxCal_sw.Location = New System.Drawing.Point(240, 129)
        Me.GroupBoxCal_sw.Name = "GroupBoxCal_sw"
        Me.GroupBoxCal_sw.Size = New System.Drawing.Size(192, 77)
        Me.GroupBoxCal_sw.TabIndex = 15
        Me.GroupBoxCal_sw.TabStop = False
        Me.GroupBoxCal_sw.Text = "固有周期の採用方法"
        '
        'RadioButtonSindoTsSw0
        '
        Me.RadioButtonSindoTsSw0.AutoSize = True
        Me.RadioButtonSindoTsSw0.Location = New System.Drawing.Point(11, 23)
        Me.RadioButtonSindoTsSw0.Name = "RadioButtonSindoTsSw0"
        Me.RadioButtonSindoTsSw0.Size = New System.Drawing.Size(125, 19)
        Me.RadioButtonSindoTsSw0.TabIndex = 1
        Me.RadioButtonSindoTsSw0.TabStop = True
        Me.RadioButtonSindoTsSw0.Text = "検討ケースレベル"
        Me.RadioButtonSindoTsSw0.UseVisualStyleBackColor = True
        '
        'RadioButtonSindoTsSw1
        '
        Me.RadioButtonSindoTsSw1.AutoSize = True
        Me.RadioButtonSindoTsSw1.Location = New System.Drawing.Point(11, 48)
        Me.RadioButtonSindoTsSw1.Name = "RadioButtonSindoTsSw1"
        Me.RadioButtonSindoTsSw1.Size = New System.Drawing.Size(120, 19)
        Me.RadioButtonSindoTsSw1.TabIndex = 0
        Me.RadioButtonSindoTsSw1.TabStop = True
        Me.RadioButtonSindoTsSw1.Text = "固有周期レベル"
        Me.RadioButtonSindoTsSw1.UseVisualStyleBackColor = True
        '
        'GroupBox設計震度検討パターン
        '
        Me.GroupBox設計震度検討パターン.Controls.Add(Me.RadioSindoPtn0)
        Me.GroupBox設計震度検討パターン.Controls.Add(Me.RadioSindoPtn1)
        Me.GroupBox設計震度検討パターン.Location = New System.Drawing.Point(43, 129)
        Me.GroupBox設計震度検討パターン.Name = "GroupBox設計震度検討パターン"
        Me.GroupBox設計震度検討パターン.Size = New System.Drawing.Size(175, 77)
        Me.GroupBox設計震度検討パターン.TabIndex = 14
        Me.GroupBox設計震度検討パターン.TabStop = False
        Me.GroupBox設計震度検討パターン.Text = "検討パターン"
        '
        'RadioSindoPtn0
        '
        Me.RadioSindoPtn0.AutoSize = True
        Me.RadioSindoPtn0.Location = New System.Drawing.Point(19, 23)
        Me.RadioSindoPtn0.Name = "RadioSindoPtn0"
        Me.RadioSindoPtn0.Size = New System.Drawing.Size(135, 19)
        Me.RadioSindoPtn0.TabIndex = 1
        Me.RadioSindoPtn0.TabStop = True
        Me.RadioSindoPtn0.Text = "検討ケース＋自重"
        Me.RadioSindoPtn0.UseVisualStyleBackColor = True
        '
        'RadioSindoPtn1
        '
        Me.RadioSindoPtn1.AutoSize = True
        Me.RadioSindoPtn1.Location = New System.Drawing.Point(19, 48)
        Me.RadioSindoPtn1.Name = "RadioSindoPtn1"
        Me.RadioSindoPtn1.Size = New System.Drawing.Size(120, 19)
        Me.RadioSindoPtn1.TabIndex = 0
        Me.RadioSindoPtn1.TabStop = True
        Me.RadioSindoPtn1.Text = "自重のみ(従来)"
        Me.RadioSindoPtn1.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(329, 59)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(103, 15)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "(H30港湾基準)"
        '
        'Btn設計震度算出
        '
        Me.Btn設計震度算出.Location = New System.Drawing.Point(43, 85)
        Me.Btn設計震度算出.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn設計震度算出.Name = "Btn設計震度算出"
        Me.Btn設計震度算出.Size = New System.Drawing.Size(349, 29)
        Me.Btn設計震度算出.TabIndex = 7
        Me.Btn設計震度算出.Text = "①固有周期及び加速度応答スペクトルから算定詳細"
        Me.Btn設計震度算出.UseVisualStyleBackColor = True
        '
        'Radio設計震度入力値
        '
        Me.Radio設計震度入力値.AutoSize = True
        Me.Radio設計震度入力値.Location = New System.Drawing.Point(11, 26)
        Me.Radio設計震度入力値.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio設計震度入力値.Name = "Radio設計震度入力値"
        Me.Radio設計震度入力値.Size = New System.Drawing.Size(70, 19)
        Me.Radio設計震度入力値.TabIndex = 12
        Me.Radio設計震度入力値.TabStop = True
        Me.Radio設計震度入力値.Text = "入力値"
        Me.Radio設計震度入力値.UseVisualStyleBackColor = True
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(20, 129)
        Me.Label223.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(0, 15)
        Me.Label223.TabIndex = 2
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(588, 90)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(67, 15)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "動水圧用"
        '
        'Txt震度動水圧
        '
        Me.Txt震度動水圧.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt震度動水圧.Location = New System.Drawing.Point(665, 86)
        Me.Txt震度動水圧.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt震度動水圧.Name = "Txt震度動水圧"
        Me.Txt震度動水圧.Size = New System.Drawing.Size(59, 22)
        Me.Txt震度動水圧.TabIndex = 6
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(588, 59)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(67, 15)
        Me.Label237.TabIndex = 3
        Me.Label237.Text = "慣性力用"
        '
        'Radio固有周期及び加速度応答スペクトルから算定
        '
        Me.Radio固有周期及び加速度応答スペクトルから算定.AutoSize = True
        Me.Radio固有周期及び加速度応答スペクトルから算定.Location = New System.Drawing.Point(11, 56)
        Me.Radio固有周期及び加速度応答スペクトルから算定.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio固有周期及び加速度応答スペクトルから算定.Name = "Radio固有周期及び加速度応答スペクトルから算定"
        Me.Radio固有周期及び加速度応答スペクトルから算定.Size = New System.Drawing.Size(295, 19)
        Me.Radio固有周期及び加速度応答スペクトルから算定.TabIndex = 11
        Me.Radio固有周期及び加速度応答スペクトルから算定.TabStop = True
        Me.Radio固有周期及び加速度応答スペクトルから算定.Text = "固有周期及び加速度応答スペクトルから算定"
        Me.Radio固有周期及び加速度応答スペクトルから算定.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(588, 28)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 15)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "土圧用"
        '
        'Txt震度慣性力
        '
        Me.Txt震度慣性力.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt震度慣性力.Location = New System.Drawing.Point(665, 55)
        Me.Txt震度慣性力.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt震度慣性力.Name = "Txt震度慣性力"
        Me.Txt震度慣性力.Size = New System.Drawing.Size(59, 22)
        Me.Txt震度慣性力.TabIndex = 4
        '
        'RadioButton38
        '
        Me.RadioButton38.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(9, 224)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton38.TabIndex = 7
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "下部削除"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(9, 202)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton39.TabIndex = 6
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "下部登録"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(9, 174)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton40.TabIndex = 5
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "下部削除"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(9, 152)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton41.TabIndex = 4
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "下部登録"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton42.TabIndex = 3
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "下部削除"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(9, 90)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton43.TabIndex = 2
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Text = "下部登録"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(9, 47)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Text = "上部解除"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(9, 25)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Text = "上部登録"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(9, 224)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton46.TabIndex = 7
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Text = "下部削除"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(9, 202)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton47.TabIndex = 6
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Text = "下部登録"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(9, 174)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton48.TabIndex = 5
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Text = "下部削除"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(9, 152)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton49.TabIndex = 4
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "下部登録"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton50.TabIndex = 3
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Text = "下部削除"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(9, 90)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Text = "下部登録"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(9, 47)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "上部解除"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(9, 25)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Text = "上部登録"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(101, 39)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(61, 19)
        Me.TextBox2.TabIndex = 1
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 1041)
        Me.Controls.Add(Me.TabControl設計)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "胸壁防潮堤3"
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Group安全率.ResumeLayout(False)
        Me.Group安全率.PerformLayout()
        Me.PanelTenCmb.ResumeLayout(False)
        Me.PanelTenTxt.ResumeLayout(False)
        Me.PanelTenTxt.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl設計.ResumeLayout(False)
        Me.TabPage共通.ResumeLayout(False)
        Me.TabPage共通.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox3D.ResumeLayout(False)
        Me.GroupBox3D.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBoxフレーム計算条件.ResumeLayout(False)
        Me.GroupBoxフレーム計算条件.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.TabPage重力式.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        Me.Groupe0Sw.ResumeLayout(False)
        Me.Groupe0Sw.PerformLayout()
        Me.Group部分係数.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.Groupビショップ用出力.ResumeLayout(False)
        Me.Groupビショップ用出力.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.TabPage杭式.ResumeLayout(False)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.ResumeLayout(False)
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.PerformLayout()
        Me.GroupBox杭式部分係数.ResumeLayout(False)
        Me.GroupBox外力算定時の検討点.ResumeLayout(False)
        Me.GroupBox外力算定時の検討点.PerformLayout()
        Me.GroupBox杭頭結合条件.ResumeLayout(False)
        Me.GroupBox杭頭結合条件.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBoxコンクリート.ResumeLayout(False)
        Me.GroupBoxコンクリート.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox鉄筋.ResumeLayout(False)
        Me.GroupBox鉄筋.PerformLayout()
        Me.GroupBox杭式安全率.ResumeLayout(False)
        Me.GroupBox杭式安全率.PerformLayout()
        Me.GroupBox許容変位量.ResumeLayout(False)
        Me.GroupBox許容変位量.PerformLayout()
        Me.GroupBox杭列数.ResumeLayout(False)
        Me.GroupBox杭列数.PerformLayout()
        Me.GroupBox計算方法.ResumeLayout(False)
        Me.GroupBox計算方法.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox杭先端支持条件.ResumeLayout(False)
        Me.GroupBox杭先端支持条件変位法.ResumeLayout(False)
        Me.GroupBox杭先端支持条件変位法.PerformLayout()
        Me.GroupBox杭先端支持条件フレーム計算.ResumeLayout(False)
        Me.GroupBox杭先端支持条件フレーム計算.PerformLayout()
        Me.TabPage矢板式.ResumeLayout(False)
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.TabPage設計震度.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBoxCal_sw.ResumeLayout(False)
        Me.GroupBoxCal_sw.PerformLayout()
        Me.GroupBox設計震度検討パターン.ResumeLayout(False)
        Me.GroupBox設計震度検討パターン.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
