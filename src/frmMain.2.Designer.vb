Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioMaruSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioRadioMaruSw1 = New System.Windows.Forms.RadioButton()
        Me.Group安全率 = New System.Windows.Forms.GroupBox()
        Me.PanelTenCmb = New System.Windows.Forms.Panel()
        Me.cmbTen0 = New System.Windows.Forms.ComboBox()
        Me.cmbTen2 = New System.Windows.Forms.ComboBox()
        Me.cmbTen1 = New System.Windows.Forms.ComboBox()
        Me.TxtAnSN2 = New System.Windows.Forms.TextBox()
        Me.TxtAnSN1 = New System.Windows.Forms.TextBox()
        Me.TxtAnSN0 = New System.Windows.Forms.TextBox()
        Me.PanelTenTxt = New System.Windows.Forms.Panel()
        Me.TxtAnT1 = New System.Windows.Forms.TextBox()
        Me.TxtAnT0 = New System.Windows.Forms.TextBox()
        Me.TxtAnT2 = New System.Windows.Forms.TextBox()
        Me.chkTenH = New System.Windows.Forms.CheckBox()
        Me.TxtAnSS2 = New System.Windows.Forms.TextBox()
        Me.TxtAnK2 = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.TxtAnSS1 = New System.Windows.Forms.TextBox()
        Me.TxtAnK1 = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.TxtAnSS0 = New System.Windows.Forms.TextBox()
        Me.TxtAnK0 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Txt震度土圧 = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioTenSw2 = New System.Windows.Forms.RadioButton()
        Me.RadioTenSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioTenSw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioKatuSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioKatuSw0 = New System.Windows.Forms.RadioButton()
        Me.txtMyu = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新規作成NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.上書き保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.名前を付けて保存AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.帳票印刷PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.システムの終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設計条件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.検討ケースToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.壁体構成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.水位ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.外力諸元ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.杭条件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.矢板条件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.支持層ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.沈下によるデータ移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.計算CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.計算帳票作成ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.結果表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作説明HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.商品概説GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.よくあるご質問ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ライセンス認証ユーザーページToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新履歴の確認ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.最新バージョンの確認ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.起動時に最新バージョンをチェックToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButton壁体 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton外力 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton設計 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton検討ケース = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton水位 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton杭条件 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton矢板条件 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton支持 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl設計 = New System.Windows.Forms.TabControl()
        Me.TabPage共通 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.RadioBlockEnchoSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioBlockEnchoSw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3D = New System.Windows.Forms.GroupBox()
        Me.Label3D = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RadioButton3D = New System.Windows.Forms.RadioButton()
        Me.RadioButton2D = New System.Windows.Forms.RadioButton()
        Me.BtnOption共通 = New System.Windows.Forms.Button()
        Me.Pic基礎形状 = New System.Windows.Forms.PictureBox()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.ChkSijiSw2 = New System.Windows.Forms.CheckBox()
        Me.Radio矢板式 = New System.Windows.Forms.RadioButton()
        Me.ChkSijiSw1 = New System.Windows.Forms.CheckBox()
        Me.ChkSijiSw0 = New System.Windows.Forms.CheckBox()
        Me.Radio杭式 = New System.Windows.Forms.RadioButton()
        Me.Radio重力式 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxフレーム計算条件 = New System.Windows.Forms.GroupBox()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.txtBanatuForFrameValue = New System.Windows.Forms.TextBox()
        Me.RadioBanatuForFrameSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioBanatuForFrameSw0 = New System.Windows.Forms.RadioButton()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.GroupBox70 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtEc = New System.Windows.Forms.TextBox()
        Me.Check仮想固定点法Sw = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioBubunH30 = New System.Windows.Forms.RadioButton()
        Me.RadioBubunH19 = New System.Windows.Forms.RadioButton()
        Me.RadioAnzen = New System.Windows.Forms.RadioButton()
        Me.TxtGName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage重力式 = New System.Windows.Forms.TabPage()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox74 = New System.Windows.Forms.GroupBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Btn部分係数詳細重力H30 = New System.Windows.Forms.Button()
        Me.Groupe0Sw = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Chke0Sw = New System.Windows.Forms.CheckBox()
        Me.Group部分係数 = New System.Windows.Forms.GroupBox()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.TxtGanmaR12 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaR11 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaR10 = New System.Windows.Forms.TextBox()
        Me.TxtGanmaR02 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtGanmaR01 = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.TxtGanmaR00 = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Btn部分係数詳細重力H19 = New System.Windows.Forms.Button()
        Me.Groupビショップ用出力 = New System.Windows.Forms.GroupBox()
        Me.RadioBishopOutSw1 = New System.Windows.Forms.RadioButton()
        Me.RadioBishopOutSw0 = New System.Windows.Forms.RadioButton()
        Me.BtnH1 = New System.Windows.Forms.Button()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label662 = New System.Windows.Forms.Label()
        Me.Label663 = New System.Windows.Forms.Label()
        Me.TxtTansi2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtTansi1 = New System.Windows.Forms.TextBox()
        Me.TxtTansi0 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioNenseiDo = New System.Windows.Forms.RadioButton()
        Me.RadioSasituDo = New System.Windows.Forms.RadioButton()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.TabPage杭式 = New System.Windows.Forms.TabPage()
        Me.GroupBox2鋼管式矢板式上部工用インポート出力 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioKExportSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioKExportSw1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox杭式部分係数 = New System.Windows.Forms.GroupBox()
        Me.Btn部分係数詳細H30杭式 = New System.Windows.Forms.Button()
        Me.Btn部分係数詳細H19杭式 = New System.Windows.Forms.Button()
        Me.GroupBox杭式杭先端支持条件ガイド = New System.Windows.Forms.GroupBox()
        Me.GroupBox部分係数杭式用ガイド = New System.Windows.Forms.GroupBox()
        Me.GroupBox外力算定時の検討点 = New System.Windows.Forms.GroupBox()
        Me.RadioKPPtn0 = New System.Windows.Forms.RadioButton()
        Me.RadioKPPtn1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox杭頭結合条件 = New System.Windows.Forms.GroupBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Label537 = New System.Windows.Forms.Label()
        Me.Radio杭頭比較Sw1 = New System.Windows.Forms.RadioButton()
        Me.Radio杭頭比較Sw0 = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxコンクリート = New System.Windows.Forms.GroupBox()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.RadioZcaLimitSw0 = New System.Windows.Forms.RadioButton()
        Me.TxtZcaLimit = New System.Windows.Forms.TextBox()
        Me.Label449 = New System.Windows.Forms.Label()
        Me.RadioZcaLimitSw1 = New System.Windows.Forms.RadioButton()
        Me.Label480 = New System.Windows.Forms.Label()
        Me.Txtfck = New System.Windows.Forms.TextBox()
        Me.chk杭頭部RootSw = New System.Windows.Forms.CheckBox()
        Me.GroupBox鉄筋 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtZsa = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txtfuk = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Txtfyk = New System.Windows.Forms.TextBox()
        Me.GroupBox杭式安全率 = New System.Windows.Forms.GroupBox()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.TxtKuiAnsiji021 = New System.Windows.Forms.TextBox()
        Me.TxtKuiAnsiji011 = New System.Windows.Forms.TextBox()
        Me.Label488 = New System.Windows.Forms.Label()
        Me.TxtKuiAnsiji120 = New System.Windows.Forms.TextBox()
        Me.TxtKuiAnsiji020 = New System.Windows.Forms.TextBox()
        Me.Label434 = New System.Windows.Forms.Label()
        Me.TxtKuiAnsiji110 = New System.Windows.Forms.TextBox()
        Me.TxtKuiAnsiji010 = New System.Windows.Forms.TextBox()
        Me.Label435 = New System.Windows.Forms.Label()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.Label439 = New System.Windows.Forms.Label()
        Me.TxtKuiAnsiji100 = New System.Windows.Forms.TextBox()
        Me.TxtKuiAnsiji000 = New System.Windows.Forms.TextBox()
        Me.Label438 = New System.Windows.Forms.Label()
        Me.GroupBox許容変位量 = New System.Windows.Forms.GroupBox()
        Me.txt変位2 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.txt変位1 = New System.Windows.Forms.TextBox()
        Me.txt変位0 = New System.Windows.Forms.TextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.GroupBox杭列数 = New System.Windows.Forms.GroupBox()
        Me.Radio6列 = New System.Windows.Forms.RadioButton()
        Me.Radio5列 = New System.Windows.Forms.RadioButton()
        Me.Radio4列 = New System.Windows.Forms.RadioButton()
        Me.Radio3列 = New System.Windows.Forms.RadioButton()
        Me.Radio2列 = New System.Windows.Forms.RadioButton()
        Me.Radio1列 = New System.Windows.Forms.RadioButton()
        Me.GroupBox計算方法 = New System.Windows.Forms.GroupBox()
        Me.RadioS型地盤 = New System.Windows.Forms.RadioButton()
        Me.RadioC型地盤 = New System.Windows.Forms.RadioButton()
        Me.Radioチャンの方法 = New System.Windows.Forms.RadioButton()
        Me.Radioフレーム計算 = New System.Windows.Forms.RadioButton()
        Me.Radio変位法 = New System.Windows.Forms.RadioButton()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.RadioH形鋼杭 = New System.Windows.Forms.RadioButton()
        Me.Radio鋼管杭 = New System.Windows.Forms.RadioButton()
        Me.GroupBox杭先端支持条件 = New System.Windows.Forms.GroupBox()
        Me.GroupBox杭先端支持条件変位法 = New System.Windows.Forms.GroupBox()
        Me.Radio先端変位2 = New System.Windows.Forms.RadioButton()
        Me.Radio先端変位1 = New System.Windows.Forms.RadioButton()
        Me.Radio先端変位0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox杭先端支持条件フレーム計算 = New System.Windows.Forms.GroupBox()
        Me.Label615 = New System.Windows.Forms.Label()
        Me.Radio先端フレーム1 = New System.Windows.Forms.RadioButton()
        Me.Radio先端フレーム0 = New System.Windows.Forms.RadioButton()
        Me.TabPage矢板式 = New System.Windows.Forms.TabPage()
        Me.GroupBox矢板式杭先端支持条件ガイド = New System.Windows.Forms.GroupBox()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.TxtYaitaAnsiji021 = New System.Windows.Forms.TextBox()
        Me.TxtYaitaAnsiji011 = New System.Windows.Forms.TextBox()
        Me.Label678 = New System.Windows.Forms.Label()
        Me.TxtYaitaAnsiji120 = New System.Windows.Forms.TextBox()
        Me.TxtYaitaAnsiji020 = New System.Windows.Forms.TextBox()
        Me.Label679 = New System.Windows.Forms.Label()
        Me.TxtYaitaAnsiji110 = New System.Windows.Forms.TextBox()
        Me.TxtYaitaAnsiji010 = New System.Windows.Forms.TextBox()
        Me.Label680 = New System.Windows.Forms.Label()
        Me.Label681 = New System.Windows.Forms.Label()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.TxtYaitaAnsiji100 = New System.Windows.Forms.TextBox()
        Me.TxtYaitaAnsiji000 = New System.Windows.Forms.TextBox()
        Me.Label683 = New System.Windows.Forms.Label()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.GroupBox部分係数矢板式用ガイド = New System.Windows.Forms.GroupBox()
        Me.GroupBox84 = New System.Windows.Forms.GroupBox()
        Me.GroupBox83 = New System.Windows.Forms.GroupBox()
        Me.GroupBox82 = New System.Windows.Forms.GroupBox()
        Me.GroupBox81 = New System.Windows.Forms.GroupBox()
        Me.Label670 = New System.Windows.Forms.Label()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.Label629 = New System.Windows.Forms.Label()
        Me.Label531 = New System.Windows.Forms.Label()
        Me.Label530 = New System.Windows.Forms.Label()
        Me.TxtYanguK = New System.Windows.Forms.TextBox()
        Me.TxtKouFukuOu = New System.Windows.Forms.TextBox()
        Me.Label529 = New System.Windows.Forms.Label()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Label519 = New System.Windows.Forms.Label()
        Me.TxtKyoyouOu0 = New System.Windows.Forms.TextBox()
        Me.Label515 = New System.Windows.Forms.Label()
        Me.TxtKyoyouOu2 = New System.Windows.Forms.TextBox()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.TxtKyoyouOu1 = New System.Windows.Forms.TextBox()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.GroupBox80 = New System.Windows.Forms.GroupBox()
        Me.RadioZaiKou1 = New System.Windows.Forms.RadioButton()
        Me.RadioZaiKou0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox79 = New System.Windows.Forms.GroupBox()
        Me.RadioZaiHat2 = New System.Windows.Forms.RadioButton()
        Me.RadioZaiHat1 = New System.Windows.Forms.RadioButton()
        Me.RadioZaiHat0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox78 = New System.Windows.Forms.GroupBox()
        Me.RadioZaiUUU1 = New System.Windows.Forms.RadioButton()
        Me.RadioZaiUUU0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.RadioEltKokanInpt = New System.Windows.Forms.RadioButton()
        Me.RadioEltKoYaInpt = New System.Windows.Forms.RadioButton()
        Me.RadioEltKoYaCtlg = New System.Windows.Forms.RadioButton()
        Me.TabPage設計震度 = New System.Windows.Forms.TabPage()
        Me.Panel149 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label612 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label611 = New System.Windows.Forms.Label()
        Me.Label603 = New System.Windows.Forms.Label()
        Me.Label604 = New System.Windows.Forms.Label()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxCal_sw = New System.Windows.Forms.GroupBox()
        Me.RadioButtonSindoTsSw0 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSindoTsSw1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox設計震度検討パターン = New System.Windows.Forms.GroupBox()
        Me.RadioSindoPtn0 = New System.Windows.Forms.RadioButton()
        Me.RadioSindoPtn1 = New System.Windows.Forms.RadioButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Btn設計震度算出 = New System.Windows.Forms.Button()
        Me.Radio設計震度入力値 = New System.Windows.Forms.RadioButton()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Txt震度動水圧 = New System.Windows.Forms.TextBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Radio固有周期及び加速度応答スペクトルから算定 = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt震度慣性力 = New System.Windows.Forms.TextBox()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox14.SuspendLayout()
        Me.Group安全率.SuspendLayout()
        Me.PanelTenCmb.SuspendLayout()
        Me.PanelTenTxt.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl設計.SuspendLayout()
        Me.TabPage共通.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox3D.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBoxフレーム計算条件.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TabPage重力式.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.Groupe0Sw.SuspendLayout()
        Me.Group部分係数.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.Groupビショップ用出力.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.TabPage杭式.SuspendLayout()
        Me.GroupBox2鋼管式矢板式上部工用インポート出力.SuspendLayout()
        Me.GroupBox杭式部分係数.SuspendLayout()
        Me.GroupBox外力算定時の検討点.SuspendLayout()
        Me.GroupBox杭頭結合条件.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBoxコンクリート.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox鉄筋.SuspendLayout()
        Me.GroupBox杭式安全率.SuspendLayout()
        Me.GroupBox許容変位量.SuspendLayout()
        Me.GroupBox杭列数.SuspendLayout()
        Me.GroupBox計算方法.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox杭先端支持条件.SuspendLayout()
        Me.GroupBox杭先端支持条件変位法.SuspendLayout()
        Me.GroupBox杭先端支持条件フレーム計算.SuspendLayout()
        Me.TabPage矢板式.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.TabPage設計震度.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBoxCal_sw.SuspendLayout()
        Me.GroupBox設計震度検討パターン.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioMaruSw0)
        Me.GroupBox14.Controls.Add(Me.RadioRadioMaruSw1)
        Me.GroupBox14.Location = New System.Drawing.Point(12, 393)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(290, 78)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "丸めの方法"
        '
        'RadioMaruSw0
        '
        Me.RadioMaruSw0.AutoSize = True
        Me.RadioMaruSw0.Location = New System.Drawing.Point(12, 48)
        Me.RadioMaruSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMaruSw0.Name = "RadioMaruSw0"
        Me.RadioMaruSw0.Size = New System.Drawing.Size(195, 19)
        Me.RadioMaruSw0.TabIndex = 1
        Me.RadioMaruSw0.TabStop = True
        Me.RadioMaruSw0.Text = "四捨五入(JISの丸め規則B)"
        Me.RadioMaruSw0.UseVisualStyleBackColor = True
        '
        'RadioRadioMaruSw1
        '
        Me.RadioRadioMaruSw1.AutoSize = True
        Me.RadioRadioMaruSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioRadioMaruSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioRadioMaruSw1.Name = "RadioRadioMaruSw1"
        Me.RadioRadioMaruSw1.Size = New System.Drawing.Size(194, 19)
        Me.RadioRadioMaruSw1.TabIndex = 0
        Me.RadioRadioMaruSw1.TabStop = True
        Me.RadioRadioMaruSw1.Text = "五捨五入(JISの丸め規則A)"
        Me.RadioRadioMaruSw1.UseVisualStyleBackColor = True
        '
        'Group安全率
        '
        Me.Group安全率.Controls.Add(Me.PanelTenCmb)
        Me.Group安全率.Controls.Add(Me.TxtAnSN2)
        Me.Group安全率.Controls.Add(Me.TxtAnSN1)
        Me.Group安全率.Controls.Add(Me.TxtAnSN0)
        Me.Group安全率.Controls.Add(Me.PanelTenTxt)
        Me.Group安全率.Controls.Add(Me.chkTenH)
        Me.Group安全率.Controls.Add(Me.TxtAnSS2)
        Me.Group安全率.Controls.Add(Me.TxtAnK2)
        Me.Group安全率.Controls.Add(Me.Label198)
        Me.Group安全率.Controls.Add(Me.TxtAnSS1)
        Me.Group安全率.Controls.Add(Me.TxtAnK1)
        Me.Group安全率.Controls.Add(Me.Label127)
        Me.Group安全率.Controls.Add(Me.Label126)
        Me.Group安全率.Controls.Add(Me.TxtAnSS0)
        Me.Group安全率.Controls.Add(Me.TxtAnK0)
        Me.Group安全率.Controls.Add(Me.Label123)
        Me.Group安全率.Controls.Add(Me.Label122)
        Me.Group安全率.Controls.Add(Me.Label121)
        Me.Group安全率.Controls.Add(Me.Label229)
        Me.Group安全率.Location = New System.Drawing.Point(12, 18)
        Me.Group安全率.Margin = New System.Windows.Forms.Padding(4)
        Me.Group安全率.Name = "Group安全率"
        Me.Group安全率.Padding = New System.Windows.Forms.Padding(4)
        Me.Group安全率.Size = New System.Drawing.Size(321, 179)
        Me.Group安全率.TabIndex = 0
        Me.Group安全率.TabStop = False
        Me.Group安全率.Text = "安全率"
        '
        'PanelTenCmb
        '
        Me.PanelTenCmb.Controls.Add(Me.cmbTen0)
        Me.PanelTenCmb.Controls.Add(Me.cmbTen2)
        Me.PanelTenCmb.Controls.Add(Me.cmbTen1)
        Me.PanelTenCmb.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelTenCmb.Location = New System.Drawing.Point(113, 59)
        Me.PanelTenCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTenCmb.Name = "PanelTenCmb"
        Me.PanelTenCmb.Size = New System.Drawing.Size(200, 30)
        Me.PanelTenCmb.TabIndex = 5
        '
        'cmbTen0
        '
        Me.cmbTen0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTen0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTen0.FormattingEnabled = True
        Me.cmbTen0.Items.AddRange(New Object() {"B/6", "B/3"})
        Me.cmbTen0.Location = New System.Drawing.Point(11, 0)
        Me.cmbTen0.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTen0.Name = "cmbTen0"
        Me.cmbTen0.Size = New System.Drawing.Size(56, 23)
        Me.cmbTen0.TabIndex = 0
        '
        'cmbTen2
        '
        Me.cmbTen2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTen2.FormattingEnabled = True
        Me.cmbTen2.Items.AddRange(New Object() {"B/6", "B/3"})
        Me.cmbTen2.Location = New System.Drawing.Point(135, 0)
        Me.cmbTen2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTen2.Name = "cmbTen2"
        Me.cmbTen2.Size = New System.Drawing.Size(56, 23)
        Me.cmbTen2.TabIndex = 2
        '
        'cmbTen1
        '
        Me.cmbTen1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTen1.FormattingEnabled = True
        Me.cmbTen1.Items.AddRange(New Object() {"B/6", "B/3"})
        Me.cmbTen1.Location = New System.Drawing.Point(73, 0)
        Me.cmbTen1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTen1.Name = "cmbTen1"
        Me.cmbTen1.Size = New System.Drawing.Size(56, 23)
        Me.cmbTen1.TabIndex = 1
        '
        'TxtAnSN2
        '
        Me.TxtAnSN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSN2.Location = New System.Drawing.Point(248, 114)
        Me.TxtAnSN2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSN2.Name = "TxtAnSN2"
        Me.TxtAnSN2.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSN2.TabIndex = 11
        '
        'TxtAnSN1
        '
        Me.TxtAnSN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSN1.Location = New System.Drawing.Point(187, 114)
        Me.TxtAnSN1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSN1.Name = "TxtAnSN1"
        Me.TxtAnSN1.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSN1.TabIndex = 10
        '
        'TxtAnSN0
        '
        Me.TxtAnSN0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSN0.Location = New System.Drawing.Point(124, 114)
        Me.TxtAnSN0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSN0.Name = "TxtAnSN0"
        Me.TxtAnSN0.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSN0.TabIndex = 9
        '
        'PanelTenTxt
        '
        Me.PanelTenTxt.Controls.Add(Me.TxtAnT1)
        Me.PanelTenTxt.Controls.Add(Me.TxtAnT0)
        Me.PanelTenTxt.Controls.Add(Me.TxtAnT2)
        Me.PanelTenTxt.Location = New System.Drawing.Point(123, 54)
        Me.PanelTenTxt.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTenTxt.Name = "PanelTenTxt"
        Me.PanelTenTxt.Size = New System.Drawing.Size(187, 30)
        Me.PanelTenTxt.TabIndex = 4
        '
        'TxtAnT1
        '
        Me.TxtAnT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnT1.Location = New System.Drawing.Point(64, 5)
        Me.TxtAnT1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnT1.Name = "TxtAnT1"
        Me.TxtAnT1.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnT1.TabIndex = 1
        '
        'TxtAnT0
        '
        Me.TxtAnT0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnT0.Location = New System.Drawing.Point(1, 5)
        Me.TxtAnT0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnT0.Name = "TxtAnT0"
        Me.TxtAnT0.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnT0.TabIndex = 0
        '
        'TxtAnT2
        '
        Me.TxtAnT2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnT2.Location = New System.Drawing.Point(125, 5)
        Me.TxtAnT2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnT2.Name = "TxtAnT2"
        Me.TxtAnT2.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnT2.TabIndex = 2
        '
        'chkTenH
        '
        Me.chkTenH.AutoSize = True
        Me.chkTenH.Location = New System.Drawing.Point(128, 144)
        Me.chkTenH.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTenH.Name = "chkTenH"
        Me.chkTenH.Size = New System.Drawing.Size(154, 19)
        Me.chkTenH.TabIndex = 12
        Me.chkTenH.Text = "転倒を偏心量で照査"
        Me.chkTenH.UseVisualStyleBackColor = True
        '
        'TxtAnSS2
        '
        Me.TxtAnSS2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSS2.Location = New System.Drawing.Point(248, 86)
        Me.TxtAnSS2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSS2.Name = "TxtAnSS2"
        Me.TxtAnSS2.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSS2.TabIndex = 8
        '
        'TxtAnK2
        '
        Me.TxtAnK2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnK2.Location = New System.Drawing.Point(248, 30)
        Me.TxtAnK2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnK2.Name = "TxtAnK2"
        Me.TxtAnK2.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnK2.TabIndex = 2
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(251, 12)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(52, 15)
        Me.Label198.TabIndex = 2
        Me.Label198.Text = "異常時"
        '
        'TxtAnSS1
        '
        Me.TxtAnSS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSS1.Location = New System.Drawing.Point(187, 86)
        Me.TxtAnSS1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSS1.Name = "TxtAnSS1"
        Me.TxtAnSS1.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSS1.TabIndex = 7
        '
        'TxtAnK1
        '
        Me.TxtAnK1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnK1.Location = New System.Drawing.Point(187, 30)
        Me.TxtAnK1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnK1.Name = "TxtAnK1"
        Me.TxtAnK1.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnK1.TabIndex = 1
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(184, 12)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(52, 15)
        Me.Label127.TabIndex = 1
        Me.Label127.Text = "地震時"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(132, 12)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(37, 15)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "常時"
        '
        'TxtAnSS0
        '
        Me.TxtAnSS0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnSS0.Location = New System.Drawing.Point(124, 86)
        Me.TxtAnSS0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnSS0.Name = "TxtAnSS0"
        Me.TxtAnSS0.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnSS0.TabIndex = 6
        '
        'TxtAnK0
        '
        Me.TxtAnK0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAnK0.Location = New System.Drawing.Point(124, 30)
        Me.TxtAnK0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnK0.Name = "TxtAnK0"
        Me.TxtAnK0.Size = New System.Drawing.Size(56, 22)
        Me.TxtAnK0.TabIndex = 0
        Me.TxtAnK0.Text = "1.000"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.Location = New System.Drawing.Point(6, 90)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(119, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "支持力(砂質土)"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(6, 61)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(39, 15)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "転倒"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.Location = New System.Drawing.Point(6, 34)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(39, 15)
        Me.Label121.TabIndex = 1
        Me.Label121.Text = "滑動"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label229.Location = New System.Drawing.Point(6, 119)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(119, 15)
        Me.Label229.TabIndex = 14
        Me.Label229.Text = "支持力(粘性土)"
        '
        'Txt震度土圧
        '
        Me.Txt震度土圧.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt震度土圧.Location = New System.Drawing.Point(665, 24)
        Me.Txt震度土圧.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt震度土圧.Name = "Txt震度土圧"
        Me.Txt震度土圧.Size = New System.Drawing.Size(59, 22)
        Me.Txt震度土圧.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        Me.GroupBox17.Location = New System.Drawing.Point(250, 206)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(227, 140)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "転倒"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RadioTenSw2)
        Me.GroupBox18.Controls.Add(Me.RadioTenSw1)
        Me.GroupBox18.Controls.Add(Me.RadioTenSw0)
        Me.GroupBox18.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(201, 102)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "受働土圧(水平力)の考慮"
        '
        'RadioTenSw2
        '
        Me.RadioTenSw2.AutoSize = True
        Me.RadioTenSw2.Location = New System.Drawing.Point(12, 72)
        Me.RadioTenSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTenSw2.Name = "RadioTenSw2"
        Me.RadioTenSw2.Size = New System.Drawing.Size(169, 19)
        Me.RadioTenSw2.TabIndex = 2
        Me.RadioTenSw2.TabStop = True
        Me.RadioTenSw2.Text = "転倒モーメントから減じる"
        Me.RadioTenSw2.UseVisualStyleBackColor = True
        '
        'RadioTenSw1
        '
        Me.RadioTenSw1.AutoSize = True
        Me.RadioTenSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioTenSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTenSw1.Name = "RadioTenSw1"
        Me.RadioTenSw1.Size = New System.Drawing.Size(172, 19)
        Me.RadioTenSw1.TabIndex = 1
        Me.RadioTenSw1.TabStop = True
        Me.RadioTenSw1.Text = "抵抗モーメントとして考慮"
        Me.RadioTenSw1.UseVisualStyleBackColor = True
        '
        'RadioTenSw0
        '
        Me.RadioTenSw0.AutoSize = True
        Me.RadioTenSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioTenSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTenSw0.Name = "RadioTenSw0"
        Me.RadioTenSw0.Size = New System.Drawing.Size(91, 19)
        Me.RadioTenSw0.TabIndex = 0
        Me.RadioTenSw0.TabStop = True
        Me.RadioTenSw0.Text = "考慮しない"
        Me.RadioTenSw0.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.txtMyu)
        Me.GroupBox15.Controls.Add(Me.Label129)
        Me.GroupBox15.Location = New System.Drawing.Point(12, 206)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(227, 140)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "滑動"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioKatuSw1)
        Me.GroupBox16.Controls.Add(Me.RadioKatuSw0)
        Me.GroupBox16.Location = New System.Drawing.Point(12, 48)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(197, 78)
        Me.GroupBox16.TabIndex = 8
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "受働土圧(水平力)の考慮"
        '
        'RadioKatuSw1
        '
        Me.RadioKatuSw1.AutoSize = True
        Me.RadioKatuSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioKatuSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKatuSw1.Name = "RadioKatuSw1"
        Me.RadioKatuSw1.Size = New System.Drawing.Size(129, 19)
        Me.RadioKatuSw1.TabIndex = 1
        Me.RadioKatuSw1.TabStop = True
        Me.RadioKatuSw1.Text = "作用力から減じる"
        Me.RadioKatuSw1.UseVisualStyleBackColor = True
        '
        'RadioKatuSw0
        '
        Me.RadioKatuSw0.AutoSize = True
        Me.RadioKatuSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioKatuSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKatuSw0.Name = "RadioKatuSw0"
        Me.RadioKatuSw0.Size = New System.Drawing.Size(132, 19)
        Me.RadioKatuSw0.TabIndex = 0
        Me.RadioKatuSw0.TabStop = True
        Me.RadioKatuSw0.Text = "抵抗力として考慮"
        Me.RadioKatuSw0.UseVisualStyleBackColor = True
        '
        'txtMyu
        '
        Me.txtMyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMyu.Location = New System.Drawing.Point(101, 21)
        Me.txtMyu.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMyu.Name = "txtMyu"
        Me.txtMyu.Size = New System.Drawing.Size(88, 22)
        Me.txtMyu.TabIndex = 7
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(12, 24)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(82, 15)
        Me.Label129.TabIndex = 0
        Me.Label129.Text = "摩擦係数μ"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.入力IToolStripMenuItem, Me.計算CToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1206, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成NToolStripMenuItem, Me.開くOToolStripMenuItem, Me.上書き保存SToolStripMenuItem, Me.名前を付けて保存AToolStripMenuItem, Me.ToolStripSeparator1, Me.帳票印刷PToolStripMenuItem, Me.ToolStripSeparator2, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.MenuItem_RecentFile05, Me.ToolStripSeparator3, Me.システムの終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '新規作成NToolStripMenuItem
        '
        Me.新規作成NToolStripMenuItem.Name = "新規作成NToolStripMenuItem"
        Me.新規作成NToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.新規作成NToolStripMenuItem.Text = "新規作成(&N)"
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        '上書き保存SToolStripMenuItem
        '
        Me.上書き保存SToolStripMenuItem.Name = "上書き保存SToolStripMenuItem"
        Me.上書き保存SToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.上書き保存SToolStripMenuItem.Text = "上書き保存(&S)"
        '
        '名前を付けて保存AToolStripMenuItem
        '
        Me.名前を付けて保存AToolStripMenuItem.Name = "名前を付けて保存AToolStripMenuItem"
        Me.名前を付けて保存AToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.名前を付けて保存AToolStripMenuItem.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        '帳票印刷PToolStripMenuItem
        '
        Me.帳票印刷PToolStripMenuItem.Name = "帳票印刷PToolStripMenuItem"
        Me.帳票印刷PToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.帳票印刷PToolStripMenuItem.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile"
        '
        'MenuItem_RecentFile05
        '
        Me.MenuItem_RecentFile05.Name = "MenuItem_RecentFile05"
        Me.MenuItem_RecentFile05.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile05.Text = "RecentFile"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        '
        'システムの終了XToolStripMenuItem
        '
        Me.システムの終了XToolStripMenuItem.Name = "システムの終了XToolStripMenuItem"
        Me.システムの終了XToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.システムの終了XToolStripMenuItem.Text = "システムの終了(&X)"
        '
        '入力IToolStripMenuItem
        '
        Me.入力IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設計条件ToolStripMenuItem, Me.検討ケースToolStripMenuItem, Me.壁体構成ToolStripMenuItem, Me.水位ToolStripMenuItem, Me.外力諸元ToolStripMenuItem, Me.杭条件ToolStripMenuItem, Me.矢板条件ToolStripMenuItem, Me.支持層ToolStripMenuItem, Me.沈下によるデータ移動ToolStripMenuItem})
        Me.入力IToolStripMenuItem.Name = "入力IToolStripMenuItem"
        Me.入力IToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.入力IToolStripMenuItem.Text = "入力(&I)"
        '
        '設計条件ToolStripMenuItem
        '
        Me.設計条件ToolStripMenuItem.Name = "設計条件ToolStripMenuItem"
        Me.設計条件ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.設計条件ToolStripMenuItem.Text = "設計条件(&P)"
        '
        '検討ケースToolStripMenuItem
        '
        Me.検討ケースToolStripMenuItem.Name = "検討ケースToolStripMenuItem"
        Me.検討ケースToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.検討ケースToolStripMenuItem.Text = "検討ケース(&E)"
        '
        '壁体構成ToolStripMenuItem
        '
        Me.壁体構成ToolStripMenuItem.Name = "壁体構成ToolStripMenuItem"
        Me.壁体構成ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.壁体構成ToolStripMenuItem.Text = "壁体構成(&F)"
        '
        '水位ToolStripMenuItem
        '
        Me.水位ToolStripMenuItem.Name = "水位ToolStripMenuItem"
        Me.水位ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.水位ToolStripMenuItem.Text = "水位(&L)"
        '
        '外力諸元ToolStripMenuItem
        '
        Me.外力諸元ToolStripMenuItem.Name = "外力諸元ToolStripMenuItem"
        Me.外力諸元ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.外力諸元ToolStripMenuItem.Text = "外力諸元(&G)"
        '
        '杭条件ToolStripMenuItem
        '
        Me.杭条件ToolStripMenuItem.Name = "杭条件ToolStripMenuItem"
        Me.杭条件ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.杭条件ToolStripMenuItem.Text = "杭条件(&K)"
        '
        '矢板条件ToolStripMenuItem
        '
        Me.矢板条件ToolStripMenuItem.Name = "矢板条件ToolStripMenuItem"
        Me.矢板条件ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.矢板条件ToolStripMenuItem.Text = "矢板条件(&Y)"
        '
        '支持層ToolStripMenuItem
        '
        Me.支持層ToolStripMenuItem.Name = "支持層ToolStripMenuItem"
        Me.支持層ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.支持層ToolStripMenuItem.Text = "支持力(&S)"
        '
        '沈下によるデータ移動ToolStripMenuItem
        '
        Me.沈下によるデータ移動ToolStripMenuItem.Name = "沈下によるデータ移動ToolStripMenuItem"
        Me.沈下によるデータ移動ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.沈下によるデータ移動ToolStripMenuItem.Text = "沈下によるデータ移動..."
        '
        '計算CToolStripMenuItem
        '
        Me.計算CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.計算帳票作成ToolStripMenuItem, Me.結果表示ToolStripMenuItem})
        Me.計算CToolStripMenuItem.Name = "計算CToolStripMenuItem"
        Me.計算CToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.計算CToolStripMenuItem.Text = "計算(&C)"
        '
        '計算帳票作成ToolStripMenuItem
        '
        Me.計算帳票作成ToolStripMenuItem.Name = "計算帳票作成ToolStripMenuItem"
        Me.計算帳票作成ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.計算帳票作成ToolStripMenuItem.Text = "計算・帳票作成"
        '
        '結果表示ToolStripMenuItem
        '
        Me.結果表示ToolStripMenuItem.Name = "結果表示ToolStripMenuItem"
        Me.結果表示ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.結果表示ToolStripMenuItem.Text = "結果表示"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.操作説明HToolStripMenuItem, Me.商品概説GToolStripMenuItem, Me.よくあるご質問ToolStripMenuItem, Me.ToolStripSeparator5, Me.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem, Me.ToolStripSeparator7, Me.ライセンス認証ユーザーページToolStripMenuItem, Me.更新履歴の確認ToolStripMenuItem, Me.最新バージョンの確認ToolStripMenuItem, Me.起動時に最新バージョンをチェックToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        '操作説明HToolStripMenuItem
        '
        Me.操作説明HToolStripMenuItem.Name = "操作説明HToolStripMenuItem"
        Me.操作説明HToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.操作説明HToolStripMenuItem.Text = "操作説明(&H)"
        '
        '商品概説GToolStripMenuItem
        '
        Me.商品概説GToolStripMenuItem.Name = "商品概説GToolStripMenuItem"
        Me.商品概説GToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.商品概説GToolStripMenuItem.Text = "商品概説(&G)"
        '
        'よくあるご質問ToolStripMenuItem
        '
        Me.よくあるご質問ToolStripMenuItem.Name = "よくあるご質問ToolStripMenuItem"
        Me.よくあるご質問ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.よくあるご質問ToolStripMenuItem.Text = "よくあるご質問(FAQ)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(226, 6)
        '
        'ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem
        '
        Me.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Name = "ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem"
        Me.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(226, 6)
        '
        'ライセンス認証ユーザーページToolStripMenuItem
        '
        Me.ライセンス認証ユーザーページToolStripMenuItem.Name = "ライセンス認証ユーザーページToolStripMenuItem"
        Me.ライセンス認証ユーザーページToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ライセンス認証ユーザーページToolStripMenuItem.Text = "ライセンス認証ユーザーページ"
        '
        '更新履歴の確認ToolStripMenuItem
        '
        Me.更新履歴の確認ToolStripMenuItem.Name = "更新履歴の確認ToolStripMenuItem"
        Me.更新履歴の確認ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.更新履歴の確認ToolStripMenuItem.Text = "更新履歴の確認"
        '
        '最新バージョンの確認ToolStripMenuItem
        '
        Me.最新バージョンの確認ToolStripMenuItem.Name = "最新バージョンの確認ToolStripMenuItem"
        Me.最新バージョンの確認ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.最新バージョンの確認ToolStripMenuItem.Text = "最新バージョンの確認"
        '
        '起動時に最新バージョンをチェックToolStripMenuItem
        '
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Name = "起動時に最新バージョンをチェックToolStripMenuItem"
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Text = "起動時に最新バージョンをチェック"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator6, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1206, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "新規"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
