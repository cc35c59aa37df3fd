Partial Class frmBishop出力
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBishop出力))
        Me.BtnWriteBishopData = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.TxtK0 = New System.Windows.Forms.TextBox()
        Me.TxtC00 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaSu0 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaSi0 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaHo0 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtFai0 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtSuteTop0 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSuteBtm0 = New System.Windows.Forms.TextBox()
        Me.TxtNoriB0 = New System.Windows.Forms.TextBox()
        Me.TxtNoriKo0 = New System.Windows.Forms.TextBox()
        Me.TxtNeBlkB0 = New System.Windows.Forms.TextBox()
        Me.TxtNeBlkH0 = New System.Windows.Forms.TextBox()
        Me.TxtNeGanma = New System.Windows.Forms.TextBox()
        Me.TxtNeBlkH1 = New System.Windows.Forms.TextBox()
        Me.TxtNeBlkB1 = New System.Windows.Forms.TextBox()
        Me.TxtNoriB1 = New System.Windows.Forms.TextBox()
        Me.TxtSuteBtm1 = New System.Windows.Forms.TextBox()
        Me.TxtSuteTop1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtNoriKo1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtK1 = New System.Windows.Forms.TextBox()
        Me.TxtC01 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaSu1 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaSi1 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaHo1 = New System.Windows.Forms.TextBox()
        Me.TxtFai1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTeimenLv = New System.Windows.Forms.Label()
        Me.PanelBishop = New System.Windows.Forms.Panel()
        Me.Panel名称_B = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PanelNo1_B = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PanelH_B = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GardeniaGRID_Bishop = New WindowsApplication1.AEC_GRID()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelBishop.SuspendLayout()
        Me.Panel名称_B.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.PanelNo1_B.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelH_B.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.GardeniaGRID_Bishop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnWriteBishopData
        '
        Me.BtnWriteBishopData.Location = New System.Drawing.Point(687, 512)
        Me.BtnWriteBishopData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnWriteBishopData.Name = "BtnWriteBishopData"
        Me.BtnWriteBishopData.Size = New System.Drawing.Size(235, 55)
        Me.BtnWriteBishopData.TabIndex = 3
        Me.BtnWriteBishopData.Text = "斜面安定検討６用Bishopデータ(SDW)作成"
        Me.ToolTip1.SetToolTip(Me.BtnWriteBishopData, "入力データを保存し、Bishopデータ作成を行います")
        Me.BtnWriteBishopData.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.AutoSize = True
        Me.BtnOK.Location = New System.Drawing.Point(687, 574)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(113, 31)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.BtnOK, "ウィンドウを閉じます。Bishopデータ作成行なっていない場合はデータは保存されません")
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'TxtK0
        '
        Me.TxtK0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtK0.Location = New System.Drawing.Point(217, 184)
        Me.TxtK0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtK0.Name = "TxtK0"
        Me.TxtK0.Size = New System.Drawing.Size(89, 22)
        Me.TxtK0.TabIndex = 10
        '
        'TxtC00
        '
        Me.TxtC00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtC00.Location = New System.Drawing.Point(217, 154)
        Me.TxtC00.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtC00.Name = "TxtC00"
        Me.TxtC00.Size = New System.Drawing.Size(89, 22)
        Me.TxtC00.TabIndex = 8
        '
        'TxtGanmaSu0
        '
        Me.TxtGanmaSu0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaSu0.Location = New System.Drawing.Point(217, 124)
        Me.TxtGanmaSu0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaSu0.Name = "TxtGanmaSu0"
        Me.TxtGanmaSu0.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaSu0.TabIndex = 6
        '
        'TxtGanmaSi0
        '
        Me.TxtGanmaSi0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaSi0.Location = New System.Drawing.Point(217, 94)
        Me.TxtGanmaSi0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaSi0.Name = "TxtGanmaSi0"
        Me.TxtGanmaSi0.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaSi0.TabIndex = 4
        '
        'TxtGanmaHo0
        '
        Me.TxtGanmaHo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaHo0.Location = New System.Drawing.Point(217, 64)
        Me.TxtGanmaHo0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaHo0.Name = "TxtGanmaHo0"
        Me.TxtGanmaHo0.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaHo0.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 188)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 15)
        Me.Label11.TabIndex = 507
        Me.Label11.Text = "粘着力勾配K(kN/m2)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 158)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(154, 15)
        Me.Label12.TabIndex = 506
        Me.Label12.Text = "基準粘着力C0(kN/m2)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 128)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 15)
        Me.Label13.TabIndex = 505
        Me.Label13.Text = "γ (水中)(KN/m3)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 98)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 15)
        Me.Label14.TabIndex = 504
        Me.Label14.Text = "γ (湿潤)(kN/m3)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 68)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 15)
        Me.Label15.TabIndex = 503
        Me.Label15.Text = "γ (飽和)(kN/m3)"
        '
        'TxtFai0
        '
        Me.TxtFai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFai0.Location = New System.Drawing.Point(217, 34)
        Me.TxtFai0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFai0.Name = "TxtFai0"
        Me.TxtFai0.Size = New System.Drawing.Size(89, 22)
        Me.TxtFai0.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 38)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 15)
        Me.Label17.TabIndex = 500
        Me.Label17.Text = "内部摩擦角φ(度)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 15)
        Me.Label1.TabIndex = 482
        Me.Label1.Text = "堤体設置高(m)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 15)
        Me.Label2.TabIndex = 484
        Me.Label2.Text = "捨石天端高(m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(227, 19)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 485
        Me.Label3.Text = "海側"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Chocolate
        Me.Label4.Location = New System.Drawing.Point(325, 19)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.TabIndex = 486
        Me.Label4.Text = "陸側"
        '
        'TxtSuteTop0
        '
        Me.TxtSuteTop0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSuteTop0.Location = New System.Drawing.Point(217, 39)
        Me.TxtSuteTop0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSuteTop0.Name = "TxtSuteTop0"
        Me.TxtSuteTop0.Size = New System.Drawing.Size(89, 22)
        Me.TxtSuteTop0.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TxtSuteTop0, "被覆石を考慮する場合、「マウンド天端+被覆石厚さ」の標高を入力してください")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 15)
        Me.Label5.TabIndex = 489
        Me.Label5.Text = "捨石下端高(m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 102)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 15)
        Me.Label6.TabIndex = 490
        Me.Label6.Text = "法肩幅(m)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 132)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 491
        Me.Label7.Text = "捨石法勾配"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 162)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 15)
        Me.Label8.TabIndex = 492
        Me.Label8.Text = "根固ブロックB(m)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 192)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 15)
        Me.Label9.TabIndex = 493
        Me.Label9.Text = "根固ブロックH(m)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 222)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(187, 15)
        Me.Label10.TabIndex = 494
        Me.Label10.Text = "根固ブロックγ(水上)(kN/m3)"
        '
        'TxtSuteBtm0
        '
        Me.TxtSuteBtm0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSuteBtm0.Location = New System.Drawing.Point(217, 69)
        Me.TxtSuteBtm0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSuteBtm0.Name = "TxtSuteBtm0"
        Me.TxtSuteBtm0.Size = New System.Drawing.Size(89, 22)
        Me.TxtSuteBtm0.TabIndex = 2
        '
        'TxtNoriB0
        '
        Me.TxtNoriB0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNoriB0.Location = New System.Drawing.Point(217, 99)
        Me.TxtNoriB0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNoriB0.Name = "TxtNoriB0"
        Me.TxtNoriB0.Size = New System.Drawing.Size(89, 22)
        Me.TxtNoriB0.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtNoriB0, "根固ブロックを考慮する場合、根固ブロック幅を含めない長さを入力して下さい")
        '
        'TxtNoriKo0
        '
        Me.TxtNoriKo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNoriKo0.Location = New System.Drawing.Point(246, 129)
        Me.TxtNoriKo0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNoriKo0.Name = "TxtNoriKo0"
        Me.TxtNoriKo0.Size = New System.Drawing.Size(59, 22)
        Me.TxtNoriKo0.TabIndex = 6
        Me.TxtNoriKo0.Text = "5.555"
        '
        'TxtNeBlkB0
        '
        Me.TxtNeBlkB0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeBlkB0.Location = New System.Drawing.Point(217, 159)
        Me.TxtNeBlkB0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNeBlkB0.Name = "TxtNeBlkB0"
        Me.TxtNeBlkB0.Size = New System.Drawing.Size(89, 22)
        Me.TxtNeBlkB0.TabIndex = 8
        '
        'TxtNeBlkH0
        '
        Me.TxtNeBlkH0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeBlkH0.Location = New System.Drawing.Point(217, 189)
        Me.TxtNeBlkH0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNeBlkH0.Name = "TxtNeBlkH0"
        Me.TxtNeBlkH0.Size = New System.Drawing.Size(89, 22)
        Me.TxtNeBlkH0.TabIndex = 10
        '
        'TxtNeGanma
        '
        Me.TxtNeGanma.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeGanma.Location = New System.Drawing.Point(217, 219)
        Me.TxtNeGanma.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNeGanma.Name = "TxtNeGanma"
        Me.TxtNeGanma.Size = New System.Drawing.Size(188, 22)
        Me.TxtNeGanma.TabIndex = 12
        '
        'TxtNeBlkH1
        '
        Me.TxtNeBlkH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeBlkH1.Location = New System.Drawing.Point(316, 189)
        Me.TxtNeBlkH1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNeBlkH1.Name = "TxtNeBlkH1"
        Me.TxtNeBlkH1.Size = New System.Drawing.Size(89, 22)
        Me.TxtNeBlkH1.TabIndex = 11
        '
        'TxtNeBlkB1
        '
        Me.TxtNeBlkB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNeBlkB1.Location = New System.Drawing.Point(316, 159)
        Me.TxtNeBlkB1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNeBlkB1.Name = "TxtNeBlkB1"
        Me.TxtNeBlkB1.Size = New System.Drawing.Size(89, 22)
        Me.TxtNeBlkB1.TabIndex = 9
        '
        'TxtNoriB1
        '
        Me.TxtNoriB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNoriB1.Location = New System.Drawing.Point(316, 99)
        Me.TxtNoriB1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNoriB1.Name = "TxtNoriB1"
        Me.TxtNoriB1.Size = New System.Drawing.Size(89, 22)
        Me.TxtNoriB1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TxtNoriB1, "根固ブロックを考慮する場合、根固ブロック幅を含めない長さを入力して下さい")
        '
        'TxtSuteBtm1
        '
        Me.TxtSuteBtm1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSuteBtm1.Location = New System.Drawing.Point(316, 69)
        Me.TxtSuteBtm1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSuteBtm1.Name = "TxtSuteBtm1"
        Me.TxtSuteBtm1.Size = New System.Drawing.Size(89, 22)
        Me.TxtSuteBtm1.TabIndex = 3
        '
        'TxtSuteTop1
        '
        Me.TxtSuteTop1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSuteTop1.Location = New System.Drawing.Point(316, 39)
        Me.TxtSuteTop1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtSuteTop1.Name = "TxtSuteTop1"
        Me.TxtSuteTop1.Size = New System.Drawing.Size(89, 22)
        Me.TxtSuteTop1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtSuteTop1, "被覆石を考慮する場合、「マウンド天端+被覆石厚さ」の標高を入力してください")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(215, 132)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 15)
        Me.Label18.TabIndex = 507
        Me.Label18.Text = "1："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(313, 132)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 15)
        Me.Label19.TabIndex = 509
        Me.Label19.Text = "1："
        '
        'TxtNoriKo1
        '
        Me.TxtNoriKo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtNoriKo1.Location = New System.Drawing.Point(344, 129)
        Me.TxtNoriKo1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNoriKo1.Name = "TxtNoriKo1"
        Me.TxtNoriKo1.Size = New System.Drawing.Size(61, 22)
        Me.TxtNoriKo1.TabIndex = 7
        Me.TxtNoriKo1.Text = "5.555"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(215, 15)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 15)
        Me.Label16.TabIndex = 513
        Me.Label16.Text = "基礎捨石"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(313, 15)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 15)
        Me.Label20.TabIndex = 520
        Me.Label20.Text = "支持層"
        '
        'TxtK1
        '
        Me.TxtK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtK1.Location = New System.Drawing.Point(316, 184)
        Me.TxtK1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtK1.Name = "TxtK1"
        Me.TxtK1.Size = New System.Drawing.Size(89, 22)
        Me.TxtK1.TabIndex = 11
        '
        'TxtC01
        '
        Me.TxtC01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtC01.Location = New System.Drawing.Point(316, 154)
        Me.TxtC01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtC01.Name = "TxtC01"
        Me.TxtC01.Size = New System.Drawing.Size(89, 22)
        Me.TxtC01.TabIndex = 9
        '
        'TxtGanmaSu1
        '
        Me.TxtGanmaSu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaSu1.Location = New System.Drawing.Point(316, 124)
        Me.TxtGanmaSu1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaSu1.Name = "TxtGanmaSu1"
        Me.TxtGanmaSu1.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaSu1.TabIndex = 7
        '
        'TxtGanmaSi1
        '
        Me.TxtGanmaSi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaSi1.Location = New System.Drawing.Point(316, 94)
        Me.TxtGanmaSi1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaSi1.Name = "TxtGanmaSi1"
        Me.TxtGanmaSi1.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaSi1.TabIndex = 5
        '
        'TxtGanmaHo1
        '
        Me.TxtGanmaHo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtGanmaHo1.Location = New System.Drawing.Point(316, 64)
        Me.TxtGanmaHo1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtGanmaHo1.Name = "TxtGanmaHo1"
        Me.TxtGanmaHo1.Size = New System.Drawing.Size(89, 22)
        Me.TxtGanmaHo1.TabIndex = 3
        '
        'TxtFai1
        '
        Me.TxtFai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFai1.Location = New System.Drawing.Point(316, 34)
        Me.TxtFai1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFai1.Name = "TxtFai1"
        Me.TxtFai1.Size = New System.Drawing.Size(89, 22)
        Me.TxtFai1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TxtK1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.TxtC01)
        Me.Panel1.Controls.Add(Me.TxtFai0)
        Me.Panel1.Controls.Add(Me.TxtGanmaSu1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TxtGanmaSi1)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TxtGanmaHo1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TxtFai1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TxtK0)
        Me.Panel1.Controls.Add(Me.TxtGanmaHo0)
        Me.Panel1.Controls.Add(Me.TxtC00)
        Me.Panel1.Controls.Add(Me.TxtGanmaSi0)
        Me.Panel1.Controls.Add(Me.TxtGanmaSu0)
        Me.Panel1.Location = New System.Drawing.Point(503, 284)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 221)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.LblTeimenLv)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TxtNoriKo1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TxtNeBlkH1)
        Me.Panel2.Controls.Add(Me.TxtSuteTop0)
        Me.Panel2.Controls.Add(Me.TxtNeBlkB1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TxtNoriB1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.TxtSuteBtm1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TxtSuteTop1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.TxtNeGanma)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.TxtNeBlkH0)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.TxtNeBlkB0)
        Me.Panel2.Controls.Add(Me.TxtSuteBtm0)
        Me.Panel2.Controls.Add(Me.TxtNoriKo0)
        Me.Panel2.Controls.Add(Me.TxtNoriB0)
        Me.Panel2.Location = New System.Drawing.Point(503, 15)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(418, 257)
        Me.Panel2.TabIndex = 1
        '
        'LblTeimenLv
        '
        Me.LblTeimenLv.AutoSize = True
        Me.LblTeimenLv.Location = New System.Drawing.Point(133, 18)
        Me.LblTeimenLv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTeimenLv.Name = "LblTeimenLv"
        Me.LblTeimenLv.Size = New System.Drawing.Size(34, 15)
        Me.LblTeimenLv.TabIndex = 510
        Me.LblTeimenLv.Text = "0.00"
        '
        'PanelBishop
        '
        Me.PanelBishop.Controls.Add(Me.Panel名称_B)
        Me.PanelBishop.Controls.Add(Me.Panel72)
        Me.PanelBishop.Controls.Add(Me.Panel73)
        Me.PanelBishop.Controls.Add(Me.Panel74)
        Me.PanelBishop.Controls.Add(Me.Panel75)
        Me.PanelBishop.Controls.Add(Me.Panel76)
        Me.PanelBishop.Controls.Add(Me.Panel85)
        Me.PanelBishop.Controls.Add(Me.PanelNo1_B)
        Me.PanelBishop.Controls.Add(Me.Panel87)
        Me.PanelBishop.Controls.Add(Me.Panel88)
        Me.PanelBishop.Controls.Add(Me.Panel89)
        Me.PanelBishop.Controls.Add(Me.Panel38)
        Me.PanelBishop.Controls.Add(Me.Panel3)
        Me.PanelBishop.Controls.Add(Me.Panel4)
        Me.PanelBishop.Controls.Add(Me.PanelH_B)
        Me.PanelBishop.Controls.Add(Me.Panel5)
        Me.PanelBishop.Controls.Add(Me.GardeniaGRID_Bishop)
        Me.PanelBishop.Location = New System.Drawing.Point(16, 13)
        Me.PanelBishop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelBishop.Name = "PanelBishop"
        Me.PanelBishop.Size = New System.Drawing.Size(455, 290)
        Me.PanelBishop.TabIndex = 0
        '
        'Panel名称_B
        '
        Me.Panel名称_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel名称_B.Controls.Add(Me.Label65)
        Me.Panel名称_B.Location = New System.Drawing.Point(28, 26)
        Me.Panel名称_B.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel名称_B.Name = "Panel名称_B"
        Me.Panel名称_B.Size = New System.Drawing.Size(177, 24)
        Me.Panel名称_B.TabIndex = 476
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(69, 4)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(37, 15)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "名称"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label45)
        Me.Panel72.Location = New System.Drawing.Point(3, 187)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(26, 24)
        Me.Panel72.TabIndex = 472
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(11, 4)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(15, 15)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "7"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label47)
        Me.Panel73.Location = New System.Drawing.Point(3, 141)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(26, 24)
        Me.Panel73.TabIndex = 471
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(11, 4)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(15, 15)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "5"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label48)
        Me.Panel74.Location = New System.Drawing.Point(3, 233)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(26, 24)
        Me.Panel74.TabIndex = 473
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(11, 4)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 15)
        Me.Label48.TabIndex = 25
        Me.Label48.Text = "9"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label49)
        Me.Panel75.Location = New System.Drawing.Point(3, 118)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(26, 24)
        Me.Panel75.TabIndex = 470
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(11, 4)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(15, 15)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "4"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label50)
        Me.Panel76.Location = New System.Drawing.Point(3, 210)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(26, 24)
        Me.Panel76.TabIndex = 474
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(11, 4)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(15, 15)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "8"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label51)
        Me.Panel85.Location = New System.Drawing.Point(3, 164)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(26, 24)
        Me.Panel85.TabIndex = 467
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(11, 4)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(15, 15)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "6"
        '
        'PanelNo1_B
        '
        Me.PanelNo1_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo1_B.Controls.Add(Me.Label52)
        Me.PanelNo1_B.Location = New System.Drawing.Point(3, 49)
        Me.PanelNo1_B.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelNo1_B.Name = "PanelNo1_B"
        Me.PanelNo1_B.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo1_B.TabIndex = 466
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(11, 4)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(15, 15)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "1"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label53)
        Me.Panel87.Location = New System.Drawing.Point(3, 256)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(26, 23)
        Me.Panel87.TabIndex = 475
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(3, 4)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(23, 15)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "10"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label54)
        Me.Panel88.Location = New System.Drawing.Point(3, 95)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(26, 24)
        Me.Panel88.TabIndex = 469
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(11, 4)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 15)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "3"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label55)
        Me.Panel89.Location = New System.Drawing.Point(3, 72)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(26, 24)
        Me.Panel89.TabIndex = 468
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(11, 4)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(15, 15)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "2"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label44)
        Me.Panel38.Location = New System.Drawing.Point(364, 26)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(80, 24)
        Me.Panel38.TabIndex = 464
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(17, 4)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(51, 15)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "2b' (m)"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(26, 47)
        Me.Panel3.TabIndex = 461
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(0, 16)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 15)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "No"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label43)
        Me.Panel4.Location = New System.Drawing.Point(284, 26)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(81, 24)
        Me.Panel4.TabIndex = 463
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 4)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 15)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "q (kN/m2)"
        '
        'PanelH_B
        '
        Me.PanelH_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH_B.Controls.Add(Me.Label46)
        Me.PanelH_B.Location = New System.Drawing.Point(204, 26)
        Me.PanelH_B.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelH_B.Name = "PanelH_B"
        Me.PanelH_B.Size = New System.Drawing.Size(81, 24)
        Me.PanelH_B.TabIndex = 460
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(7, 4)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(68, 15)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "H (kN/m)"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Location = New System.Drawing.Point(28, 3)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(416, 24)
        Me.Panel5.TabIndex = 456
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(27, 4)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(328, 15)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "ビショップ法で用いる水平力H、上載荷重q、載荷幅2b'"
        '
        'GardeniaGRID_Bishop
        '
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_Col_Flg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_EditFlg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_MAX_Value = 0
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_MIN_Value = 0
        Me.GardeniaGRID_Bishop.GARDENIA_Cell_TxtEditFlg = True
        Me.GardeniaGRID_Bishop.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GardeniaGRID_Bishop.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GardeniaGRID_Bishop.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GardeniaGRID_Bishop.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_EnterFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_GridName = ""
        Me.GardeniaGRID_Bishop.GARDENIA_Gyo_CFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_Gyo_Nmax = 0
        Me.GardeniaGRID_Bishop.GARDENIA_HelpMsgCtl = Nothing
        Me.GardeniaGRID_Bishop.GARDENIA_HelpMsgFlag = False
        Me.GardeniaGRID_Bishop.Gardenia_Img_Click_Flg = True
        Me.GardeniaGRID_Bishop.GARDENIA_Img_Enb_Change = 0
        Me.GardeniaGRID_Bishop.GARDENIA_KeyCmdDelFlg = False
        Me.GardeniaGRID_Bishop.GARDENIA_LeaveEv_Flg = 0
        Me.GardeniaGRID_Bishop.GARDENIA_LineMenuFlag = False
        Me.GardeniaGRID_Bishop.GARDENIA_LineNoFlag = False
        Me.GardeniaGRID_Bishop.GARDENIA_ReadOnly_Flg = False
        Me.GardeniaGRID_Bishop.GARDENIA_RowCount = 0
        Me.GardeniaGRID_Bishop.GARDENIA_SelectCellColor_Flg = False
        Me.GardeniaGRID_Bishop.GARDENIA_Txt_Enb_Change = 0
        Me.GardeniaGRID_Bishop.AllowUserToAddRows = False
        Me.GardeniaGRID_Bishop.AllowUserToDeleteRows = False
        Me.GardeniaGRID_Bishop.AllowUserToResizeColumns = False
        Me.GardeniaGRID_Bishop.AllowUserToResizeRows = False
        Me.GardeniaGRID_Bishop.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeniaGRID_Bishop.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GardeniaGRID_Bishop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GardeniaGRID_Bishop.DefaultCellStyle = DataGridViewCellStyle2
        Me.GardeniaGRID_Bishop.Enabled = False
        Me.GardeniaGRID_Bishop.Location = New System.Drawing.Point(27, 48)
        Me.GardeniaGRID_Bishop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GardeniaGRID_Bishop.Name = "GardeniaGRID_Bishop"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GardeniaGRID_Bishop.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GardeniaGRID_Bishop.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GardeniaGRID_Bishop.RowTemplate.Height = 18
        Me.GardeniaGRID_Bishop.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GardeniaGRID_Bishop.ShowCellToolTips = False
        Me.GardeniaGRID_Bishop.Size = New System.Drawing.Size(417, 231)
        Me.GardeniaGRID_Bishop.TabIndex = 454
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(8, 22)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(431, 15)
        Me.Label25.TabIndex = 486
        Me.Label25.Text = "水平力H、載荷重qは部分係数を考慮した設計用値を出力しています。"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(11, 44)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(361, 15)
        Me.Label27.TabIndex = 488
        Me.Label27.Text = "弊社システム「斜面安定検討６」側で適宜設定してください。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(16, 328)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(467, 70)
        Me.GroupBox1.TabIndex = 489
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "円弧中心領域について"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(11, 22)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(221, 15)
        Me.Label28.TabIndex = 488
        Me.Label28.Text = "円弧中心領域は設定していません。"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(16, 530)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(567, 70)
        Me.GroupBox2.TabIndex = 490
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "部分係数(H19港湾基準))について"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(8, 44)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(514, 15)
        Me.Label24.TabIndex = 489
        Me.Label24.Text = "「斜面安定検討６」側で水平力H、載荷重qの部分係数を設定する必要はありません。"
        '
        'BtnCancel
        '
        Me.BtnCancel.AutoSize = True
        Me.BtnCancel.Location = New System.Drawing.Point(808, 574)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(113, 31)
        Me.BtnCancel.TabIndex = 491
        Me.BtnCancel.Text = "キャンセル"
        Me.ToolTip1.SetToolTip(Me.BtnCancel, "ウィンドウを閉じます。Bishopデータ作成行なっていない場合はデータは保存されません")
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 623)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(937, 22)
        Me.StatusStrip1.TabIndex = 492
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Red
        Me.GroupBox3.Location = New System.Drawing.Point(16, 428)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(467, 70)
        Me.GroupBox3.TabIndex = 493
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "部分係数(H30港湾基準))について"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(8, 44)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(285, 15)
        Me.Label23.TabIndex = 489
        Me.Label23.Text = "「斜面安定検討６」側で適宜設定してください。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(8, 22)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(266, 15)
        Me.Label26.TabIndex = 486
        Me.Label26.Text = "γR、γS、mはすべて1.0で出力しています。"
        '
        'frmBishop出力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 645)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PanelBishop)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnWriteBishopData)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmBishop出力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bishopデータ(SDW)作成"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelBishop.ResumeLayout(False)
        Me.Panel名称_B.ResumeLayout(False)
        Me.Panel名称_B.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.PanelNo1_B.ResumeLayout(False)
        Me.PanelNo1_B.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PanelH_B.ResumeLayout(False)
        Me.PanelH_B.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.GardeniaGRID_Bishop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
