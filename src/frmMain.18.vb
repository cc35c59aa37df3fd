Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.Btn部分係数詳細H30杭式.Size = New System.Drawing.Size(152, 29)
        Me.Btn部分係数詳細H30杭式.TabIndex = 1
        Me.Btn部分係数詳細H30杭式.Text = "部分係数(H30)詳細"
        Me.Btn部分係数詳細H30杭式.UseVisualStyleBackColor = True

        Me.Btn部分係数詳細H19杭式.Location = New System.Drawing.Point(20, 18)
        Me.Btn部分係数詳細H19杭式.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn部分係数詳細H19杭式.Name = "Btn部分係数詳細H19杭式"
        Me.Btn部分係数詳細H19杭式.Size = New System.Drawing.Size(152, 29)
        Me.Btn部分係数詳細H19杭式.TabIndex = 0
        Me.Btn部分係数詳細H19杭式.Text = "部分係数(H19)詳細"
        Me.Btn部分係数詳細H19杭式.UseVisualStyleBackColor = True

        Me.GroupBox杭式杭先端支持条件ガイド.Location = New System.Drawing.Point(183, 301)
        Me.GroupBox杭式杭先端支持条件ガイド.Name = "GroupBox杭式杭先端支持条件ガイド"
        Me.GroupBox杭式杭先端支持条件ガイド.Size = New System.Drawing.Size(244, 34)
        Me.GroupBox杭式杭先端支持条件ガイド.TabIndex = 11
        Me.GroupBox杭式杭先端支持条件ガイド.TabStop = False
        Me.GroupBox杭式杭先端支持条件ガイド.Text = "杭先端支持条件ガイド"
        Me.GroupBox杭式杭先端支持条件ガイド.Visible = False

        Me.GroupBox部分係数杭式用ガイド.Location = New System.Drawing.Point(183, 239)
        Me.GroupBox部分係数杭式用ガイド.Name = "GroupBox部分係数杭式用ガイド"
        Me.GroupBox部分係数杭式用ガイド.Size = New System.Drawing.Size(244, 34)
        Me.GroupBox部分係数杭式用ガイド.TabIndex = 10
        Me.GroupBox部分係数杭式用ガイド.TabStop = False
        Me.GroupBox部分係数杭式用ガイド.Text = "部分係数杭式用ガイド"
        Me.GroupBox部分係数杭式用ガイド.Visible = False

        Me.GroupBox外力算定時の検討点.Controls.Add(Me.RadioKPPtn0)
        Me.GroupBox外力算定時の検討点.Controls.Add(Me.RadioKPPtn1)
        Me.GroupBox外力算定時の検討点.Location = New System.Drawing.Point(552, 378)
        Me.GroupBox外力算定時の検討点.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox外力算定時の検討点.Name = "GroupBox外力算定時の検討点"
        Me.GroupBox外力算定時の検討点.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox外力算定時の検討点.Size = New System.Drawing.Size(309, 78)
        Me.GroupBox外力算定時の検討点.TabIndex = 7
        Me.GroupBox外力算定時の検討点.TabStop = False
        Me.GroupBox外力算定時の検討点.Text = "外力算定時の検討点"

        Me.RadioKPPtn0.AutoSize = True
        Me.RadioKPPtn0.Location = New System.Drawing.Point(12, 24)
        Me.RadioKPPtn0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKPPtn0.Name = "RadioKPPtn0"
        Me.RadioKPPtn0.Size = New System.Drawing.Size(176, 19)
        Me.RadioKPPtn0.TabIndex = 12
        Me.RadioKPPtn0.TabStop = True
        Me.RadioKPPtn0.Text = "検討方向に順ずる(推奨)"
        Me.RadioKPPtn0.UseVisualStyleBackColor = True

        Me.RadioKPPtn1.AutoSize = True
        Me.RadioKPPtn1.Location = New System.Drawing.Point(12, 48)
        Me.RadioKPPtn1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKPPtn1.Name = "RadioKPPtn1"
        Me.RadioKPPtn1.Size = New System.Drawing.Size(232, 19)
        Me.RadioKPPtn1.TabIndex = 11
        Me.RadioKPPtn1.TabStop = True
        Me.RadioKPPtn1.Text = "海側固定(胸壁防潮堤2007仕様)"
        Me.RadioKPPtn1.UseVisualStyleBackColor = True

        Me.GroupBox杭頭結合条件.Controls.Add(Me.Label409)
        Me.GroupBox杭頭結合条件.Controls.Add(Me.Label537)
        Me.GroupBox杭頭結合条件.Controls.Add(Me.Radio杭頭比較Sw1)
        Me.GroupBox杭頭結合条件.Controls.Add(Me.Radio杭頭比較Sw0)
        Me.GroupBox杭頭結合条件.Location = New System.Drawing.Point(552, 472)
        Me.GroupBox杭頭結合条件.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭結合条件.Name = "GroupBox杭頭結合条件"
        Me.GroupBox杭頭結合条件.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭頭結合条件.Size = New System.Drawing.Size(309, 97)
        Me.GroupBox杭頭結合条件.TabIndex = 9
        Me.GroupBox杭頭結合条件.TabStop = False
        Me.GroupBox杭頭結合条件.Text = "杭頭結合条件"

        Me.Label409.AutoSize = True
        Me.Label409.ForeColor = System.Drawing.Color.Blue
        Me.Label409.Location = New System.Drawing.Point(9, 51)
        Me.Label409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(235, 15)
        Me.Label409.TabIndex = 3
        Me.Label409.Text = "※剛結は単杭の場合は自由となります"

        Me.Label537.AutoSize = True
        Me.Label537.ForeColor = System.Drawing.Color.Blue
        Me.Label537.Location = New System.Drawing.Point(10, 72)
        Me.Label537.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(132, 15)
        Me.Label537.TabIndex = 2
        Me.Label537.Text = "※変位、フレームのみ"

        Me.Radio杭頭比較Sw1.AutoSize = True
        Me.Radio杭頭比較Sw1.Location = New System.Drawing.Point(117, 24)
        Me.Radio杭頭比較Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio杭頭比較Sw1.Name = "Radio杭頭比較Sw1"
        Me.Radio杭頭比較Sw1.Size = New System.Drawing.Size(162, 19)
        Me.Radio杭頭比較Sw1.TabIndex = 1
        Me.Radio杭頭比較Sw1.TabStop = True
        Me.Radio杭頭比較Sw1.Text = "剛結とヒンジを比較する"
        Me.Radio杭頭比較Sw1.UseVisualStyleBackColor = True

        Me.Radio杭頭比較Sw0.AutoSize = True
        Me.Radio杭頭比較Sw0.Location = New System.Drawing.Point(12, 24)
        Me.Radio杭頭比較Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio杭頭比較Sw0.Name = "Radio杭頭比較Sw0"
        Me.Radio杭頭比較Sw0.Size = New System.Drawing.Size(80, 19)
        Me.Radio杭頭比較Sw0.TabIndex = 0
        Me.Radio杭頭比較Sw0.TabStop = True
        Me.Radio杭頭比較Sw0.Text = "剛結のみ"
        Me.Radio杭頭比較Sw0.UseVisualStyleBackColor = True

        Me.Button5.Location = New System.Drawing.Point(17, 792)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(152, 30)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "オプション－杭式"
        Me.Button5.UseVisualStyleBackColor = True

        Me.GroupBox34.Controls.Add(Me.GroupBoxコンクリート)
        Me.GroupBox34.Controls.Add(Me.chk杭頭部RootSw)
        Me.GroupBox34.Controls.Add(Me.GroupBox鉄筋)
        Me.GroupBox34.Location = New System.Drawing.Point(552, 18)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(309, 348)
        Me.GroupBox34.TabIndex = 8
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "杭頭部の検討"

        Me.GroupBoxコンクリート.Controls.Add(Me.GroupBox62)
        Me.GroupBoxコンクリート.Controls.Add(Me.Label480)
        Me.GroupBoxコンクリート.Controls.Add(Me.Txtfck)
        Me.GroupBoxコンクリート.Location = New System.Drawing.Point(13, 180)
        Me.GroupBoxコンクリート.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxコンクリート.Name = "GroupBoxコンクリート"
        Me.GroupBoxコンクリート.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxコンクリート.Size = New System.Drawing.Size(279, 156)
        Me.GroupBoxコンクリート.TabIndex = 2
        Me.GroupBoxコンクリート.TabStop = False
        Me.GroupBoxコンクリート.Text = "コンクリート(N/mm2)"

        Me.GroupBox62.Controls.Add(Me.RadioZcaLimitSw0)
        Me.GroupBox62.Controls.Add(Me.TxtZcaLimit)
        Me.GroupBox62.Controls.Add(Me.Label449)
        Me.GroupBox62.Controls.Add(Me.RadioZcaLimitSw1)
        Me.GroupBox62.Location = New System.Drawing.Point(12, 59)
        Me.GroupBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Size = New System.Drawing.Size(254, 86)
        Me.GroupBox62.TabIndex = 1
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "許容支圧強度σca=0.3f'ckの上限値"

        Me.RadioZcaLimitSw0.AutoSize = True
        Me.RadioZcaLimitSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioZcaLimitSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZcaLimitSw0.Name = "RadioZcaLimitSw0"
        Me.RadioZcaLimitSw0.Size = New System.Drawing.Size(79, 19)
        Me.RadioZcaLimitSw0.TabIndex = 0
        Me.RadioZcaLimitSw0.TabStop = True
        Me.RadioZcaLimitSw0.Tag = "0"
        Me.RadioZcaLimitSw0.Text = "上限なし"
        Me.ToolTip1.SetToolTip(Me.RadioZcaLimitSw0, "鉄筋コンクリート")
        Me.RadioZcaLimitSw0.UseVisualStyleBackColor = True

        Me.TxtZcaLimit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtZcaLimit.Location = New System.Drawing.Point(183, 47)
        Me.TxtZcaLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtZcaLimit.Name = "TxtZcaLimit"
        Me.TxtZcaLimit.Size = New System.Drawing.Size(60, 22)
        Me.TxtZcaLimit.TabIndex = 3
        Me.TxtZcaLimit.Text = "999.999"

        Me.Label449.AutoSize = True
        Me.Label449.Location = New System.Drawing.Point(124, 50)
        Me.Label449.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(52, 15)
        Me.Label449.TabIndex = 2
        Me.Label449.Text = "上限値"

        Me.RadioZcaLimitSw1.AutoSize = True
        Me.RadioZcaLimitSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioZcaLimitSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZcaLimitSw1.Name = "RadioZcaLimitSw1"
        Me.RadioZcaLimitSw1.Size = New System.Drawing.Size(76, 19)
        Me.RadioZcaLimitSw1.TabIndex = 1
        Me.RadioZcaLimitSw1.TabStop = True
        Me.RadioZcaLimitSw1.Tag = "0"
        Me.RadioZcaLimitSw1.Text = "上限あり"
        Me.RadioZcaLimitSw1.UseVisualStyleBackColor = True

        Me.Label480.AutoSize = True
        Me.Label480.Location = New System.Drawing.Point(12, 24)
        Me.Label480.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(120, 15)
        Me.Label480.TabIndex = 19
        Me.Label480.Text = "設計基準強度f'ck"

        Me.Txtfck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtfck.Location = New System.Drawing.Point(195, 21)
        Me.Txtfck.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtfck.Name = "Txtfck"
        Me.Txtfck.Size = New System.Drawing.Size(60, 22)
        Me.Txtfck.TabIndex = 0
        Me.Txtfck.Text = "999.999"

        Me.chk杭頭部RootSw.AutoSize = True
        Me.chk杭頭部RootSw.Location = New System.Drawing.Point(13, 24)
        Me.chk杭頭部RootSw.Margin = New System.Windows.Forms.Padding(4)
        Me.chk杭頭部RootSw.Name = "chk杭頭部RootSw"
        Me.chk杭頭部RootSw.Size = New System.Drawing.Size(113, 19)
        Me.chk杭頭部RootSw.TabIndex = 0
        Me.chk杭頭部RootSw.Text = "杭頭部の検討"
        Me.chk杭頭部RootSw.UseVisualStyleBackColor = True

        Me.GroupBox鉄筋.Controls.Add(Me.Label33)
        Me.GroupBox鉄筋.Controls.Add(Me.TxtZsa)
        Me.GroupBox鉄筋.Controls.Add(Me.Label31)
        Me.GroupBox鉄筋.Controls.Add(Me.Txtfuk)
        Me.GroupBox鉄筋.Controls.Add(Me.Label32)
        Me.GroupBox鉄筋.Controls.Add(Me.Txtfyk)
        Me.GroupBox鉄筋.Location = New System.Drawing.Point(13, 56)
        Me.GroupBox鉄筋.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox鉄筋.Name = "GroupBox鉄筋"
        Me.GroupBox鉄筋.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox鉄筋.Size = New System.Drawing.Size(279, 111)
        Me.GroupBox鉄筋.TabIndex = 1
        Me.GroupBox鉄筋.TabStop = False
        Me.GroupBox鉄筋.Text = "鉄筋(N/mm2)"

        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 72)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(116, 15)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "許容応力度 σsa"

        Me.TxtZsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtZsa.Location = New System.Drawing.Point(195, 69)
        Me.TxtZsa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtZsa.Name = "TxtZsa"
        Me.TxtZsa.Size = New System.Drawing.Size(60, 22)
        Me.TxtZsa.TabIndex = 2
        Me.TxtZsa.Text = "999.999"

        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 48)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 15)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "引張強度 fuk"

        Me.Txtfuk.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtfuk.Location = New System.Drawing.Point(195, 45)
        Me.Txtfuk.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtfuk.Name = "Txtfuk"
        Me.Txtfuk.Size = New System.Drawing.Size(60, 22)
        Me.Txtfuk.TabIndex = 1
        Me.Txtfuk.Text = "999.999"

        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 24)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 15)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "引張降伏強度 f'yk"

        Me.Txtfyk.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtfyk.Location = New System.Drawing.Point(195, 21)
        Me.Txtfyk.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtfyk.Name = "Txtfyk"
        Me.Txtfyk.Size = New System.Drawing.Size(60, 22)
        Me.Txtfyk.TabIndex = 0
        Me.Txtfyk.Text = "999.999"

        Me.GroupBox杭式安全率.Controls.Add(Me.Label479)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label180)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji021)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji011)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label488)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji120)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji020)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label434)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji110)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji010)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label435)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label436)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label439)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji100)
        Me.GroupBox杭式安全率.Controls.Add(Me.TxtKuiAnsiji000)
        Me.GroupBox杭式安全率.Controls.Add(Me.Label438)
        Me.GroupBox杭式安全率.Location = New System.Drawing.Point(183, 90)
        Me.GroupBox杭式安全率.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭式安全率.Name = "GroupBox杭式安全率"
        Me.GroupBox杭式安全率.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭式安全率.Size = New System.Drawing.Size(348, 136)
        Me.GroupBox杭式安全率.TabIndex = 4
        Me.GroupBox杭式安全率.TabStop = False
        Me.GroupBox杭式安全率.Text = "安全率(支持力)"

        Me.Label479.AutoSize = True
        Me.Label479.Location = New System.Drawing.Point(117, 50)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(52, 15)
        Me.Label479.TabIndex = 10
        Me.Label479.Text = "引抜杭"

        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(9, 79)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(52, 15)
        Me.Label180.TabIndex = 9
        Me.Label180.Text = "押込杭"

        Me.TxtKuiAnsiji021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji021.Location = New System.Drawing.Point(273, 104)
        Me.TxtKuiAnsiji021.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji021.Name = "TxtKuiAnsiji021"
        Me.TxtKuiAnsiji021.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji021.TabIndex = 8
        Me.TxtKuiAnsiji021.Text = "2.00"

        Me.TxtKuiAnsiji011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji011.Location = New System.Drawing.Point(220, 104)
        Me.TxtKuiAnsiji011.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji011.Name = "TxtKuiAnsiji011"
        Me.TxtKuiAnsiji011.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji011.TabIndex = 7
        Me.TxtKuiAnsiji011.Text = "2.00"

        Me.Label488.AutoSize = True
        Me.Label488.Location = New System.Drawing.Point(117, 108)
        Me.Label488.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(97, 15)
        Me.Label488.TabIndex = 6
        Me.Label488.Text = "押込－摩擦杭"

        Me.TxtKuiAnsiji120.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji120.Location = New System.Drawing.Point(273, 46)
        Me.TxtKuiAnsiji120.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji120.Name = "TxtKuiAnsiji120"
        Me.TxtKuiAnsiji120.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji120.TabIndex = 2
        Me.TxtKuiAnsiji120.Text = "2.50"

        Me.TxtKuiAnsiji020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji020.Location = New System.Drawing.Point(273, 75)
        Me.TxtKuiAnsiji020.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji020.Name = "TxtKuiAnsiji020"
        Me.TxtKuiAnsiji020.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji020.TabIndex = 5
        Me.TxtKuiAnsiji020.Text = "1.50"

        Me.Label434.AutoSize = True
        Me.Label434.Location = New System.Drawing.Point(276, 24)
        Me.Label434.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(52, 15)
        Me.Label434.TabIndex = 2
        Me.Label434.Text = "異常時"

        Me.TxtKuiAnsiji110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji110.Location = New System.Drawing.Point(220, 46)
        Me.TxtKuiAnsiji110.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji110.Name = "TxtKuiAnsiji110"
        Me.TxtKuiAnsiji110.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji110.TabIndex = 1
        Me.TxtKuiAnsiji110.Text = "2.50"

        Me.TxtKuiAnsiji010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji010.Location = New System.Drawing.Point(220, 75)
        Me.TxtKuiAnsiji010.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji010.Name = "TxtKuiAnsiji010"
        Me.TxtKuiAnsiji010.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji010.TabIndex = 4
        Me.TxtKuiAnsiji010.Text = "1.50"

        Me.Label435.AutoSize = True
        Me.Label435.Location = New System.Drawing.Point(217, 24)
        Me.Label435.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(52, 15)
        Me.Label435.TabIndex = 1
        Me.Label435.Text = "地震時"

        Me.Label436.AutoSize = True
        Me.Label436.Location = New System.Drawing.Point(72, 24)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(37, 15)
        Me.Label436.TabIndex = 0
        Me.Label436.Text = "常時"

        Me.Label439.AutoSize = True
        Me.Label439.Location = New System.Drawing.Point(117, 79)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(97, 15)
        Me.Label439.TabIndex = 1
        Me.Label439.Text = "押込－支持杭"

        Me.TxtKuiAnsiji100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji100.Location = New System.Drawing.Point(64, 46)
        Me.TxtKuiAnsiji100.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji100.Name = "TxtKuiAnsiji100"
        Me.TxtKuiAnsiji100.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji100.TabIndex = 0
        Me.TxtKuiAnsiji100.Text = "3.00"

        Me.TxtKuiAnsiji000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKuiAnsiji000.Location = New System.Drawing.Point(64, 75)
        Me.TxtKuiAnsiji000.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKuiAnsiji000.Name = "TxtKuiAnsiji000"
        Me.TxtKuiAnsiji000.Size = New System.Drawing.Size(51, 22)
        Me.TxtKuiAnsiji000.TabIndex = 3
        Me.TxtKuiAnsiji000.Text = "2.50"

        Me.Label438.AutoSize = True
        Me.Label438.Location = New System.Drawing.Point(9, 50)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(52, 15)
        Me.Label438.TabIndex = 2
        Me.Label438.Text = "引抜杭"

        Me.GroupBox許容変位量.Controls.Add(Me.txt変位2)
        Me.GroupBox許容変位量.Controls.Add(Me.Label112)
        Me.GroupBox許容変位量.Controls.Add(Me.txt変位1)
        Me.GroupBox許容変位量.Controls.Add(Me.txt変位0)
        Me.GroupBox許容変位量.Controls.Add(Me.Label228)
        Me.GroupBox許容変位量.Controls.Add(Me.Label312)
        Me.GroupBox許容変位量.Location = New System.Drawing.Point(183, 18)
        Me.GroupBox許容変位量.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox許容変位量.Name = "GroupBox許容変位量"
        Me.GroupBox許容変位量.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox許容変位量.Size = New System.Drawing.Size(348, 64)
        Me.GroupBox許容変位量.TabIndex = 3
        Me.GroupBox許容変位量.TabStop = False
        Me.GroupBox許容変位量.Text = "許容変位量(cm)"

        Me.txt変位2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt変位2.Location = New System.Drawing.Point(264, 30)
        Me.txt変位2.Margin = New System.Windows.Forms.Padding(4)
        Me.txt変位2.Name = "txt変位2"
        Me.txt変位2.Size = New System.Drawing.Size(60, 22)
        Me.txt変位2.TabIndex = 5

        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(264, 12)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(52, 15)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "異常時"

        Me.txt変位1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt変位1.Location = New System.Drawing.Point(195, 30)
        Me.txt変位1.Margin = New System.Windows.Forms.Padding(4)
        Me.txt変位1.Name = "txt変位1"
        Me.txt変位1.Size = New System.Drawing.Size(60, 22)
        Me.txt変位1.TabIndex = 4

        Me.txt変位0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt変位0.Location = New System.Drawing.Point(128, 30)
        Me.txt変位0.Margin = New System.Windows.Forms.Padding(4)
        Me.txt変位0.Name = "txt変位0"
        Me.txt変位0.Size = New System.Drawing.Size(60, 22)
        Me.txt変位0.TabIndex = 3
        Me.txt変位0.Text = "999.999"

        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(201, 12)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(52, 15)
        Me.Label228.TabIndex = 1
        Me.Label228.Text = "地震時"

        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(141, 12)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(37, 15)
        Me.Label312.TabIndex = 0
        Me.Label312.Text = "常時"

        Me.GroupBox杭列数.Controls.Add(Me.Radio6列)
        Me.GroupBox杭列数.Controls.Add(Me.Radio5列)
        Me.GroupBox杭列数.Controls.Add(Me.Radio4列)
        Me.GroupBox杭列数.Controls.Add(Me.Radio3列)
        Me.GroupBox杭列数.Controls.Add(Me.Radio2列)
        Me.GroupBox杭列数.Controls.Add(Me.Radio1列)
        Me.GroupBox杭列数.Location = New System.Drawing.Point(12, 377)
        Me.GroupBox杭列数.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭列数.Name = "GroupBox杭列数"
        Me.GroupBox杭列数.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭列数.Size = New System.Drawing.Size(150, 174)
        Me.GroupBox杭列数.TabIndex = 2
        Me.GroupBox杭列数.TabStop = False
        Me.GroupBox杭列数.Text = "杭列数"

        Me.Radio6列.AutoSize = True
        Me.Radio6列.Location = New System.Drawing.Point(12, 144)
        Me.Radio6列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio6列.Name = "Radio6列"
        Me.Radio6列.Size = New System.Drawing.Size(50, 19)
        Me.Radio6列.TabIndex = 5
        Me.Radio6列.TabStop = True
        Me.Radio6列.Tag = "5"
        Me.Radio6列.Text = "６列"
        Me.Radio6列.UseVisualStyleBackColor = True

        Me.Radio5列.AutoSize = True
        Me.Radio5列.Location = New System.Drawing.Point(12, 120)
        Me.Radio5列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio5列.Name = "Radio5列"
        Me.Radio5列.Size = New System.Drawing.Size(50, 19)
        Me.Radio5列.TabIndex = 4
        Me.Radio5列.TabStop = True
        Me.Radio5列.Tag = "4"
        Me.Radio5列.Text = "５列"
        Me.Radio5列.UseVisualStyleBackColor = True

        Me.Radio4列.AutoSize = True
        Me.Radio4列.Location = New System.Drawing.Point(12, 96)
        Me.Radio4列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio4列.Name = "Radio4列"
        Me.Radio4列.Size = New System.Drawing.Size(50, 19)
        Me.Radio4列.TabIndex = 3
        Me.Radio4列.TabStop = True
        Me.Radio4列.Tag = "3"
        Me.Radio4列.Text = "４列"
        Me.Radio4列.UseVisualStyleBackColor = True

        Me.Radio3列.AutoSize = True
        Me.Radio3列.Location = New System.Drawing.Point(12, 72)
        Me.Radio3列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio3列.Name = "Radio3列"
        Me.Radio3列.Size = New System.Drawing.Size(50, 19)
        Me.Radio3列.TabIndex = 2
        Me.Radio3列.TabStop = True
        Me.Radio3列.Tag = "2"
        Me.Radio3列.Text = "３列"
        Me.Radio3列.UseVisualStyleBackColor = True

        Me.Radio2列.AutoSize = True
        Me.Radio2列.Location = New System.Drawing.Point(12, 48)
        Me.Radio2列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio2列.Name = "Radio2列"
        Me.Radio2列.Size = New System.Drawing.Size(50, 19)
        Me.Radio2列.TabIndex = 1
        Me.Radio2列.TabStop = True
        Me.Radio2列.Tag = "1"
        Me.Radio2列.Text = "２列"
        Me.Radio2列.UseVisualStyleBackColor = True

        Me.Radio1列.AutoSize = True
        Me.Radio1列.Location = New System.Drawing.Point(12, 24)
        Me.Radio1列.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio1列.Name = "Radio1列"
        Me.Radio1列.Size = New System.Drawing.Size(50, 19)
        Me.Radio1列.TabIndex = 0
        Me.Radio1列.TabStop = True
        Me.Radio1列.Tag = "0"
        Me.Radio1列.Text = "１列"
        Me.Radio1列.UseVisualStyleBackColor = True

        Me.GroupBox計算方法.Controls.Add(Me.RadioS型地盤)
        Me.GroupBox計算方法.Controls.Add(Me.RadioC型地盤)
        Me.GroupBox計算方法.Controls.Add(Me.Radioチャンの方法)
        Me.GroupBox計算方法.Controls.Add(Me.Radioフレーム計算)
        Me.GroupBox計算方法.Controls.Add(Me.Radio変位法)
        Me.GroupBox計算方法.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox計算方法.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox計算方法.Name = "GroupBox計算方法"
        Me.GroupBox計算方法.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox計算方法.Size = New System.Drawing.Size(150, 150)
        Me.GroupBox計算方法.TabIndex = 0
        Me.GroupBox計算方法.TabStop = False
        Me.GroupBox計算方法.Text = "計算方法"

        Me.RadioS型地盤.AutoSize = True
        Me.RadioS型地盤.Location = New System.Drawing.Point(12, 120)
        Me.RadioS型地盤.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioS型地盤.Name = "RadioS型地盤"
        Me.RadioS型地盤.Size = New System.Drawing.Size(79, 19)
        Me.RadioS型地盤.TabIndex = 4
        Me.RadioS型地盤.TabStop = True
        Me.RadioS型地盤.Tag = "1"
        Me.RadioS型地盤.Text = "S型地盤"
        Me.RadioS型地盤.UseVisualStyleBackColor = True

        Me.RadioC型地盤.AutoSize = True
        Me.RadioC型地盤.Location = New System.Drawing.Point(12, 96)
        Me.RadioC型地盤.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioC型地盤.Name = "RadioC型地盤"
        Me.RadioC型地盤.Size = New System.Drawing.Size(80, 19)
        Me.RadioC型地盤.TabIndex = 3
        Me.RadioC型地盤.TabStop = True
        Me.RadioC型地盤.Tag = "1"
        Me.RadioC型地盤.Text = "C型地盤"
        Me.RadioC型地盤.UseVisualStyleBackColor = True

        Me.Radioチャンの方法.AutoSize = True
        Me.Radioチャンの方法.Location = New System.Drawing.Point(12, 72)
        Me.Radioチャンの方法.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioチャンの方法.Name = "Radioチャンの方法"
        Me.Radioチャンの方法.Size = New System.Drawing.Size(100, 19)
        Me.Radioチャンの方法.TabIndex = 2
        Me.Radioチャンの方法.TabStop = True
        Me.Radioチャンの方法.Tag = "0"
        Me.Radioチャンの方法.Text = "チャンの方法"
        Me.Radioチャンの方法.UseVisualStyleBackColor = True

        Me.Radioフレーム計算.AutoSize = True
        Me.Radioフレーム計算.Location = New System.Drawing.Point(12, 48)
        Me.Radioフレーム計算.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioフレーム計算.Name = "Radioフレーム計算"
        Me.Radioフレーム計算.Size = New System.Drawing.Size(100, 19)
        Me.Radioフレーム計算.TabIndex = 1
        Me.Radioフレーム計算.TabStop = True
        Me.Radioフレーム計算.Tag = "1"
        Me.Radioフレーム計算.Text = "フレーム計算"
        Me.Radioフレーム計算.UseVisualStyleBackColor = True

        Me.Radio変位法.AutoSize = True
        Me.Radio変位法.Location = New System.Drawing.Point(12, 24)
        Me.Radio変位法.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio変位法.Name = "Radio変位法"
        Me.Radio変位法.Size = New System.Drawing.Size(70, 19)
        Me.Radio変位法.TabIndex = 0
        Me.Radio変位法.TabStop = True
        Me.Radio変位法.Tag = "0"
        Me.Radio変位法.Text = "変位法"
        Me.Radio変位法.UseVisualStyleBackColor = True

        Me.GroupBox47.Controls.Add(Me.RadioH形鋼杭)
        Me.GroupBox47.Controls.Add(Me.Radio鋼管杭)
        Me.GroupBox47.Location = New System.Drawing.Point(12, 175)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Size = New System.Drawing.Size(150, 78)
        Me.GroupBox47.TabIndex = 1
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "杭種別"

        Me.RadioH形鋼杭.AutoSize = True
        Me.RadioH形鋼杭.Location = New System.Drawing.Point(12, 48)
        Me.RadioH形鋼杭.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioH形鋼杭.Name = "RadioH形鋼杭"
        Me.RadioH形鋼杭.Size = New System.Drawing.Size(80, 19)
        Me.RadioH形鋼杭.TabIndex = 1
        Me.RadioH形鋼杭.TabStop = True
        Me.RadioH形鋼杭.Tag = "1"
        Me.RadioH形鋼杭.Text = "H形鋼杭"
        Me.RadioH形鋼杭.UseVisualStyleBackColor = True

        Me.Radio鋼管杭.AutoSize = True
        Me.Radio鋼管杭.Location = New System.Drawing.Point(12, 24)
        Me.Radio鋼管杭.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio鋼管杭.Name = "Radio鋼管杭"
        Me.Radio鋼管杭.Size = New System.Drawing.Size(70, 19)
        Me.Radio鋼管杭.TabIndex = 0
        Me.Radio鋼管杭.TabStop = True
        Me.Radio鋼管杭.Tag = "0"
        Me.Radio鋼管杭.Text = "鋼管杭"
        Me.Radio鋼管杭.UseVisualStyleBackColor = True

        Me.GroupBox杭先端支持条件.Controls.Add(Me.GroupBox杭先端支持条件変位法)
        Me.GroupBox杭先端支持条件.Controls.Add(Me.GroupBox杭先端支持条件フレーム計算)
        Me.GroupBox杭先端支持条件.Location = New System.Drawing.Point(183, 301)
        Me.GroupBox杭先端支持条件.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件.Name = "GroupBox杭先端支持条件"
        Me.GroupBox杭先端支持条件.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件.Size = New System.Drawing.Size(348, 130)
        Me.GroupBox杭先端支持条件.TabIndex = 6
        Me.GroupBox杭先端支持条件.TabStop = False
        Me.GroupBox杭先端支持条件.Text = "杭先端支持条件"

        Me.GroupBox杭先端支持条件変位法.Controls.Add(Me.Radio先端変位2)
        Me.GroupBox杭先端支持条件変位法.Controls.Add(Me.Radio先端変位1)
        Me.GroupBox杭先端支持条件変位法.Controls.Add(Me.Radio先端変位0)
        Me.GroupBox杭先端支持条件変位法.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox杭先端支持条件変位法.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件変位法.Name = "GroupBox杭先端支持条件変位法"
        Me.GroupBox杭先端支持条件変位法.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件変位法.Size = New System.Drawing.Size(109, 102)
        Me.GroupBox杭先端支持条件変位法.TabIndex = 0
        Me.GroupBox杭先端支持条件変位法.TabStop = False
        Me.GroupBox杭先端支持条件変位法.Text = "変位法"

        Me.Radio先端変位2.AutoSize = True
        Me.Radio先端変位2.Location = New System.Drawing.Point(12, 74)
        Me.Radio先端変位2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio先端変位2.Name = "Radio先端変位2"
        Me.Radio先端変位2.Size = New System.Drawing.Size(55, 19)
        Me.Radio先端変位2.TabIndex = 2
        Me.Radio先端変位2.TabStop = True
        Me.Radio先端変位2.Text = "自由"
        Me.Radio先端変位2.UseVisualStyleBackColor = True

        Me.Radio先端変位1.AutoSize = True
        Me.Radio先端変位1.Location = New System.Drawing.Point(12, 48)
        Me.Radio先端変位1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio先端変位1.Name = "Radio先端変位1"
        Me.Radio先端変位1.Size = New System.Drawing.Size(90, 19)
        Me.Radio先端変位1.TabIndex = 1
        Me.Radio先端変位1.TabStop = True
        Me.Radio先端変位1.Text = "ヒンジ(ピン)"
        Me.Radio先端変位1.UseVisualStyleBackColor = True

        Me.Radio先端変位0.AutoSize = True
        Me.Radio先端変位0.Location = New System.Drawing.Point(12, 24)
        Me.Radio先端変位0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio先端変位0.Name = "Radio先端変位0"
        Me.Radio先端変位0.Size = New System.Drawing.Size(55, 19)
        Me.Radio先端変位0.TabIndex = 0
        Me.Radio先端変位0.TabStop = True
        Me.Radio先端変位0.Text = "固定"
        Me.Radio先端変位0.UseVisualStyleBackColor = True

        Me.GroupBox杭先端支持条件フレーム計算.Controls.Add(Me.Label615)
        Me.GroupBox杭先端支持条件フレーム計算.Controls.Add(Me.Radio先端フレーム1)
        Me.GroupBox杭先端支持条件フレーム計算.Controls.Add(Me.Radio先端フレーム0)
        Me.GroupBox杭先端支持条件フレーム計算.Location = New System.Drawing.Point(129, 18)
        Me.GroupBox杭先端支持条件フレーム計算.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件フレーム計算.Name = "GroupBox杭先端支持条件フレーム計算"
        Me.GroupBox杭先端支持条件フレーム計算.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox杭先端支持条件フレーム計算.Size = New System.Drawing.Size(203, 102)
        Me.GroupBox杭先端支持条件フレーム計算.TabIndex = 1
        Me.GroupBox杭先端支持条件フレーム計算.TabStop = False
        Me.GroupBox杭先端支持条件フレーム計算.Text = "フレーム計算"

        Me.Label615.ForeColor = System.Drawing.Color.Blue
        Me.Label615.Location = New System.Drawing.Point(9, 46)
        Me.Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(186, 47)
        Me.Label615.TabIndex = 3
        Me.Label615.Text = "※Kvの係数aが「H29道路橋示方書」の場合、この設定は無視され「バネ」となります"

        Me.Radio先端フレーム1.AutoSize = True
        Me.Radio先端フレーム1.Location = New System.Drawing.Point(87, 23)
        Me.Radio先端フレーム1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio先端フレーム1.Name = "Radio先端フレーム1"
        Me.Radio先端フレーム1.Size = New System.Drawing.Size(90, 19)
        Me.Radio先端フレーム1.TabIndex = 1
        Me.Radio先端フレーム1.TabStop = True
        Me.Radio先端フレーム1.Text = "ヒンジ(ピン)"
        Me.Radio先端フレーム1.UseVisualStyleBackColor = True

        Me.Radio先端フレーム0.AutoSize = True
        Me.Radio先端フレーム0.Location = New System.Drawing.Point(12, 24)
        Me.Radio先端フレーム0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio先端フレーム0.Name = "Radio先端フレーム0"
        Me.Radio先端フレーム0.Size = New System.Drawing.Size(55, 19)
        Me.Radio先端フレーム0.TabIndex = 0
        Me.Radio先端フレーム0.TabStop = True
        Me.Radio先端フレーム0.Text = "固定"
        Me.Radio先端フレーム0.UseVisualStyleBackColor = True

        Me.TabPage矢板式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage矢板式.Controls.Add(Me.GroupBox矢板式杭先端支持条件ガイド)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox59)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox55)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox部分係数矢板式用ガイド)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox84)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox83)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox82)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox81)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox53)
        Me.TabPage矢板式.Controls.Add(Me.GroupBox52)
        Me.TabPage矢板式.Location = New System.Drawing.Point(4, 25)
        Me.TabPage矢板式.Name = "TabPage矢板式"
        Me.TabPage矢板式.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage矢板式.Size = New System.Drawing.Size(1170, 844)
        Me.TabPage矢板式.TabIndex = 4
        Me.TabPage矢板式.Text = "矢板式"

        Me.GroupBox矢板式杭先端支持条件ガイド.Location = New System.Drawing.Point(183, 449)
        Me.GroupBox矢板式杭先端支持条件ガイド.Name = "GroupBox矢板式杭先端支持条件ガイド"
        Me.GroupBox矢板式杭先端支持条件ガイド.Size = New System.Drawing.Size(244, 34)
        Me.GroupBox矢板式杭先端支持条件ガイド.TabIndex = 12
        Me.GroupBox矢板式杭先端支持条件ガイド.TabStop = False
        Me.GroupBox矢板式杭先端支持条件ガイド.Text = "杭先端支持条件ガイド"
        Me.GroupBox矢板式杭先端支持条件ガイド.Visible = False

        Me.GroupBox59.Controls.Add(Me.Label676)
        Me.GroupBox59.Controls.Add(Me.Label677)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji021)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji011)
        Me.GroupBox59.Controls.Add(Me.Label678)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji120)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji020)
        Me.GroupBox59.Controls.Add(Me.Label679)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji110)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji010)
        Me.GroupBox59.Controls.Add(Me.Label680)
        Me.GroupBox59.Controls.Add(Me.Label681)
        Me.GroupBox59.Controls.Add(Me.Label682)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji100)
        Me.GroupBox59.Controls.Add(Me.TxtYaitaAnsiji000)
        Me.GroupBox59.Controls.Add(Me.Label683)
        Me.GroupBox59.Location = New System.Drawing.Point(183, 233)
        Me.GroupBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Size = New System.Drawing.Size(348, 136)
        Me.GroupBox59.TabIndex = 10
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "安全率N(鋼矢板支持力)"

        Me.Label676.AutoSize = True
        Me.Label676.Location = New System.Drawing.Point(117, 50)
        Me.Label676.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(52, 15)
        Me.Label676.TabIndex = 10
        Me.Label676.Text = "引抜杭"

        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(9, 79)
        Me.Label677.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(52, 15)
        Me.Label677.TabIndex = 9
        Me.Label677.Text = "押込杭"

        Me.TxtYaitaAnsiji021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji021.Location = New System.Drawing.Point(273, 104)
        Me.TxtYaitaAnsiji021.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji021.Name = "TxtYaitaAnsiji021"
        Me.TxtYaitaAnsiji021.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji021.TabIndex = 8
        Me.TxtYaitaAnsiji021.Text = "2.00"

        Me.TxtYaitaAnsiji011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji011.Location = New System.Drawing.Point(220, 104)
        Me.TxtYaitaAnsiji011.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji011.Name = "TxtYaitaAnsiji011"
        Me.TxtYaitaAnsiji011.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji011.TabIndex = 7
        Me.TxtYaitaAnsiji011.Text = "2.00"

        Me.Label678.AutoSize = True
        Me.Label678.Location = New System.Drawing.Point(117, 108)
        Me.Label678.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label678.Name = "Label678"
        Me.Label678.Size = New System.Drawing.Size(97, 15)
        Me.Label678.TabIndex = 6
        Me.Label678.Text = "押込－摩擦杭"

        Me.TxtYaitaAnsiji120.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji120.Location = New System.Drawing.Point(273, 46)
        Me.TxtYaitaAnsiji120.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji120.Name = "TxtYaitaAnsiji120"
        Me.TxtYaitaAnsiji120.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji120.TabIndex = 2
        Me.TxtYaitaAnsiji120.Text = "2.50"

        Me.TxtYaitaAnsiji020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji020.Location = New System.Drawing.Point(273, 75)
        Me.TxtYaitaAnsiji020.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji020.Name = "TxtYaitaAnsiji020"
        Me.TxtYaitaAnsiji020.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji020.TabIndex = 5
        Me.TxtYaitaAnsiji020.Text = "1.50"

        Me.Label679.AutoSize = True
        Me.Label679.Location = New System.Drawing.Point(276, 24)
        Me.Label679.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label679.Name = "Label679"
        Me.Label679.Size = New System.Drawing.Size(52, 15)
        Me.Label679.TabIndex = 2
        Me.Label679.Text = "異常時"

        Me.TxtYaitaAnsiji110.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji110.Location = New System.Drawing.Point(220, 46)
        Me.TxtYaitaAnsiji110.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji110.Name = "TxtYaitaAnsiji110"
        Me.TxtYaitaAnsiji110.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji110.TabIndex = 1
        Me.TxtYaitaAnsiji110.Text = "2.50"

        Me.TxtYaitaAnsiji010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji010.Location = New System.Drawing.Point(220, 75)
        Me.TxtYaitaAnsiji010.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji010.Name = "TxtYaitaAnsiji010"
        Me.TxtYaitaAnsiji010.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji010.TabIndex = 4
        Me.TxtYaitaAnsiji010.Text = "1.50"

        Me.Label680.AutoSize = True
        Me.Label680.Location = New System.Drawing.Point(217, 24)
        Me.Label680.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label680.Name = "Label680"
        Me.Label680.Size = New System.Drawing.Size(52, 15)
        Me.Label680.TabIndex = 1
        Me.Label680.Text = "地震時"

        Me.Label681.AutoSize = True
        Me.Label681.Location = New System.Drawing.Point(72, 24)
        Me.Label681.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label681.Name = "Label681"
        Me.Label681.Size = New System.Drawing.Size(37, 15)
        Me.Label681.TabIndex = 0
        Me.Label681.Text = "常時"

        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(117, 79)
        Me.Label682.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(97, 15)
        Me.Label682.TabIndex = 1
        Me.Label682.Text = "押込－支持杭"

        Me.TxtYaitaAnsiji100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji100.Location = New System.Drawing.Point(64, 46)
        Me.TxtYaitaAnsiji100.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji100.Name = "TxtYaitaAnsiji100"
        Me.TxtYaitaAnsiji100.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji100.TabIndex = 0
        Me.TxtYaitaAnsiji100.Text = "3.00"

        Me.TxtYaitaAnsiji000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaAnsiji000.Location = New System.Drawing.Point(64, 75)
        Me.TxtYaitaAnsiji000.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYaitaAnsiji000.Name = "TxtYaitaAnsiji000"
        Me.TxtYaitaAnsiji000.Size = New System.Drawing.Size(51, 22)
        Me.TxtYaitaAnsiji000.TabIndex = 3
        Me.TxtYaitaAnsiji000.Text = "2.50"

        Me.Label683.AutoSize = True
        Me.Label683.Location = New System.Drawing.Point(9, 50)
        Me.Label683.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(52, 15)
        Me.Label683.TabIndex = 2
        Me.Label683.Text = "引抜杭"

        Me.GroupBox55.Location = New System.Drawing.Point(183, 90)
        Me.GroupBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Size = New System.Drawing.Size(348, 136)
        Me.GroupBox55.TabIndex = 9
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "安全率(支持力)ダミー"
        Me.GroupBox55.Visible = False

        Me.GroupBox部分係数矢板式用ガイド.Location = New System.Drawing.Point(183, 377)
        Me.GroupBox部分係数矢板式用ガイド.Name = "GroupBox部分係数矢板式用ガイド"
        Me.GroupBox部分係数矢板式用ガイド.Size = New System.Drawing.Size(348, 61)
        Me.GroupBox部分係数矢板式用ガイド.TabIndex = 5
        Me.GroupBox部分係数矢板式用ガイド.TabStop = False
        Me.GroupBox部分係数矢板式用ガイド.Text = "部分係数矢板式用ガイド"
        Me.GroupBox部分係数矢板式用ガイド.Visible = False

        Me.GroupBox84.Location = New System.Drawing.Point(12, 377)
        Me.GroupBox84.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Size = New System.Drawing.Size(150, 174)
        Me.GroupBox84.TabIndex = 2
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "杭列数ダミー"
        Me.GroupBox84.Visible = False

        Me.GroupBox83.Location = New System.Drawing.Point(183, 18)
        Me.GroupBox83.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Size = New System.Drawing.Size(348, 64)
        Me.GroupBox83.TabIndex = 3
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "許容変位量(cm)ダミー"
        Me.GroupBox83.Visible = False

        Me.GroupBox82.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox82.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Size = New System.Drawing.Size(150, 150)
        Me.GroupBox82.TabIndex = 0
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "計算方法ダミー"
        Me.GroupBox82.Visible = False

        Me.GroupBox81.Controls.Add(Me.Label670)
        Me.GroupBox81.Controls.Add(Me.Label667)
        Me.GroupBox81.Controls.Add(Me.Label629)
        Me.GroupBox81.Controls.Add(Me.Label531)
        Me.GroupBox81.Controls.Add(Me.Label530)
        Me.GroupBox81.Controls.Add(Me.TxtYanguK)
        Me.GroupBox81.Controls.Add(Me.TxtKouFukuOu)
        Me.GroupBox81.Controls.Add(Me.Label529)
        Me.GroupBox81.Controls.Add(Me.Label523)
        Me.GroupBox81.Controls.Add(Me.Label519)
        Me.GroupBox81.Controls.Add(Me.TxtKyoyouOu0)
        Me.GroupBox81.Controls.Add(Me.Label515)
        Me.GroupBox81.Controls.Add(Me.TxtKyoyouOu2)
        Me.GroupBox81.Controls.Add(Me.Label395)
        Me.GroupBox81.Controls.Add(Me.Label391)
        Me.GroupBox81.Controls.Add(Me.TxtKyoyouOu1)
        Me.GroupBox81.Controls.Add(Me.Label388)
        Me.GroupBox81.Controls.Add(Me.Label309)
        Me.GroupBox81.Location = New System.Drawing.Point(552, 159)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(356, 215)
        Me.GroupBox81.TabIndex = 6
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "矢板諸元"

        Me.Label670.AutoSize = True
        Me.Label670.ForeColor = System.Drawing.Color.Blue
        Me.Label670.Location = New System.Drawing.Point(94, 152)
        Me.Label670.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label670.Name = "Label670"
        Me.Label670.Size = New System.Drawing.Size(248, 15)
        Me.Label670.TabIndex = 17
        Me.Label670.Text = "許容応力度／降伏応力度を使用します"

        Me.Label667.AutoSize = True
        Me.Label667.ForeColor = System.Drawing.Color.Blue
        Me.Label667.Location = New System.Drawing.Point(20, 133)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(278, 15)
        Me.Label667.TabIndex = 16
        Me.Label667.Text = "※0.0の場合「矢板の材質」で選択した材質の"

        Me.Label629.AutoSize = True
        Me.Label629.Location = New System.Drawing.Point(272, 102)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(65, 15)
        Me.Label629.TabIndex = 15
        Me.Label629.Text = "(N/mm2)"

        Me.Label531.AutoSize = True
        Me.Label531.Location = New System.Drawing.Point(272, 76)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(65, 15)
        Me.Label531.TabIndex = 14
        Me.Label531.Text = "(N/mm2)"

        Me.Label530.AutoSize = True
        Me.Label530.Location = New System.Drawing.Point(270, 179)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(72, 15)
        Me.Label530.TabIndex = 13
        Me.Label530.Text = "(kN/mm2)"

        Me.TxtYanguK.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYanguK.Location = New System.Drawing.Point(183, 176)
        Me.TxtYanguK.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYanguK.Name = "TxtYanguK"
        Me.TxtYanguK.Size = New System.Drawing.Size(80, 22)
        Me.TxtYanguK.TabIndex = 4
        Me.TxtYanguK.Text = "9999.9"

        Me.TxtKouFukuOu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKouFukuOu.Location = New System.Drawing.Point(185, 98)
        Me.TxtKouFukuOu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKouFukuOu.Name = "TxtKouFukuOu"
        Me.TxtKouFukuOu.Size = New System.Drawing.Size(80, 22)
        Me.TxtKouFukuOu.TabIndex = 3
        Me.TxtKouFukuOu.Text = "9999.9"

        Me.Label529.AutoSize = True
        Me.Label529.Location = New System.Drawing.Point(272, 51)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(65, 15)
        Me.Label529.TabIndex = 10
        Me.Label529.Text = "(N/mm2)"

        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(20, 177)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(72, 15)
        Me.Label523.TabIndex = 9
        Me.Label523.Text = "ヤング係数"

        Me.Label519.AutoSize = True
        Me.Label519.Location = New System.Drawing.Point(20, 101)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(82, 15)
        Me.Label519.TabIndex = 8
        Me.Label519.Text = "降伏応力度"

        Me.TxtKyoyouOu0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKyoyouOu0.Location = New System.Drawing.Point(185, 23)
        Me.TxtKyoyouOu0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKyoyouOu0.Name = "TxtKyoyouOu0"
        Me.TxtKyoyouOu0.Size = New System.Drawing.Size(80, 22)
        Me.TxtKyoyouOu0.TabIndex = 0
        Me.TxtKyoyouOu0.Text = "9999.9"

        Me.Label515.AutoSize = True
        Me.Label515.Location = New System.Drawing.Point(126, 76)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(52, 15)
        Me.Label515.TabIndex = 6
        Me.Label515.Text = "異常時"

        Me.TxtKyoyouOu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKyoyouOu2.Location = New System.Drawing.Point(185, 73)

    End Sub

End Class
