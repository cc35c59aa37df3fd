<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTab矢板条件
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl矢板条件 = New System.Windows.Forms.TabControl()
        Me.TabPage矢板条件 = New System.Windows.Forms.TabPage()
        Me.GroupBox92 = New System.Windows.Forms.GroupBox()
        Me.Txt杭間隔Y = New System.Windows.Forms.TextBox()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.TxtYaitaChou = New System.Windows.Forms.TextBox()
        Me.Label661 = New System.Windows.Forms.Label()
        Me.Group鋼管矢板入力値 = New System.Windows.Forms.GroupBox()
        Me.Label669 = New System.Windows.Forms.Label()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.TxtY_AA_Input = New System.Windows.Forms.TextBox()
        Me.Label652 = New System.Windows.Forms.Label()
        Me.Label658 = New System.Windows.Forms.Label()
        Me.CmbY_TugiteInput = New System.Windows.Forms.ComboBox()
        Me.TxtY_ZZ_Input = New System.Windows.Forms.TextBox()
        Me.Label654 = New System.Windows.Forms.Label()
        Me.TxtY_II_Input = New System.Windows.Forms.TextBox()
        Me.Label655 = New System.Windows.Forms.Label()
        Me.Label656 = New System.Windows.Forms.Label()
        Me.Label657 = New System.Windows.Forms.Label()
        Me.Label653 = New System.Windows.Forms.Label()
        Me.Label650 = New System.Windows.Forms.Label()
        Me.Label651 = New System.Windows.Forms.Label()
        Me.TxtY_TugiteYukoInput = New System.Windows.Forms.TextBox()
        Me.Label648 = New System.Windows.Forms.Label()
        Me.Label649 = New System.Windows.Forms.Label()
        Me.TxtY_AtusaInput = New System.Windows.Forms.TextBox()
        Me.Label647 = New System.Windows.Forms.Label()
        Me.Label646 = New System.Windows.Forms.Label()
        Me.TxtY_GaikeiInput = New System.Windows.Forms.TextBox()
        Me.Group鋼矢板入力値 = New System.Windows.Forms.GroupBox()
        Me.TxtKxx_m_A = New System.Windows.Forms.TextBox()
        Me.Label665 = New System.Windows.Forms.Label()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Label638 = New System.Windows.Forms.Label()
        Me.TxtKxx_ZZ = New System.Windows.Forms.TextBox()
        Me.Label641 = New System.Windows.Forms.Label()
        Me.Label639 = New System.Windows.Forms.Label()
        Me.Label640 = New System.Windows.Forms.Label()
        Me.TxtKxx_II = New System.Windows.Forms.TextBox()
        Me.Label642 = New System.Windows.Forms.Label()
        Me.Label645 = New System.Windows.Forms.Label()
        Me.TxtKxx_nm = New System.Windows.Forms.TextBox()
        Me.TxtKxx_W = New System.Windows.Forms.TextBox()
        Me.Label643 = New System.Windows.Forms.Label()
        Me.Label644 = New System.Windows.Forms.Label()
        Me.CmbKxx_dsw = New System.Windows.Forms.ComboBox()
        Me.Group鋼矢板カタログ値 = New System.Windows.Forms.GroupBox()
        Me.Label632 = New System.Windows.Forms.Label()
        Me.Label637 = New System.Windows.Forms.Label()
        Me.Label633 = New System.Windows.Forms.Label()
        Me.Cmb鋼矢板 = New System.Windows.Forms.ComboBox()
        Me.Label634 = New System.Windows.Forms.Label()
        Me.Label636 = New System.Windows.Forms.Label()
        Me.Label631 = New System.Windows.Forms.Label()
        Me.Label630 = New System.Windows.Forms.Label()
        Me.Label635 = New System.Windows.Forms.Label()
        Me.TabPage腐食矢板 = New System.Windows.Forms.TabPage()
        Me.Group腐食範囲矢板側 = New System.Windows.Forms.GroupBox()
        Me.GroupBox88 = New System.Windows.Forms.GroupBox()
        Me.GroupBox91 = New System.Windows.Forms.GroupBox()
        Me.Label671 = New System.Windows.Forms.Label()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.TextK_YukoKetaN = New System.Windows.Forms.TextBox()
        Me.GroupBox90 = New System.Windows.Forms.GroupBox()
        Me.RadioK_MaruSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioK_MaruSw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox89 = New System.Windows.Forms.GroupBox()
        Me.RadioK_FusyokuSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioK_FusyokuSw0 = New System.Windows.Forms.RadioButton()
        Me.TabControl矢板条件.SuspendLayout()
        Me.TabPage矢板条件.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        Me.Group鋼管矢板入力値.SuspendLayout()
        Me.Group鋼矢板入力値.SuspendLayout()
        Me.Group鋼矢板カタログ値.SuspendLayout()
        Me.TabPage腐食矢板.SuspendLayout()
        Me.GroupBox88.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        Me.GroupBox89.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl矢板条件
        '
        Me.TabControl矢板条件.Controls.Add(Me.TabPage矢板条件)
        Me.TabControl矢板条件.Controls.Add(Me.TabPage腐食矢板)
        Me.TabControl矢板条件.Location = New System.Drawing.Point(25, 25)
        Me.TabControl矢板条件.Name = "TabControl矢板条件"
        Me.TabControl矢板条件.SelectedIndex = 0
        Me.TabControl矢板条件.Size = New System.Drawing.Size(956, 645)
        Me.TabControl矢板条件.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl矢板条件.TabIndex = 259
        '
        'TabPage矢板条件
        '
        Me.TabPage矢板条件.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage矢板条件.Controls.Add(Me.GroupBox92)
        Me.TabPage矢板条件.Controls.Add(Me.Group鋼管矢板入力値)
        Me.TabPage矢板条件.Controls.Add(Me.Group鋼矢板入力値)
        Me.TabPage矢板条件.Controls.Add(Me.Group鋼矢板カタログ値)
        Me.TabPage矢板条件.Location = New System.Drawing.Point(4, 25)
        Me.TabPage矢板条件.Name = "TabPage矢板条件"
        Me.TabPage矢板条件.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage矢板条件.Size = New System.Drawing.Size(948, 616)
        Me.TabPage矢板条件.TabIndex = 0
        Me.TabPage矢板条件.Text = "矢板条件"
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.Txt杭間隔Y)
        Me.GroupBox92.Controls.Add(Me.Label664)
        Me.GroupBox92.Controls.Add(Me.TxtYaitaChou)
        Me.GroupBox92.Controls.Add(Me.Label661)
        Me.GroupBox92.Location = New System.Drawing.Point(17, 17)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Size = New System.Drawing.Size(512, 62)
        Me.GroupBox92.TabIndex = 0
        Me.GroupBox92.TabStop = False
        Me.GroupBox92.Text = "形状寸法(m)"
        '
        'Txt杭間隔Y
        '
        Me.Txt杭間隔Y.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt杭間隔Y.Location = New System.Drawing.Point(336, 26)
        Me.Txt杭間隔Y.Name = "Txt杭間隔Y"
        Me.Txt杭間隔Y.Size = New System.Drawing.Size(75, 22)
        Me.Txt杭間隔Y.TabIndex = 2
        Me.Txt杭間隔Y.Text = "999.999"
        '
        'Label664
        '
        Me.Label664.AutoSize = True
        Me.Label664.Location = New System.Drawing.Point(186, 29)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(146, 15)
        Me.Label664.TabIndex = 14
        Me.Label664.Text = "堤体海側端からの距離"
        '
        'TxtYaitaChou
        '
        Me.TxtYaitaChou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYaitaChou.Location = New System.Drawing.Point(87, 26)
        Me.TxtYaitaChou.Name = "TxtYaitaChou"
        Me.TxtYaitaChou.Size = New System.Drawing.Size(75, 22)
        Me.TxtYaitaChou.TabIndex = 0
        Me.TxtYaitaChou.Text = "999.999"
        '
        'Label661
        '
        Me.Label661.AutoSize = True
        Me.Label661.Location = New System.Drawing.Point(17, 29)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(52, 15)
        Me.Label661.TabIndex = 12
        Me.Label661.Text = "矢板長"
        '
        'Group鋼管矢板入力値
        '
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label669)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label668)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_AA_Input)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label652)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label658)
        Me.Group鋼管矢板入力値.Controls.Add(Me.CmbY_TugiteInput)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_ZZ_Input)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label654)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_II_Input)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label655)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label656)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label657)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label653)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label650)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label651)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_TugiteYukoInput)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label648)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label649)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_AtusaInput)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label647)
        Me.Group鋼管矢板入力値.Controls.Add(Me.Label646)
        Me.Group鋼管矢板入力値.Controls.Add(Me.TxtY_GaikeiInput)
        Me.Group鋼管矢板入力値.Location = New System.Drawing.Point(472, 217)
        Me.Group鋼管矢板入力値.Name = "Group鋼管矢板入力値"
        Me.Group鋼管矢板入力値.Size = New System.Drawing.Size(436, 301)
        Me.Group鋼管矢板入力値.TabIndex = 3
        Me.Group鋼管矢板入力値.TabStop = False
        Me.Group鋼管矢板入力値.Text = "鋼管矢板入力値"
        '
        'Label669
        '
        Me.Label669.AutoSize = True
        Me.Label669.ForeColor = System.Drawing.Color.Blue
        Me.Label669.Location = New System.Drawing.Point(20, 265)
        Me.Label669.Name = "Label669"
        Me.Label669.Size = New System.Drawing.Size(402, 15)
        Me.Label669.TabIndex = 41
        Me.Label669.Text = "※A、I、Zを「0.0」とした場合鋼管矢板の寸法から自動計算されます"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.ForeColor = System.Drawing.Color.Blue
        Me.Label668.Location = New System.Drawing.Point(20, 154)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(286, 15)
        Me.Label668.TabIndex = 40
        Me.Label668.Text = "※矢板の継手が「入力値」の場合に設定します"
        '
        'TxtY_AA_Input
        '
        Me.TxtY_AA_Input.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_AA_Input.Location = New System.Drawing.Point(345, 179)
        Me.TxtY_AA_Input.Name = "TxtY_AA_Input"
        Me.TxtY_AA_Input.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_AA_Input.TabIndex = 4
        Me.TxtY_AA_Input.Text = "9999999"
        '
        'Label652
        '
        Me.Label652.AutoSize = True
        Me.Label652.Location = New System.Drawing.Point(267, 182)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(72, 15)
        Me.Label652.TabIndex = 39
        Me.Label652.Text = "A(cm2/m)"
        '
        'Label658
        '
        Me.Label658.AutoSize = True
        Me.Label658.Location = New System.Drawing.Point(20, 182)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(52, 15)
        Me.Label658.TabIndex = 38
        Me.Label658.Text = "断面積"
        '
        'CmbY_TugiteInput
        '
        Me.CmbY_TugiteInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbY_TugiteInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmbY_TugiteInput.FormattingEnabled = True
        Me.CmbY_TugiteInput.Items.AddRange(New Object() {"二港湾型(L-T型) [L-65×65×8]", "二港湾型(L-T型) [L-75×75×9]", "二港湾型(L-T型) [L-100×75×10]", "パイプ型(P-T型) [φ165.2×t9.0]", "パイプ型(P-P型) [φ165.2×t11.0]", "入力値"})
        Me.CmbY_TugiteInput.Location = New System.Drawing.Point(163, 95)
        Me.CmbY_TugiteInput.Name = "CmbY_TugiteInput"
        Me.CmbY_TugiteInput.Size = New System.Drawing.Size(256, 23)
        Me.CmbY_TugiteInput.TabIndex = 2
        '
        'TxtY_ZZ_Input
        '
        Me.TxtY_ZZ_Input.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_ZZ_Input.Location = New System.Drawing.Point(345, 234)
        Me.TxtY_ZZ_Input.Name = "TxtY_ZZ_Input"
        Me.TxtY_ZZ_Input.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_ZZ_Input.TabIndex = 6
        Me.TxtY_ZZ_Input.Text = "9999999"
        '
        'Label654
        '
        Me.Label654.AutoSize = True
        Me.Label654.Location = New System.Drawing.Point(263, 238)
        Me.Label654.Name = "Label654"
        Me.Label654.Size = New System.Drawing.Size(71, 15)
        Me.Label654.TabIndex = 34
        Me.Label654.Text = "Z(cm3/m)"
        '
        'TxtY_II_Input
        '
        Me.TxtY_II_Input.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_II_Input.Location = New System.Drawing.Point(344, 206)
        Me.TxtY_II_Input.Name = "TxtY_II_Input"
        Me.TxtY_II_Input.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_II_Input.TabIndex = 5
        Me.TxtY_II_Input.Text = "9999999"
        '
        'Label655
        '
        Me.Label655.AutoSize = True
        Me.Label655.Location = New System.Drawing.Point(19, 240)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(67, 15)
        Me.Label655.TabIndex = 33
        Me.Label655.Text = "断面係数"
        '
        'Label656
        '
        Me.Label656.AutoSize = True
        Me.Label656.Location = New System.Drawing.Point(266, 209)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(67, 15)
        Me.Label656.TabIndex = 32
        Me.Label656.Text = "I(cm4/m)"
        '
        'Label657
        '
        Me.Label657.AutoSize = True
        Me.Label657.Location = New System.Drawing.Point(19, 209)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(122, 15)
        Me.Label657.TabIndex = 31
        Me.Label657.Text = "断面二次モーメント"
        '
        'Label653
        '
        Me.Label653.AutoSize = True
        Me.Label653.Location = New System.Drawing.Point(20, 98)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(79, 15)
        Me.Label653.TabIndex = 28
        Me.Label653.Text = "矢板の継手"
        '
        'Label650
        '
        Me.Label650.AutoSize = True
        Me.Label650.Location = New System.Drawing.Point(295, 127)
        Me.Label650.Name = "Label650"
        Me.Label650.Size = New System.Drawing.Size(39, 15)
        Me.Label650.TabIndex = 27
        Me.Label650.Text = "(mm)"
        '
        'Label651
        '
        Me.Label651.AutoSize = True
        Me.Label651.Location = New System.Drawing.Point(20, 127)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(109, 15)
        Me.Label651.TabIndex = 25
        Me.Label651.Text = "継手の有効間隔"
        '
        'TxtY_TugiteYukoInput
        '
        Me.TxtY_TugiteYukoInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_TugiteYukoInput.Location = New System.Drawing.Point(345, 124)
        Me.TxtY_TugiteYukoInput.Name = "TxtY_TugiteYukoInput"
        Me.TxtY_TugiteYukoInput.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_TugiteYukoInput.TabIndex = 3
        Me.TxtY_TugiteYukoInput.Text = "99999.9"
        '
        'Label648
        '
        Me.Label648.AutoSize = True
        Me.Label648.Location = New System.Drawing.Point(295, 66)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(39, 15)
        Me.Label648.TabIndex = 24
        Me.Label648.Text = "(mm)"
        '
        'Label649
        '
        Me.Label649.AutoSize = True
        Me.Label649.Location = New System.Drawing.Point(20, 66)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(32, 15)
        Me.Label649.TabIndex = 22
        Me.Label649.Text = "厚さ"
        '
        'TxtY_AtusaInput
        '
        Me.TxtY_AtusaInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_AtusaInput.Location = New System.Drawing.Point(345, 63)
        Me.TxtY_AtusaInput.Name = "TxtY_AtusaInput"
        Me.TxtY_AtusaInput.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_AtusaInput.TabIndex = 1
        Me.TxtY_AtusaInput.Text = "99999.9"
        '
        'Label647
        '
        Me.Label647.AutoSize = True
        Me.Label647.Location = New System.Drawing.Point(295, 34)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(39, 15)
        Me.Label647.TabIndex = 21
        Me.Label647.Text = "(mm)"
        '
        'Label646
        '
        Me.Label646.AutoSize = True
        Me.Label646.Location = New System.Drawing.Point(20, 34)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(37, 15)
        Me.Label646.TabIndex = 19
        Me.Label646.Text = "外径"
        '
        'TxtY_GaikeiInput
        '
        Me.TxtY_GaikeiInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtY_GaikeiInput.Location = New System.Drawing.Point(345, 31)
        Me.TxtY_GaikeiInput.Name = "TxtY_GaikeiInput"
        Me.TxtY_GaikeiInput.Size = New System.Drawing.Size(74, 22)
        Me.TxtY_GaikeiInput.TabIndex = 0
        Me.TxtY_GaikeiInput.Text = "99999.9"
        '
        'Group鋼矢板入力値
        '
        Me.Group鋼矢板入力値.Controls.Add(Me.TxtKxx_m_A)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label665)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label666)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label638)
        Me.Group鋼矢板入力値.Controls.Add(Me.TxtKxx_ZZ)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label641)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label639)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label640)
        Me.Group鋼矢板入力値.Controls.Add(Me.TxtKxx_II)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label642)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label645)
        Me.Group鋼矢板入力値.Controls.Add(Me.TxtKxx_nm)
        Me.Group鋼矢板入力値.Controls.Add(Me.TxtKxx_W)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label643)
        Me.Group鋼矢板入力値.Controls.Add(Me.Label644)
        Me.Group鋼矢板入力値.Controls.Add(Me.CmbKxx_dsw)
        Me.Group鋼矢板入力値.Location = New System.Drawing.Point(17, 217)
        Me.Group鋼矢板入力値.Name = "Group鋼矢板入力値"
        Me.Group鋼矢板入力値.Size = New System.Drawing.Size(436, 301)
        Me.Group鋼矢板入力値.TabIndex = 2
        Me.Group鋼矢板入力値.TabStop = False
        Me.Group鋼矢板入力値.Text = "鋼矢板入力値"
        '
        'TxtKxx_m_A
        '
        Me.TxtKxx_m_A.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKxx_m_A.Location = New System.Drawing.Point(345, 124)
        Me.TxtKxx_m_A.Name = "TxtKxx_m_A"
        Me.TxtKxx_m_A.Size = New System.Drawing.Size(74, 22)
        Me.TxtKxx_m_A.TabIndex = 3
        Me.TxtKxx_m_A.Text = "9999999"
        '
        'Label665
        '
        Me.Label665.AutoSize = True
        Me.Label665.Location = New System.Drawing.Point(267, 127)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(72, 15)
        Me.Label665.TabIndex = 20
        Me.Label665.Text = "A(cm2/m)"
        '
        'Label666
        '
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(20, 127)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(52, 15)
        Me.Label666.TabIndex = 19
        Me.Label666.Text = "断面積"
        '
        'Label638
        '
        Me.Label638.AutoSize = True
        Me.Label638.Location = New System.Drawing.Point(20, 29)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(67, 15)
        Me.Label638.TabIndex = 10
        Me.Label638.Text = "矢板名称"
        '
        'TxtKxx_ZZ
        '
        Me.TxtKxx_ZZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKxx_ZZ.Location = New System.Drawing.Point(345, 177)
        Me.TxtKxx_ZZ.Name = "TxtKxx_ZZ"
        Me.TxtKxx_ZZ.Size = New System.Drawing.Size(74, 22)
        Me.TxtKxx_ZZ.TabIndex = 5
        Me.TxtKxx_ZZ.Text = "9999999"
        '
        'Label641
        '
        Me.Label641.AutoSize = True
        Me.Label641.Location = New System.Drawing.Point(267, 180)
        Me.Label641.Name = "Label641"
        Me.Label641.Size = New System.Drawing.Size(71, 15)
        Me.Label641.TabIndex = 17
        Me.Label641.Text = "Z(cm3/m)"
        '
        'Label639
        '
        Me.Label639.AutoSize = True
        Me.Label639.Location = New System.Drawing.Point(20, 64)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(67, 15)
        Me.Label639.TabIndex = 11
        Me.Label639.Text = "矢板形式"
        '
        'Label640
        '
        Me.Label640.AutoSize = True
        Me.Label640.Location = New System.Drawing.Point(20, 99)
        Me.Label640.Name = "Label640"
        Me.Label640.Size = New System.Drawing.Size(64, 15)
        Me.Label640.TabIndex = 12
        Me.Label640.Text = "矢板の幅"
        '
        'TxtKxx_II
        '
        Me.TxtKxx_II.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKxx_II.Location = New System.Drawing.Point(345, 151)
        Me.TxtKxx_II.Name = "TxtKxx_II"
        Me.TxtKxx_II.Size = New System.Drawing.Size(74, 22)
        Me.TxtKxx_II.TabIndex = 4
        Me.TxtKxx_II.Text = "9999999"
        '
        'Label642
        '
        Me.Label642.AutoSize = True
        Me.Label642.Location = New System.Drawing.Point(20, 179)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(67, 15)
        Me.Label642.TabIndex = 16
        Me.Label642.Text = "断面係数"
        '
        'Label645
        '
        Me.Label645.AutoSize = True
        Me.Label645.Location = New System.Drawing.Point(295, 99)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(39, 15)
        Me.Label645.TabIndex = 13
        Me.Label645.Text = "(mm)"
        '
        'TxtKxx_nm
        '
        Me.TxtKxx_nm.Location = New System.Drawing.Point(159, 26)
        Me.TxtKxx_nm.Name = "TxtKxx_nm"
        Me.TxtKxx_nm.Size = New System.Drawing.Size(260, 22)
        Me.TxtKxx_nm.TabIndex = 0
        '
        'TxtKxx_W
        '
        Me.TxtKxx_W.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtKxx_W.Location = New System.Drawing.Point(344, 96)
        Me.TxtKxx_W.Name = "TxtKxx_W"
        Me.TxtKxx_W.Size = New System.Drawing.Size(75, 22)
        Me.TxtKxx_W.TabIndex = 2
        Me.TxtKxx_W.Text = "9999"
        '
        'Label643
        '
        Me.Label643.AutoSize = True
        Me.Label643.Location = New System.Drawing.Point(267, 155)
        Me.Label643.Name = "Label643"
        Me.Label643.Size = New System.Drawing.Size(67, 15)
        Me.Label643.TabIndex = 15
        Me.Label643.Text = "I(cm4/m)"
        '
        'Label644
        '
        Me.Label644.AutoSize = True
        Me.Label644.Location = New System.Drawing.Point(20, 155)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(122, 15)
        Me.Label644.TabIndex = 14
        Me.Label644.Text = "断面二次モーメント"
        '
        'CmbKxx_dsw
        '
        Me.CmbKxx_dsw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbKxx_dsw.FormattingEnabled = True
        Me.CmbKxx_dsw.Items.AddRange(New Object() {"U形", "Z形", "ハット形"})
        Me.CmbKxx_dsw.Location = New System.Drawing.Point(345, 61)
        Me.CmbKxx_dsw.Name = "CmbKxx_dsw"
        Me.CmbKxx_dsw.Size = New System.Drawing.Size(74, 23)
        Me.CmbKxx_dsw.TabIndex = 1
        '
        'Group鋼矢板カタログ値
        '
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label632)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label637)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label633)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Cmb鋼矢板)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label634)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label636)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label631)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label630)
        Me.Group鋼矢板カタログ値.Controls.Add(Me.Label635)
        Me.Group鋼矢板カタログ値.Location = New System.Drawing.Point(17, 86)
        Me.Group鋼矢板カタログ値.Name = "Group鋼矢板カタログ値"
        Me.Group鋼矢板カタログ値.Size = New System.Drawing.Size(891, 110)
        Me.Group鋼矢板カタログ値.TabIndex = 1
        Me.Group鋼矢板カタログ値.TabStop = False
        Me.Group鋼矢板カタログ値.Text = "鋼矢板カタログ値"
        '
        'Label632
        '
        Me.Label632.AutoSize = True
        Me.Label632.Location = New System.Drawing.Point(344, 26)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(64, 15)
        Me.Label632.TabIndex = 3
        Me.Label632.Text = "矢板の幅"
        '
        'Label637
        '
        Me.Label637.AutoSize = True
        Me.Label637.Location = New System.Drawing.Point(633, 50)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(71, 15)
        Me.Label637.TabIndex = 8
        Me.Label637.Text = "Z(cm3/m)"
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(355, 50)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(39, 15)
        Me.Label633.TabIndex = 4
        Me.Label633.Text = "(mm)"
        '
        'Cmb鋼矢板
        '
        Me.Cmb鋼矢板.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb鋼矢板.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb鋼矢板.FormattingEnabled = True
        Me.Cmb鋼矢板.Location = New System.Drawing.Point(9, 72)
        Me.Cmb鋼矢板.Name = "Cmb鋼矢板"
        Me.Cmb鋼矢板.Size = New System.Drawing.Size(767, 23)
        Me.Cmb鋼矢板.TabIndex = 0
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(452, 26)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(122, 15)
        Me.Label634.TabIndex = 5
        Me.Label634.Text = "断面二次モーメント"
        '
        'Label636
        '
        Me.Label636.AutoSize = True
        Me.Label636.Location = New System.Drawing.Point(633, 26)
        Me.Label636.Name = "Label636"
        Me.Label636.Size = New System.Drawing.Size(67, 15)
        Me.Label636.TabIndex = 7
        Me.Label636.Text = "断面係数"
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(198, 50)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(67, 15)
        Me.Label631.TabIndex = 2
        Me.Label631.Text = "矢板形式"
        '
        'Label630
        '
        Me.Label630.AutoSize = True
        Me.Label630.Location = New System.Drawing.Point(20, 50)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(67, 15)
        Me.Label630.TabIndex = 1
        Me.Label630.Text = "矢板名称"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(479, 50)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(67, 15)
        Me.Label635.TabIndex = 6
        Me.Label635.Text = "I(cm4/m)"
        '
        'TabPage腐食矢板
        '
        Me.TabPage腐食矢板.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage腐食矢板.Controls.Add(Me.Group腐食範囲矢板側)
        Me.TabPage腐食矢板.Controls.Add(Me.GroupBox88)
        Me.TabPage腐食矢板.Location = New System.Drawing.Point(4, 25)
        Me.TabPage腐食矢板.Name = "TabPage腐食矢板"
        Me.TabPage腐食矢板.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage腐食矢板.Size = New System.Drawing.Size(948, 616)
        Me.TabPage腐食矢板.TabIndex = 1
        Me.TabPage腐食矢板.Text = "腐食"
        '
        'Group腐食範囲矢板側
        '
        Me.Group腐食範囲矢板側.Location = New System.Drawing.Point(18, 166)
        Me.Group腐食範囲矢板側.Name = "Group腐食範囲矢板側"
        Me.Group腐食範囲矢板側.Size = New System.Drawing.Size(628, 332)
        Me.Group腐食範囲矢板側.TabIndex = 1
        Me.Group腐食範囲矢板側.TabStop = False
        Me.Group腐食範囲矢板側.Text = "腐食範囲"
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.GroupBox91)
        Me.GroupBox88.Controls.Add(Me.GroupBox89)
        Me.GroupBox88.Location = New System.Drawing.Point(721, 16)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(426, 299)
        Me.GroupBox88.TabIndex = 0
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "鋼矢板"
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.Label671)
        Me.GroupBox91.Controls.Add(Me.Label659)
        Me.GroupBox91.Controls.Add(Me.TextK_YukoKetaN)
        Me.GroupBox91.Controls.Add(Me.GroupBox90)
        Me.GroupBox91.Location = New System.Drawing.Point(18, 135)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(391, 148)
        Me.GroupBox91.TabIndex = 2
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "腐食後の断面性能有効桁数"
        '
        'Label671
        '
        Me.Label671.AutoSize = True
        Me.Label671.ForeColor = System.Drawing.Color.Blue
        Me.Label671.Location = New System.Drawing.Point(14, 118)
        Me.Label671.Name = "Label671"
        Me.Label671.Size = New System.Drawing.Size(288, 15)
        Me.Label671.TabIndex = 3
        Me.Label671.Text = "※入力例：3の場合は12345→12300となります"
        '
        'Label659
        '
        Me.Label659.AutoSize = True
        Me.Label659.ForeColor = System.Drawing.Color.Blue
        Me.Label659.Location = New System.Drawing.Point(14, 99)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(281, 15)
        Me.Label659.TabIndex = 2
        Me.Label659.Text = "※0の場合は小数点第一位を四捨五入します"
        '
        'TextK_YukoKetaN
        '
        Me.TextK_YukoKetaN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextK_YukoKetaN.Location = New System.Drawing.Point(17, 49)
        Me.TextK_YukoKetaN.Name = "TextK_YukoKetaN"
        Me.TextK_YukoKetaN.Size = New System.Drawing.Size(70, 22)
        Me.TextK_YukoKetaN.TabIndex = 0
        Me.TextK_YukoKetaN.Text = "999"
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.RadioK_MaruSw1)
        Me.GroupBox90.Controls.Add(Me.RadioK_MaruSw0)
        Me.GroupBox90.Location = New System.Drawing.Point(106, 26)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(196, 58)
        Me.GroupBox90.TabIndex = 1
        Me.GroupBox90.TabStop = False
        Me.GroupBox90.Text = "丸め方法"
        '
        'RadioK_MaruSw1
        '
        Me.RadioK_MaruSw1.AutoSize = True
        Me.RadioK_MaruSw1.Location = New System.Drawing.Point(97, 24)
        Me.RadioK_MaruSw1.Name = "RadioK_MaruSw1"
        Me.RadioK_MaruSw1.Size = New System.Drawing.Size(85, 19)
        Me.RadioK_MaruSw1.TabIndex = 1
        Me.RadioK_MaruSw1.TabStop = True
        Me.RadioK_MaruSw1.Text = "四捨五入"
        Me.RadioK_MaruSw1.UseVisualStyleBackColor = True
        '
        'RadioK_MaruSw0
        '
        Me.RadioK_MaruSw0.AutoSize = True
        Me.RadioK_MaruSw0.Location = New System.Drawing.Point(15, 24)
        Me.RadioK_MaruSw0.Name = "RadioK_MaruSw0"
        Me.RadioK_MaruSw0.Size = New System.Drawing.Size(76, 19)
        Me.RadioK_MaruSw0.TabIndex = 0
        Me.RadioK_MaruSw0.TabStop = True
        Me.RadioK_MaruSw0.Text = "切り捨て"
        Me.RadioK_MaruSw0.UseVisualStyleBackColor = True
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.RadioK_FusyokuSw1)
        Me.GroupBox89.Controls.Add(Me.RadioK_FusyokuSw0)
        Me.GroupBox89.Location = New System.Drawing.Point(18, 30)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(391, 86)
        Me.GroupBox89.TabIndex = 0
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "腐食後の断面性能算出方法"
        '
        'RadioK_FusyokuSw1
        '
        Me.RadioK_FusyokuSw1.AutoSize = True
        Me.RadioK_FusyokuSw1.Location = New System.Drawing.Point(15, 56)
        Me.RadioK_FusyokuSw1.Name = "RadioK_FusyokuSw1"
        Me.RadioK_FusyokuSw1.Size = New System.Drawing.Size(361, 19)
        Me.RadioK_FusyokuSw1.TabIndex = 1
        Me.RadioK_FusyokuSw1.TabStop = True
        Me.RadioK_FusyokuSw1.Text = "残存断面性能から断面係数・断面二次モーメントを算出"
        Me.RadioK_FusyokuSw1.UseVisualStyleBackColor = True
        '
        'RadioK_FusyokuSw0
        '
        Me.RadioK_FusyokuSw0.AutoSize = True
        Me.RadioK_FusyokuSw0.Location = New System.Drawing.Point(15, 28)
        Me.RadioK_FusyokuSw0.Name = "RadioK_FusyokuSw0"
        Me.RadioK_FusyokuSw0.Size = New System.Drawing.Size(320, 19)
        Me.RadioK_FusyokuSw0.TabIndex = 0
        Me.RadioK_FusyokuSw0.TabStop = True
        Me.RadioK_FusyokuSw0.Text = "腐食後の断面係数から断面二次モーメントを算出"
        Me.RadioK_FusyokuSw0.UseVisualStyleBackColor = True
        '
        'frmTab矢板条件
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 712)
        Me.Controls.Add(Me.TabControl矢板条件)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmTab矢板条件"
        Me.Text = "frmTab矢板条件"
        Me.TabControl矢板条件.ResumeLayout(False)
        Me.TabPage矢板条件.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox92.PerformLayout()
        Me.Group鋼管矢板入力値.ResumeLayout(False)
        Me.Group鋼管矢板入力値.PerformLayout()
        Me.Group鋼矢板入力値.ResumeLayout(False)
        Me.Group鋼矢板入力値.PerformLayout()
        Me.Group鋼矢板カタログ値.ResumeLayout(False)
        Me.Group鋼矢板カタログ値.PerformLayout()
        Me.TabPage腐食矢板.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl矢板条件 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage矢板条件 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox92 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt杭間隔Y As System.Windows.Forms.TextBox
    Friend WithEvents Label664 As System.Windows.Forms.Label
    Friend WithEvents TxtYaitaChou As System.Windows.Forms.TextBox
    Friend WithEvents Label661 As System.Windows.Forms.Label
    Friend WithEvents Group鋼管矢板入力値 As System.Windows.Forms.GroupBox
    Friend WithEvents Label669 As System.Windows.Forms.Label
    Friend WithEvents Label668 As System.Windows.Forms.Label
    Friend WithEvents TxtY_AA_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label652 As System.Windows.Forms.Label
    Friend WithEvents Label658 As System.Windows.Forms.Label
    Friend WithEvents CmbY_TugiteInput As System.Windows.Forms.ComboBox
    Friend WithEvents TxtY_ZZ_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label654 As System.Windows.Forms.Label
    Friend WithEvents TxtY_II_Input As System.Windows.Forms.TextBox
    Friend WithEvents Label655 As System.Windows.Forms.Label
    Friend WithEvents Label656 As System.Windows.Forms.Label
    Friend WithEvents Label657 As System.Windows.Forms.Label
    Friend WithEvents Label653 As System.Windows.Forms.Label
    Friend WithEvents Label650 As System.Windows.Forms.Label
    Friend WithEvents Label651 As System.Windows.Forms.Label
    Friend WithEvents TxtY_TugiteYukoInput As System.Windows.Forms.TextBox
    Friend WithEvents Label648 As System.Windows.Forms.Label
    Friend WithEvents Label649 As System.Windows.Forms.Label
    Friend WithEvents TxtY_AtusaInput As System.Windows.Forms.TextBox
    Friend WithEvents Label647 As System.Windows.Forms.Label
    Friend WithEvents Label646 As System.Windows.Forms.Label
    Friend WithEvents TxtY_GaikeiInput As System.Windows.Forms.TextBox
    Friend WithEvents Group鋼矢板入力値 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtKxx_m_A As System.Windows.Forms.TextBox
    Friend WithEvents Label665 As System.Windows.Forms.Label
    Friend WithEvents Label666 As System.Windows.Forms.Label
    Friend WithEvents Label638 As System.Windows.Forms.Label
    Friend WithEvents TxtKxx_ZZ As System.Windows.Forms.TextBox
    Friend WithEvents Label641 As System.Windows.Forms.Label
    Friend WithEvents Label639 As System.Windows.Forms.Label
    Friend WithEvents Label640 As System.Windows.Forms.Label
    Friend WithEvents TxtKxx_II As System.Windows.Forms.TextBox
    Friend WithEvents Label642 As System.Windows.Forms.Label
    Friend WithEvents Label645 As System.Windows.Forms.Label
    Friend WithEvents TxtKxx_nm As System.Windows.Forms.TextBox
    Friend WithEvents TxtKxx_W As System.Windows.Forms.TextBox
    Friend WithEvents Label643 As System.Windows.Forms.Label
    Friend WithEvents Label644 As System.Windows.Forms.Label
    Friend WithEvents CmbKxx_dsw As System.Windows.Forms.ComboBox
    Friend WithEvents Group鋼矢板カタログ値 As System.Windows.Forms.GroupBox
    Friend WithEvents Label632 As System.Windows.Forms.Label
    Friend WithEvents Label637 As System.Windows.Forms.Label
    Friend WithEvents Label633 As System.Windows.Forms.Label
    Friend WithEvents Cmb鋼矢板 As System.Windows.Forms.ComboBox
    Friend WithEvents Label634 As System.Windows.Forms.Label
    Friend WithEvents Label636 As System.Windows.Forms.Label
    Friend WithEvents Label631 As System.Windows.Forms.Label
    Friend WithEvents Label630 As System.Windows.Forms.Label
    Friend WithEvents Label635 As System.Windows.Forms.Label
    Friend WithEvents TabPage腐食矢板 As System.Windows.Forms.TabPage
    Friend WithEvents Group腐食範囲矢板側 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox88 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox91 As System.Windows.Forms.GroupBox
    Friend WithEvents Label671 As System.Windows.Forms.Label
    Friend WithEvents Label659 As System.Windows.Forms.Label
    Friend WithEvents TextK_YukoKetaN As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox90 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioK_MaruSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioK_MaruSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox89 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioK_FusyokuSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioK_FusyokuSw0 As System.Windows.Forms.RadioButton
End Class
