Partial Class frm結果表示杭式
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm結果表示杭式))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Pnl_Dmy0801 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panelコンパネ = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabControl計算結果杭式 = New System.Windows.Forms.TabControl()
        Me.TabPage一覧 = New System.Windows.Forms.TabPage()
        Me.Panel負の周面摩擦 = New System.Windows.Forms.Panel()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel式0_5 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Panel式1_5 = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel式0_4 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel式1 = New System.Windows.Forms.Panel()
        Me.Lbl式1 = New System.Windows.Forms.Label()
        Me.Panel式2 = New System.Windows.Forms.Panel()
        Me.Lbl式2 = New System.Windows.Forms.Label()
        Me.Panel式1_4 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel式0_3 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel式1_3 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel式0_2 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel式1_2 = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel式0_1 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel式1_1 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel式0_0 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel式1_0 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.PanelName5 = New System.Windows.Forms.Panel()
        Me.LblName5 = New System.Windows.Forms.Label()
        Me.PanelName4 = New System.Windows.Forms.Panel()
        Me.LblName4 = New System.Windows.Forms.Label()
        Me.PanelName3 = New System.Windows.Forms.Panel()
        Me.LblName3 = New System.Windows.Forms.Label()
        Me.PanelName2 = New System.Windows.Forms.Panel()
        Me.LblName2 = New System.Windows.Forms.Label()
        Me.PanelName1 = New System.Windows.Forms.Panel()
        Me.LblName1 = New System.Windows.Forms.Label()
        Me.PanelName0 = New System.Windows.Forms.Panel()
        Me.LblName0 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.PanelRa = New System.Windows.Forms.Panel()
        Me.LblRa = New System.Windows.Forms.Label()
        Me.PanelR5 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.PanelR4 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.PanelR3 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.PanelR2 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.PanelR1 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PanelR0 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.AeC_GRID負の周面摩擦結果 = New AEC_GRID()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Lbl作用力 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.AeC_GRID結果一覧杭基礎 = New AEC_GRID()
        Me.TabPage詳細1 = New System.Windows.Forms.TabPage()
        Me.PanelMmax1_2 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.AeC_GRIDMmax1_2結果 = New AEC_GRID()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AeC_GRID根入れ結果 = New AEC_GRID()
        Me.AeC_GRID応力度結果 = New AEC_GRID()
        Me.TabPage詳細2 = New System.Windows.Forms.TabPage()
        Me.Panel支持力 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.LblSJVCal = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.LblSJVKyo = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.AeC_GRID杭基礎支持力結果 = New AEC_GRID()
        Me.Panel杭頭部 = New System.Windows.Forms.Panel()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.AeC_GRID杭頭部結果 = New AEC_GRID()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel41.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Pnl_Dmy0801.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panelコンパネ.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.TabControl計算結果杭式.SuspendLayout()
        Me.TabPage一覧.SuspendLayout()
        Me.Panel負の周面摩擦.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel式0_5.SuspendLayout()
        Me.Panel式1_5.SuspendLayout()
        Me.Panel式0_4.SuspendLayout()
        Me.Panel式1.SuspendLayout()
        Me.Panel式2.SuspendLayout()
        Me.Panel式1_4.SuspendLayout()
        Me.Panel式0_3.SuspendLayout()
        Me.Panel式1_3.SuspendLayout()
        Me.Panel式0_2.SuspendLayout()
        Me.Panel式1_2.SuspendLayout()
        Me.Panel式0_1.SuspendLayout()
        Me.Panel式1_1.SuspendLayout()
        Me.Panel式0_0.SuspendLayout()
        Me.Panel式1_0.SuspendLayout()
        Me.PanelName5.SuspendLayout()
        Me.PanelName4.SuspendLayout()
        Me.PanelName3.SuspendLayout()
        Me.PanelName2.SuspendLayout()
        Me.PanelName1.SuspendLayout()
        Me.PanelName0.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.PanelRa.SuspendLayout()
        Me.PanelR5.SuspendLayout()
        Me.PanelR4.SuspendLayout()
        Me.PanelR3.SuspendLayout()
        Me.PanelR2.SuspendLayout()
        Me.PanelR1.SuspendLayout()
        Me.PanelR0.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel68.SuspendLayout()
        CType(Me.AeC_GRID負の周面摩擦結果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        CType(Me.AeC_GRID結果一覧杭基礎, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage詳細1.SuspendLayout()
        Me.PanelMmax1_2.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel55.SuspendLayout()
        CType(Me.AeC_GRIDMmax1_2結果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel45.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.AeC_GRID根入れ結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID応力度結果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage詳細2.SuspendLayout()
        Me.Panel支持力.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        CType(Me.AeC_GRID杭基礎支持力結果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel杭頭部.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel56.SuspendLayout()
        CType(Me.AeC_GRID杭頭部結果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(188, 32)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 32)
        Me.Button3.TabIndex = 401
        Me.Button3.Text = "閉じる"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label24)
        Me.Panel41.Location = New System.Drawing.Point(33, 8)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(20, 39)
        Me.Panel41.TabIndex = 467
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "No"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(3, 13)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(41, 12)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "応力度"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label109)
        Me.Panel81.Location = New System.Drawing.Point(228, 8)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(48, 39)
        Me.Panel81.TabIndex = 455
        '
        'Pnl_Dmy0801
        '
        Me.Pnl_Dmy0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0801.Controls.Add(Me.Label137)
        Me.Pnl_Dmy0801.Location = New System.Drawing.Point(184, 8)
        Me.Pnl_Dmy0801.Name = "Pnl_Dmy0801"
        Me.Pnl_Dmy0801.Size = New System.Drawing.Size(45, 39)
        Me.Pnl_Dmy0801.TabIndex = 460
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(4, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 26)
        Me.Label137.TabIndex = 8
        Me.Label137.Text = "検討方向"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label93)
        Me.Panel106.Location = New System.Drawing.Point(52, 8)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(133, 39)
        Me.Panel106.TabIndex = 466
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
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(391, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(61, 20)
        Me.Panel1.TabIndex = 468
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "計算値"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(484, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 20)
        Me.Panel2.TabIndex = 469
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "許容値"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(391, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(171, 20)
        Me.Panel3.TabIndex = 470
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "変位(cm)"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(528, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(34, 20)
        Me.Panel4.TabIndex = 471
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "判定"
        '
        'Panelコンパネ
        '
        Me.Panelコンパネ.Controls.Add(Me.Panel34)
        Me.Panelコンパネ.Controls.Add(Me.Panel35)
        Me.Panelコンパネ.Controls.Add(Me.Label15)
        Me.Panelコンパネ.Controls.Add(Me.Label14)
        Me.Panelコンパネ.Controls.Add(Me.Panel30)
        Me.Panelコンパネ.Controls.Add(Me.Panel36)
        Me.Panelコンパネ.Controls.Add(Me.Panel37)
        Me.Panelコンパネ.Controls.Add(Me.Button3)
        Me.Panelコンパネ.Location = New System.Drawing.Point(484, 508)
        Me.Panelコンパネ.Name = "Panelコンパネ"
        Me.Panelコンパネ.Size = New System.Drawing.Size(275, 72)
        Me.Panelコンパネ.TabIndex = 476
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label25)
        Me.Panel34.Location = New System.Drawing.Point(5, 6)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(133, 39)
        Me.Panel34.TabIndex = 441
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(50, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "名称"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label27)
        Me.Panel35.Location = New System.Drawing.Point(137, 6)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(45, 39)
        Me.Panel35.TabIndex = 440
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(4, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 26)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "検討方向"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.Location = New System.Drawing.Point(142, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 329
        Me.Label15.Text = "海→"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.Location = New System.Drawing.Point(9, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 12)
        Me.Label14.TabIndex = 328
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.SystemColors.Control
        Me.Panel30.Controls.Add(Me.Label149)
        Me.Panel30.Controls.Add(Me.Button5)
        Me.Panel30.Controls.Add(Me.Button4)
        Me.Panel30.Location = New System.Drawing.Point(191, 5)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(74, 25)
        Me.Panel30.TabIndex = 325
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.SystemColors.Control
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(20, 7)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(31, 12)
        Me.Label149.TabIndex = 323
        Me.Label149.Text = "No-1"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(3, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(16, 22)
        Me.Button5.TabIndex = 321
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(50, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 22)
        Me.Button4.TabIndex = 322
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.SystemColors.Window
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Location = New System.Drawing.Point(5, 44)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(133, 20)
        Me.Panel36.TabIndex = 442
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.SystemColors.Window
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Location = New System.Drawing.Point(137, 44)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(45, 20)
        Me.Panel37.TabIndex = 443
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Location = New System.Drawing.Point(9, 29)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(50, 20)
        Me.Panel9.TabIndex = 477
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "列"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Location = New System.Drawing.Point(58, 29)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(50, 20)
        Me.Panel10.TabIndex = 478
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "箇所"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Location = New System.Drawing.Point(9, 10)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(332, 20)
        Me.Panel11.TabIndex = 479
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "応力度(なし または N/mm2)"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Location = New System.Drawing.Point(156, 29)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(60, 20)
        Me.Panel12.TabIndex = 480
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "計算値"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Location = New System.Drawing.Point(248, 29)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(60, 20)
        Me.Panel13.TabIndex = 481
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "許容値"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label16)
        Me.Panel14.Location = New System.Drawing.Point(307, 29)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(34, 20)
        Me.Panel14.TabIndex = 482
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "判定"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label17)
        Me.Panel15.Location = New System.Drawing.Point(721, 29)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(34, 20)
        Me.Panel15.TabIndex = 488
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "判定"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label18)
        Me.Panel16.Location = New System.Drawing.Point(544, 29)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(60, 20)
        Me.Panel16.TabIndex = 487
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "必要長"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label19)
        Me.Panel17.Location = New System.Drawing.Point(452, 29)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(60, 20)
        Me.Panel17.TabIndex = 486
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "計算長"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label20)
        Me.Panel18.Location = New System.Drawing.Point(354, 29)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(50, 20)
        Me.Panel18.TabIndex = 483
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "列"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label21)
        Me.Panel19.Location = New System.Drawing.Point(403, 29)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(50, 20)
        Me.Panel19.TabIndex = 484
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "箇所"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label22)
        Me.Panel20.Location = New System.Drawing.Point(354, 10)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(401, 20)
        Me.Panel20.TabIndex = 485
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "根入れ(m)"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label38)
        Me.Panel49.Location = New System.Drawing.Point(3, 3)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(283, 20)
        Me.Panel49.TabIndex = 517
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(63, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "支持力(kN)"
        '
        'TabControl計算結果杭式
        '
        Me.TabControl計算結果杭式.Controls.Add(Me.TabPage一覧)
        Me.TabControl計算結果杭式.Controls.Add(Me.TabPage詳細1)
        Me.TabControl計算結果杭式.Controls.Add(Me.TabPage詳細2)
        Me.TabControl計算結果杭式.Location = New System.Drawing.Point(2, 2)
        Me.TabControl計算結果杭式.Name = "TabControl計算結果杭式"
        Me.TabControl計算結果杭式.SelectedIndex = 0
        Me.TabControl計算結果杭式.Size = New System.Drawing.Size(857, 618)
        Me.TabControl計算結果杭式.TabIndex = 519
        '
        'TabPage一覧
        '
        Me.TabPage一覧.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage一覧.Controls.Add(Me.Panel負の周面摩擦)
        Me.TabPage一覧.Controls.Add(Me.Button1)
        Me.TabPage一覧.Controls.Add(Me.Panel7)
        Me.TabPage一覧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage一覧.Name = "TabPage一覧"
        Me.TabPage一覧.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage一覧.Size = New System.Drawing.Size(849, 592)
        Me.TabPage一覧.TabIndex = 0
        Me.TabPage一覧.Text = "一覧"
        '
        'Panel負の周面摩擦
        '
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel84)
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
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel82)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel80)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel79)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel78)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelRa)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR5)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR4)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR3)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR2)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR1)
        Me.Panel負の周面摩擦.Controls.Add(Me.PanelR0)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel70)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel59)
        Me.Panel負の周面摩擦.Controls.Add(Me.Panel68)
        Me.Panel負の周面摩擦.Controls.Add(Me.AeC_GRID負の周面摩擦結果)
        Me.Panel負の周面摩擦.Location = New System.Drawing.Point(-3, 287)
        Me.Panel負の周面摩擦.Name = "Panel負の周面摩擦"
        Me.Panel負の周面摩擦.Size = New System.Drawing.Size(584, 296)
        Me.Panel負の周面摩擦.TabIndex = 480
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label91)
        Me.Panel84.Location = New System.Drawing.Point(185, 3)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(50, 39)
        Me.Panel84.TabIndex = 572
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(5, 13)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(41, 12)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "照査式"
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
        Me.Panel式1_4.Controls.Add(Me.Label86)
        Me.Panel式1_4.Location = New System.Drawing.Point(185, 231)
        Me.Panel式1_4.Name = "Panel式1_4"
        Me.Panel式1_4.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_4.TabIndex = 569
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(16, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "②"
        '
        'Panel式0_3
        '
        Me.Panel式0_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式0_3.Controls.Add(Me.Label87)
        Me.Panel式0_3.Location = New System.Drawing.Point(185, 174)
        Me.Panel式0_3.Name = "Panel式0_3"
        Me.Panel式0_3.Size = New System.Drawing.Size(50, 20)
        Me.Panel式0_3.TabIndex = 566
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(16, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "①"
        '
        'Panel式1_3
        '
        Me.Panel式1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel式1_3.Controls.Add(Me.Label88)
        Me.Panel式1_3.Location = New System.Drawing.Point(185, 193)
        Me.Panel式1_3.Name = "Panel式1_3"
        Me.Panel式1_3.Size = New System.Drawing.Size(50, 20)
        Me.Panel式1_3.TabIndex = 567
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(16, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(17, 12)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "②"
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
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label75)
        Me.Panel82.Location = New System.Drawing.Point(384, 41)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(34, 20)
        Me.Panel82.TabIndex = 543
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
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label74)
        Me.Panel80.Location = New System.Drawing.Point(185, 41)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(50, 20)
        Me.Panel80.TabIndex = 542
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
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label73)
        Me.Panel79.Location = New System.Drawing.Point(291, 41)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(34, 20)
        Me.Panel79.TabIndex = 541
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(2, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 3
        Me.Label73.Text = "符号"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label72)
        Me.Panel78.Location = New System.Drawing.Point(324, 41)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(61, 20)
        Me.Panel78.TabIndex = 540
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(5, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(51, 12)
        Me.Label72.TabIndex = 3
        Me.Label72.Text = "右辺(kN)"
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
        Me.PanelR5.Controls.Add(Me.Label68)
        Me.PanelR5.Location = New System.Drawing.Point(4, 250)
        Me.PanelR5.Name = "PanelR5"
        Me.PanelR5.Size = New System.Drawing.Size(50, 39)
        Me.PanelR5.TabIndex = 538
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 13)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(35, 12)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "6列目"
        '
        'PanelR4
        '
        Me.PanelR4.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR4.Controls.Add(Me.Label69)
        Me.PanelR4.Location = New System.Drawing.Point(4, 212)
        Me.PanelR4.Name = "PanelR4"
        Me.PanelR4.Size = New System.Drawing.Size(50, 39)
        Me.PanelR4.TabIndex = 537
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 13)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(35, 12)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "5列目"
        '
        'PanelR3
        '
        Me.PanelR3.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR3.Controls.Add(Me.Label70)
        Me.PanelR3.Location = New System.Drawing.Point(4, 174)
        Me.PanelR3.Name = "PanelR3"
        Me.PanelR3.Size = New System.Drawing.Size(50, 39)
        Me.PanelR3.TabIndex = 536
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(8, 13)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(35, 12)
        Me.Label70.TabIndex = 3
        Me.Label70.Text = "4列目"
        '
        'PanelR2
        '
        Me.PanelR2.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR2.Controls.Add(Me.Label67)
        Me.PanelR2.Location = New System.Drawing.Point(4, 136)
        Me.PanelR2.Name = "PanelR2"
        Me.PanelR2.Size = New System.Drawing.Size(50, 39)
        Me.PanelR2.TabIndex = 535
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 13)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 12)
        Me.Label67.TabIndex = 3
        Me.Label67.Text = "3列目"
        '
        'PanelR1
        '
        Me.PanelR1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR1.Controls.Add(Me.Label66)
        Me.PanelR1.Location = New System.Drawing.Point(4, 98)
        Me.PanelR1.Name = "PanelR1"
        Me.PanelR1.Size = New System.Drawing.Size(50, 39)
        Me.PanelR1.TabIndex = 534
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 13)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(35, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "2列目"
        '
        'PanelR0
        '
        Me.PanelR0.BackColor = System.Drawing.SystemColors.Control
        Me.PanelR0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelR0.Controls.Add(Me.Label65)
        Me.PanelR0.Location = New System.Drawing.Point(4, 60)
        Me.PanelR0.Name = "PanelR0"
        Me.PanelR0.Size = New System.Drawing.Size(50, 39)
        Me.PanelR0.TabIndex = 533
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 13)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(35, 12)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "1列目"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label64)
        Me.Panel70.Location = New System.Drawing.Point(53, 41)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(133, 20)
        Me.Panel70.TabIndex = 530
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(45, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "名称"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label54)
        Me.Panel59.Location = New System.Drawing.Point(4, 3)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(182, 39)
        Me.Panel59.TabIndex = 524
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 13)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(75, 12)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "負の周面摩擦"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label56)
        Me.Panel68.Location = New System.Drawing.Point(4, 41)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(50, 20)
        Me.Panel68.TabIndex = 522
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(16, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 12)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "列"
        '
        'AeC_GRID負の周面摩擦結果
        '
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID負の周面摩擦結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID負の周面摩擦結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID負の周面摩擦結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_EnterFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_GridName = ""
        Me.AeC_GRID負の周面摩擦結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID負の周面摩擦結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID負の周面摩擦結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID負の周面摩擦結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_LineMenuFlag = False
        Me.AeC_GRID負の周面摩擦結果.AEC_LineNoFlag = False
        Me.AeC_GRID負の周面摩擦結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_RowCount = 0
        Me.AeC_GRID負の周面摩擦結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID負の周面摩擦結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID負の周面摩擦結果.AllowUserToAddRows = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToDeleteRows = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToResizeColumns = False
        Me.AeC_GRID負の周面摩擦結果.AllowUserToResizeRows = False
        Me.AeC_GRID負の周面摩擦結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID負の周面摩擦結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID負の周面摩擦結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID負の周面摩擦結果.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID負の周面摩擦結果.Enabled = False
        Me.AeC_GRID負の周面摩擦結果.Location = New System.Drawing.Point(233, 59)
        Me.AeC_GRID負の周面摩擦結果.Name = "AeC_GRID負の周面摩擦結果"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID負の周面摩擦結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID負の周面摩擦結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID負の周面摩擦結果.RowTemplate.Height = 18
        Me.AeC_GRID負の周面摩擦結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID負の周面摩擦結果.ShowCellToolTips = False
        Me.AeC_GRID負の周面摩擦結果.Size = New System.Drawing.Size(185, 230)
        Me.AeC_GRID負の周面摩擦結果.TabIndex = 573
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(673, 550)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 32)
        Me.Button1.TabIndex = 479
        Me.Button1.Text = "閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel32)
        Me.Panel7.Controls.Add(Me.Panel44)
        Me.Panel7.Controls.Add(Me.Panel43)
        Me.Panel7.Controls.Add(Me.Panel42)
        Me.Panel7.Controls.Add(Me.Panel40)
        Me.Panel7.Controls.Add(Me.Panel31)
        Me.Panel7.Controls.Add(Me.Panel28)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Controls.Add(Me.Panel52)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.Panel53)
        Me.Panel7.Controls.Add(Me.Pnl_Dmy0801)
        Me.Panel7.Controls.Add(Me.Panel54)
        Me.Panel7.Controls.Add(Me.Panel106)
        Me.Panel7.Controls.Add(Me.Panel1)
        Me.Panel7.Controls.Add(Me.Panel60)
        Me.Panel7.Controls.Add(Me.Panel81)
        Me.Panel7.Controls.Add(Me.Panel61)
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Controls.Add(Me.Panel62)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.Panel63)
        Me.Panel7.Controls.Add(Me.Panel4)
        Me.Panel7.Controls.Add(Me.Panel64)
        Me.Panel7.Controls.Add(Me.Panel41)
        Me.Panel7.Controls.Add(Me.Panel65)
        Me.Panel7.Controls.Add(Me.Panel66)
        Me.Panel7.Controls.Add(Me.AeC_GRID結果一覧杭基礎)
        Me.Panel7.Location = New System.Drawing.Point(-31, 29)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(874, 252)
        Me.Panel7.TabIndex = 478
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label36)
        Me.Panel32.Controls.Add(Me.Label33)
        Me.Panel32.Location = New System.Drawing.Point(322, 8)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(70, 39)
        Me.Panel32.TabIndex = 534
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(2, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 12)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "≦1/2Mmax"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(2, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "継手位置"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label45)
        Me.Panel44.Location = New System.Drawing.Point(788, 8)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(48, 39)
        Me.Panel44.TabIndex = 533
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "杭頭部"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl作用力)
        Me.Panel43.Location = New System.Drawing.Point(608, 8)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(181, 20)
        Me.Panel43.TabIndex = 532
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
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label43)
        Me.Panel42.Location = New System.Drawing.Point(728, 27)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(61, 20)
        Me.Panel42.TabIndex = 531
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "M(kN･m)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label39)
        Me.Panel40.Location = New System.Drawing.Point(668, 27)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(61, 20)
        Me.Panel40.TabIndex = 530
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 12)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "H(kN)"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label34)
        Me.Panel31.Location = New System.Drawing.Point(608, 27)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(61, 20)
        Me.Panel31.TabIndex = 529
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "V(kN)"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label32)
        Me.Panel28.Location = New System.Drawing.Point(451, 27)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(34, 20)
        Me.Panel28.TabIndex = 528
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(2, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "符号"
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(-3, 46)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(36, 191)
        Me.Panel8.TabIndex = 450
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(561, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(48, 39)
        Me.Panel6.TabIndex = 477
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "支持力"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label8)
        Me.Panel52.Location = New System.Drawing.Point(33, 160)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(20, 20)
        Me.Panel52.TabIndex = 445
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "7"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(275, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(48, 39)
        Me.Panel5.TabIndex = 476
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "根入れ"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label40)
        Me.Panel53.Location = New System.Drawing.Point(33, 122)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(20, 20)
        Me.Panel53.TabIndex = 444
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 24
        Me.Label40.Text = "5"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label41)
        Me.Panel54.Location = New System.Drawing.Point(33, 198)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(20, 20)
        Me.Panel54.TabIndex = 446
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 25
        Me.Label41.Text = "9"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label42)
        Me.Panel60.Location = New System.Drawing.Point(33, 103)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(20, 20)
        Me.Panel60.TabIndex = 443
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 23
        Me.Label42.Text = "4"
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label57)
        Me.Panel61.Location = New System.Drawing.Point(33, 179)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(20, 20)
        Me.Panel61.TabIndex = 447
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(8, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(11, 12)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "8"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label58)
        Me.Panel62.Location = New System.Drawing.Point(33, 141)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(20, 20)
        Me.Panel62.TabIndex = 440
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(11, 12)
        Me.Label58.TabIndex = 25
        Me.Label58.Text = "6"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label59)
        Me.Panel63.Location = New System.Drawing.Point(33, 46)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(20, 20)
        Me.Panel63.TabIndex = 439
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(8, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(11, 12)
        Me.Label59.TabIndex = 20
        Me.Label59.Text = "1"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label60)
        Me.Panel64.Location = New System.Drawing.Point(33, 217)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(20, 20)
        Me.Panel64.TabIndex = 448
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(2, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(17, 12)
        Me.Label60.TabIndex = 26
        Me.Label60.Text = "10"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label61)
        Me.Panel65.Location = New System.Drawing.Point(33, 84)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(20, 20)
        Me.Panel65.TabIndex = 442
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(11, 12)
        Me.Label61.TabIndex = 22
        Me.Label61.Text = "3"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label62)
        Me.Panel66.Location = New System.Drawing.Point(33, 65)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(20, 20)
        Me.Panel66.TabIndex = 441
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(11, 12)
        Me.Label62.TabIndex = 21
        Me.Label62.Text = "2"
        '
        'AeC_GRID結果一覧杭基礎
        '
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_Col_Flg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_EditFlg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID結果一覧杭基礎.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID結果一覧杭基礎.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID結果一覧杭基礎.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_EnterFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_GridName = ""
        Me.AeC_GRID結果一覧杭基礎.AEC_Gyo_CFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_Gyo_Nmax = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID結果一覧杭基礎.AEC_HelpMsgFlag = False
        Me.AeC_GRID結果一覧杭基礎.Aec_Img_Click_Flg = True
        Me.AeC_GRID結果一覧杭基礎.AEC_Img_Enb_Change = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_LineMenuFlag = False
        Me.AeC_GRID結果一覧杭基礎.AEC_LineNoFlag = False
        Me.AeC_GRID結果一覧杭基礎.AEC_ReadOnly_Flg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_RowCount = 0
        Me.AeC_GRID結果一覧杭基礎.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID結果一覧杭基礎.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID結果一覧杭基礎.AllowUserToAddRows = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToDeleteRows = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToResizeColumns = False
        Me.AeC_GRID結果一覧杭基礎.AllowUserToResizeRows = False
        Me.AeC_GRID結果一覧杭基礎.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID結果一覧杭基礎.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID結果一覧杭基礎.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID結果一覧杭基礎.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID結果一覧杭基礎.Enabled = False
        Me.AeC_GRID結果一覧杭基礎.Location = New System.Drawing.Point(51, 45)
        Me.AeC_GRID結果一覧杭基礎.Name = "AeC_GRID結果一覧杭基礎"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID結果一覧杭基礎.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID結果一覧杭基礎.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID結果一覧杭基礎.RowTemplate.Height = 18
        Me.AeC_GRID結果一覧杭基礎.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID結果一覧杭基礎.ShowCellToolTips = False
        Me.AeC_GRID結果一覧杭基礎.Size = New System.Drawing.Size(489, 191)
        Me.AeC_GRID結果一覧杭基礎.TabIndex = 382
        '
        'TabPage詳細1
        '
        Me.TabPage詳細1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage詳細1.Controls.Add(Me.PanelMmax1_2)
        Me.TabPage詳細1.Controls.Add(Me.Panel26)
        Me.TabPage詳細1.Controls.Add(Me.Panel27)
        Me.TabPage詳細1.Controls.Add(Me.Panel22)
        Me.TabPage詳細1.Controls.Add(Me.Panel23)
        Me.TabPage詳細1.Controls.Add(Me.Panel21)
        Me.TabPage詳細1.Controls.Add(Me.Panelコンパネ)
        Me.TabPage詳細1.Controls.Add(Me.Panel20)
        Me.TabPage詳細1.Controls.Add(Me.Panel19)
        Me.TabPage詳細1.Controls.Add(Me.Panel18)
        Me.TabPage詳細1.Controls.Add(Me.Panel17)
        Me.TabPage詳細1.Controls.Add(Me.Panel16)
        Me.TabPage詳細1.Controls.Add(Me.Panel15)
        Me.TabPage詳細1.Controls.Add(Me.Panel12)
        Me.TabPage詳細1.Controls.Add(Me.Panel11)
        Me.TabPage詳細1.Controls.Add(Me.Panel10)
        Me.TabPage詳細1.Controls.Add(Me.Panel9)
        Me.TabPage詳細1.Controls.Add(Me.Panel13)
        Me.TabPage詳細1.Controls.Add(Me.Panel14)
        Me.TabPage詳細1.Controls.Add(Me.AeC_GRID根入れ結果)
        Me.TabPage詳細1.Controls.Add(Me.AeC_GRID応力度結果)
        Me.TabPage詳細1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage詳細1.Name = "TabPage詳細1"
        Me.TabPage詳細1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage詳細1.Size = New System.Drawing.Size(849, 592)
        Me.TabPage詳細1.TabIndex = 1
        Me.TabPage詳細1.Text = "詳細1"
        '
        'PanelMmax1_2
        '
        Me.PanelMmax1_2.Controls.Add(Me.Panel58)
        Me.PanelMmax1_2.Controls.Add(Me.Panel55)
        Me.PanelMmax1_2.Controls.Add(Me.AeC_GRIDMmax1_2結果)
        Me.PanelMmax1_2.Controls.Add(Me.Panel45)
        Me.PanelMmax1_2.Controls.Add(Me.Panel72)
        Me.PanelMmax1_2.Controls.Add(Me.Panel69)
        Me.PanelMmax1_2.Controls.Add(Me.Panel67)
        Me.PanelMmax1_2.Location = New System.Drawing.Point(351, 306)
        Me.PanelMmax1_2.Name = "PanelMmax1_2"
        Me.PanelMmax1_2.Size = New System.Drawing.Size(335, 188)
        Me.PanelMmax1_2.TabIndex = 539
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label55)
        Me.Panel58.Location = New System.Drawing.Point(3, 13)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(314, 20)
        Me.Panel58.TabIndex = 531
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(5, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(171, 12)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "継手位置(m)≧1/2Mmax位置(m)"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label51)
        Me.Panel55.Location = New System.Drawing.Point(283, 32)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(34, 20)
        Me.Panel55.TabIndex = 538
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(1, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "判定"
        '
        'AeC_GRIDMmax1_2結果
        '
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_EditFlg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRIDMmax1_2結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRIDMmax1_2結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRIDMmax1_2結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRIDMmax1_2結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRIDMmax1_2結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_EnterFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_GridName = ""
        Me.AeC_GRIDMmax1_2結果.AEC_Gyo_CFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRIDMmax1_2結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRIDMmax1_2結果.AEC_HelpMsgFlag = False
        Me.AeC_GRIDMmax1_2結果.Aec_Img_Click_Flg = True
        Me.AeC_GRIDMmax1_2結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRIDMmax1_2結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRIDMmax1_2結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRIDMmax1_2結果.AEC_LineMenuFlag = False
        Me.AeC_GRIDMmax1_2結果.AEC_LineNoFlag = False
        Me.AeC_GRIDMmax1_2結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRIDMmax1_2結果.AEC_RowCount = 0
        Me.AeC_GRIDMmax1_2結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRIDMmax1_2結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRIDMmax1_2結果.AllowUserToAddRows = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToDeleteRows = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToResizeColumns = False
        Me.AeC_GRIDMmax1_2結果.AllowUserToResizeRows = False
        Me.AeC_GRIDMmax1_2結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDMmax1_2結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.AeC_GRIDMmax1_2結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRIDMmax1_2結果.DefaultCellStyle = DataGridViewCellStyle8
        Me.AeC_GRIDMmax1_2結果.Enabled = False
        Me.AeC_GRIDMmax1_2結果.Location = New System.Drawing.Point(3, 51)
        Me.AeC_GRIDMmax1_2結果.Name = "AeC_GRIDMmax1_2結果"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDMmax1_2結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.AeC_GRIDMmax1_2結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRIDMmax1_2結果.RowTemplate.Height = 18
        Me.AeC_GRIDMmax1_2結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRIDMmax1_2結果.ShowCellToolTips = False
        Me.AeC_GRIDMmax1_2結果.Size = New System.Drawing.Size(314, 120)
        Me.AeC_GRIDMmax1_2結果.TabIndex = 528
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label44)
        Me.Panel45.Location = New System.Drawing.Point(151, 32)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(34, 20)
        Me.Panel45.TabIndex = 537
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(1, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "符号"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label77)
        Me.Panel72.Location = New System.Drawing.Point(184, 32)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(100, 20)
        Me.Panel72.TabIndex = 533
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(77, 12)
        Me.Label77.TabIndex = 3
        Me.Label77.Text = "1/2Mmax位置"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label71)
        Me.Panel69.Location = New System.Drawing.Point(3, 32)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(50, 20)
        Me.Panel69.TabIndex = 529
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(11, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 12)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "列"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label63)
        Me.Panel67.Location = New System.Drawing.Point(52, 32)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(100, 20)
        Me.Panel67.TabIndex = 530
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(3, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 3
        Me.Label63.Text = "継手位置"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label30)
        Me.Panel26.Location = New System.Drawing.Point(511, 29)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(34, 20)
        Me.Panel26.TabIndex = 527
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(1, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "符号"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label31)
        Me.Panel27.Location = New System.Drawing.Point(215, 29)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(34, 20)
        Me.Panel27.TabIndex = 489
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(2, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "符号"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label23)
        Me.Panel22.Location = New System.Drawing.Point(603, 29)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(60, 20)
        Me.Panel22.TabIndex = 522
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(9, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 12)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "ΣβL"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label26)
        Me.Panel23.Location = New System.Drawing.Point(662, 29)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(60, 20)
        Me.Panel23.TabIndex = 523
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "定数"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label7)
        Me.Panel21.Location = New System.Drawing.Point(107, 29)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(50, 20)
        Me.Panel21.TabIndex = 521
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "状態"
        '
        'AeC_GRID根入れ結果
        '
        Me.AeC_GRID根入れ結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID根入れ結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID根入れ結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID根入れ結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID根入れ結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID根入れ結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID根入れ結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID根入れ結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID根入れ結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID根入れ結果.AEC_EnterFlg = False
        Me.AeC_GRID根入れ結果.AEC_GridName = ""
        Me.AeC_GRID根入れ結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID根入れ結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID根入れ結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID根入れ結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID根入れ結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID根入れ結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID根入れ結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID根入れ結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID根入れ結果.AEC_LineMenuFlag = False
        Me.AeC_GRID根入れ結果.AEC_LineNoFlag = False
        Me.AeC_GRID根入れ結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID根入れ結果.AEC_RowCount = 0
        Me.AeC_GRID根入れ結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID根入れ結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID根入れ結果.AllowUserToAddRows = False
        Me.AeC_GRID根入れ結果.AllowUserToDeleteRows = False
        Me.AeC_GRID根入れ結果.AllowUserToResizeColumns = False
        Me.AeC_GRID根入れ結果.AllowUserToResizeRows = False
        Me.AeC_GRID根入れ結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID根入れ結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.AeC_GRID根入れ結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID根入れ結果.DefaultCellStyle = DataGridViewCellStyle11
        Me.AeC_GRID根入れ結果.Enabled = False
        Me.AeC_GRID根入れ結果.Location = New System.Drawing.Point(354, 47)
        Me.AeC_GRID根入れ結果.Name = "AeC_GRID根入れ結果"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID根入れ結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.AeC_GRID根入れ結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID根入れ結果.RowTemplate.Height = 18
        Me.AeC_GRID根入れ結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID根入れ結果.ShowCellToolTips = False
        Me.AeC_GRID根入れ結果.Size = New System.Drawing.Size(347, 240)
        Me.AeC_GRID根入れ結果.TabIndex = 520
        '
        'AeC_GRID応力度結果
        '
        Me.AeC_GRID応力度結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID応力度結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID応力度結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID応力度結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID応力度結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID応力度結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID応力度結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID応力度結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID応力度結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID応力度結果.AEC_EnterFlg = False
        Me.AeC_GRID応力度結果.AEC_GridName = ""
        Me.AeC_GRID応力度結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID応力度結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID応力度結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID応力度結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID応力度結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID応力度結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID応力度結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID応力度結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID応力度結果.AEC_LineMenuFlag = False
        Me.AeC_GRID応力度結果.AEC_LineNoFlag = False
        Me.AeC_GRID応力度結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID応力度結果.AEC_RowCount = 0
        Me.AeC_GRID応力度結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID応力度結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID応力度結果.AllowUserToAddRows = False
        Me.AeC_GRID応力度結果.AllowUserToDeleteRows = False
        Me.AeC_GRID応力度結果.AllowUserToResizeColumns = False
        Me.AeC_GRID応力度結果.AllowUserToResizeRows = False
        Me.AeC_GRID応力度結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID応力度結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.AeC_GRID応力度結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID応力度結果.DefaultCellStyle = DataGridViewCellStyle14
        Me.AeC_GRID応力度結果.Enabled = False
        Me.AeC_GRID応力度結果.Location = New System.Drawing.Point(9, 47)
        Me.AeC_GRID応力度結果.Name = "AeC_GRID応力度結果"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID応力度結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.AeC_GRID応力度結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID応力度結果.RowTemplate.Height = 18
        Me.AeC_GRID応力度結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID応力度結果.ShowCellToolTips = False
        Me.AeC_GRID応力度結果.Size = New System.Drawing.Size(332, 191)
        Me.AeC_GRID応力度結果.TabIndex = 519
        '
        'TabPage詳細2
        '
        Me.TabPage詳細2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage詳細2.Controls.Add(Me.Panel支持力)
        Me.TabPage詳細2.Controls.Add(Me.Panel杭頭部)
        Me.TabPage詳細2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage詳細2.Name = "TabPage詳細2"
        Me.TabPage詳細2.Size = New System.Drawing.Size(849, 592)
        Me.TabPage詳細2.TabIndex = 2
        Me.TabPage詳細2.Text = "詳細2"
        '
        'Panel支持力
        '
        Me.Panel支持力.Controls.Add(Me.Panel24)
        Me.Panel支持力.Controls.Add(Me.Panel25)
        Me.Panel支持力.Controls.Add(Me.Panel29)
        Me.Panel支持力.Controls.Add(Me.Panel33)
        Me.Panel支持力.Controls.Add(Me.Panel38)
        Me.Panel支持力.Controls.Add(Me.Panel39)
        Me.Panel支持力.Controls.Add(Me.Panel49)
        Me.Panel支持力.Controls.Add(Me.AeC_GRID杭基礎支持力結果)
        Me.Panel支持力.Location = New System.Drawing.Point(6, 8)
        Me.Panel支持力.Name = "Panel支持力"
        Me.Panel支持力.Size = New System.Drawing.Size(298, 387)
        Me.Panel支持力.TabIndex = 525
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label28)
        Me.Panel24.Location = New System.Drawing.Point(160, 22)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(34, 20)
        Me.Panel24.TabIndex = 530
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(2, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "符号"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label29)
        Me.Panel25.Location = New System.Drawing.Point(52, 22)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(50, 20)
        Me.Panel25.TabIndex = 531
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "状態"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.LblSJVCal)
        Me.Panel29.Location = New System.Drawing.Point(101, 22)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(60, 20)
        Me.Panel29.TabIndex = 527
        '
        'LblSJVCal
        '
        Me.LblSJVCal.Location = New System.Drawing.Point(3, 3)
        Me.LblSJVCal.Name = "LblSJVCal"
        Me.LblSJVCal.Size = New System.Drawing.Size(52, 12)
        Me.LblSJVCal.TabIndex = 3
        Me.LblSJVCal.Text = "Ra"
        Me.LblSJVCal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label35)
        Me.Panel33.Location = New System.Drawing.Point(3, 22)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(50, 20)
        Me.Panel33.TabIndex = 525
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "列"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.LblSJVKyo)
        Me.Panel38.Location = New System.Drawing.Point(193, 22)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(60, 20)
        Me.Panel38.TabIndex = 528
        '
        'LblSJVKyo
        '
        Me.LblSJVKyo.AutoSize = True
        Me.LblSJVKyo.Location = New System.Drawing.Point(21, 3)
        Me.LblSJVKyo.Name = "LblSJVKyo"
        Me.LblSJVKyo.Size = New System.Drawing.Size(13, 12)
        Me.LblSJVKyo.TabIndex = 3
        Me.LblSJVKyo.Text = "R"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label37)
        Me.Panel39.Location = New System.Drawing.Point(252, 22)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(34, 20)
        Me.Panel39.TabIndex = 529
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "判定"
        '
        'AeC_GRID杭基礎支持力結果
        '
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭基礎支持力結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭基礎支持力結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭基礎支持力結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_EnterFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_GridName = ""
        Me.AeC_GRID杭基礎支持力結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭基礎支持力結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭基礎支持力結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭基礎支持力結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_LineMenuFlag = False
        Me.AeC_GRID杭基礎支持力結果.AEC_LineNoFlag = False
        Me.AeC_GRID杭基礎支持力結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_RowCount = 0
        Me.AeC_GRID杭基礎支持力結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭基礎支持力結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭基礎支持力結果.AllowUserToAddRows = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToDeleteRows = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToResizeColumns = False
        Me.AeC_GRID杭基礎支持力結果.AllowUserToResizeRows = False
        Me.AeC_GRID杭基礎支持力結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭基礎支持力結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.AeC_GRID杭基礎支持力結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭基礎支持力結果.DefaultCellStyle = DataGridViewCellStyle17
        Me.AeC_GRID杭基礎支持力結果.Enabled = False
        Me.AeC_GRID杭基礎支持力結果.Location = New System.Drawing.Point(3, 40)
        Me.AeC_GRID杭基礎支持力結果.Name = "AeC_GRID杭基礎支持力結果"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭基礎支持力結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.AeC_GRID杭基礎支持力結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭基礎支持力結果.RowTemplate.Height = 18
        Me.AeC_GRID杭基礎支持力結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID杭基礎支持力結果.ShowCellToolTips = False
        Me.AeC_GRID杭基礎支持力結果.Size = New System.Drawing.Size(231, 58)
        Me.AeC_GRID杭基礎支持力結果.TabIndex = 524
        '
        'Panel杭頭部
        '
        Me.Panel杭頭部.Controls.Add(Me.Panel51)
        Me.Panel杭頭部.Controls.Add(Me.Panel48)
        Me.Panel杭頭部.Controls.Add(Me.Panel46)
        Me.Panel杭頭部.Controls.Add(Me.Panel47)
        Me.Panel杭頭部.Controls.Add(Me.Panel50)
        Me.Panel杭頭部.Controls.Add(Me.Panel56)
        Me.Panel杭頭部.Controls.Add(Me.AeC_GRID杭頭部結果)
        Me.Panel杭頭部.Location = New System.Drawing.Point(323, 8)
        Me.Panel杭頭部.Name = "Panel杭頭部"
        Me.Panel杭頭部.Size = New System.Drawing.Size(334, 387)
        Me.Panel杭頭部.TabIndex = 528
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label50)
        Me.Panel51.Location = New System.Drawing.Point(259, 22)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(70, 20)
        Me.Panel51.TabIndex = 542
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 12)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "水平押抜"
        Me.ToolTip1.SetToolTip(Me.Label50, "水平方向の押抜せん断の検討")
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label48)
        Me.Panel48.Location = New System.Drawing.Point(190, 22)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(70, 20)
        Me.Panel48.TabIndex = 541
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(1, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 12)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "杭頭ﾓｰﾒﾝﾄ"
        Me.ToolTip1.SetToolTip(Me.Label48, "杭頭モーメントに対する検討")
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label46)
        Me.Panel46.Location = New System.Drawing.Point(121, 22)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(70, 20)
        Me.Panel46.TabIndex = 540
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "軸方向力"
        Me.ToolTip1.SetToolTip(Me.Label46, "軸方向力に対する検討")
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label47)
        Me.Panel47.Location = New System.Drawing.Point(52, 22)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(70, 20)
        Me.Panel47.TabIndex = 538
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(1, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "押抜／引抜"
        Me.ToolTip1.SetToolTip(Me.Label47, "押抜／引抜せん断の検討")
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label49)
        Me.Panel50.Location = New System.Drawing.Point(3, 22)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(50, 20)
        Me.Panel50.TabIndex = 533
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(16, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "列"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label52)
        Me.Panel56.Location = New System.Drawing.Point(3, 3)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(326, 20)
        Me.Panel56.TabIndex = 532
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(41, 12)
        Me.Label52.TabIndex = 3
        Me.Label52.Text = "杭頭部"
        '
        'AeC_GRID杭頭部結果
        '
        Me.AeC_GRID杭頭部結果.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭頭部結果.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭頭部結果.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID杭頭部結果.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID杭頭部結果.AEC_Cell_TxtEditFlg = True
        Me.AeC_GRID杭頭部結果.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭頭部結果.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭頭部結果.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭頭部結果.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭頭部結果.AEC_EnterFlg = False
        Me.AeC_GRID杭頭部結果.AEC_GridName = ""
        Me.AeC_GRID杭頭部結果.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭頭部結果.AEC_Gyo_Nmax = 0
        Me.AeC_GRID杭頭部結果.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭頭部結果.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭頭部結果.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭頭部結果.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭頭部結果.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭頭部結果.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭頭部結果.AEC_LineMenuFlag = False
        Me.AeC_GRID杭頭部結果.AEC_LineNoFlag = False
        Me.AeC_GRID杭頭部結果.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭頭部結果.AEC_RowCount = 0
        Me.AeC_GRID杭頭部結果.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭頭部結果.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭頭部結果.AllowUserToAddRows = False
        Me.AeC_GRID杭頭部結果.AllowUserToDeleteRows = False
        Me.AeC_GRID杭頭部結果.AllowUserToResizeColumns = False
        Me.AeC_GRID杭頭部結果.AllowUserToResizeRows = False
        Me.AeC_GRID杭頭部結果.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部結果.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.AeC_GRID杭頭部結果.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭頭部結果.DefaultCellStyle = DataGridViewCellStyle20
        Me.AeC_GRID杭頭部結果.Enabled = False
        Me.AeC_GRID杭頭部結果.Location = New System.Drawing.Point(3, 40)
        Me.AeC_GRID杭頭部結果.Name = "AeC_GRID杭頭部結果"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部結果.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.AeC_GRID杭頭部結果.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭頭部結果.RowTemplate.Height = 18
        Me.AeC_GRID杭頭部結果.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID杭頭部結果.ShowCellToolTips = False
        Me.AeC_GRID杭頭部結果.Size = New System.Drawing.Size(326, 58)
        Me.AeC_GRID杭頭部結果.TabIndex = 539
        '
        'frm結果表示杭式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 644)
        Me.Controls.Add(Me.TabControl計算結果杭式)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm結果表示杭式"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Pnl_Dmy0801.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panelコンパネ.ResumeLayout(False)
        Me.Panelコンパネ.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.TabControl計算結果杭式.ResumeLayout(False)
        Me.TabPage一覧.ResumeLayout(False)
        Me.Panel負の周面摩擦.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel式0_5.ResumeLayout(False)
        Me.Panel式0_5.PerformLayout()
        Me.Panel式1_5.ResumeLayout(False)
        Me.Panel式1_5.PerformLayout()
        Me.Panel式0_4.ResumeLayout(False)
        Me.Panel式0_4.PerformLayout()
        Me.Panel式1.ResumeLayout(False)
        Me.Panel式1.PerformLayout()
        Me.Panel式2.ResumeLayout(False)
        Me.Panel式2.PerformLayout()
        Me.Panel式1_4.ResumeLayout(False)
        Me.Panel式1_4.PerformLayout()
        Me.Panel式0_3.ResumeLayout(False)
        Me.Panel式0_3.PerformLayout()
        Me.Panel式1_3.ResumeLayout(False)
        Me.Panel式1_3.PerformLayout()
        Me.Panel式0_2.ResumeLayout(False)
        Me.Panel式0_2.PerformLayout()
        Me.Panel式1_2.ResumeLayout(False)
        Me.Panel式1_2.PerformLayout()
        Me.Panel式0_1.ResumeLayout(False)
        Me.Panel式0_1.PerformLayout()
        Me.Panel式1_1.ResumeLayout(False)
        Me.Panel式1_1.PerformLayout()
        Me.Panel式0_0.ResumeLayout(False)
        Me.Panel式0_0.PerformLayout()
        Me.Panel式1_0.ResumeLayout(False)
        Me.Panel式1_0.PerformLayout()
        Me.PanelName5.ResumeLayout(False)
        Me.PanelName5.PerformLayout()
        Me.PanelName4.ResumeLayout(False)
        Me.PanelName4.PerformLayout()
        Me.PanelName3.ResumeLayout(False)
        Me.PanelName3.PerformLayout()
        Me.PanelName2.ResumeLayout(False)
        Me.PanelName2.PerformLayout()
        Me.PanelName1.ResumeLayout(False)
        Me.PanelName1.PerformLayout()
        Me.PanelName0.ResumeLayout(False)
        Me.PanelName0.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.PanelRa.ResumeLayout(False)
        Me.PanelRa.PerformLayout()
        Me.PanelR5.ResumeLayout(False)
        Me.PanelR5.PerformLayout()
        Me.PanelR4.ResumeLayout(False)
        Me.PanelR4.PerformLayout()
        Me.PanelR3.ResumeLayout(False)
        Me.PanelR3.PerformLayout()
        Me.PanelR2.ResumeLayout(False)
        Me.PanelR2.PerformLayout()
        Me.PanelR1.ResumeLayout(False)
        Me.PanelR1.PerformLayout()
        Me.PanelR0.ResumeLayout(False)
        Me.PanelR0.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        CType(Me.AeC_GRID負の周面摩擦結果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        CType(Me.AeC_GRID結果一覧杭基礎, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage詳細1.ResumeLayout(False)
        Me.PanelMmax1_2.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        CType(Me.AeC_GRIDMmax1_2結果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.AeC_GRID根入れ結果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID応力度結果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage詳細2.ResumeLayout(False)
        Me.Panel支持力.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        CType(Me.AeC_GRID杭基礎支持力結果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel杭頭部.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        CType(Me.AeC_GRID杭頭部結果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
