Partial Class frm結果表示統一版
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl計算結果統一版 = New System.Windows.Forms.TabControl()
        Me.TabPage重一覧 = New System.Windows.Forms.TabPage()
        Me.PanelBishop = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel名称_S = New System.Windows.Forms.Panel()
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
        Me.PanelNo1_S = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PanelH_S = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.LblKatuAll = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.lblTenAll = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0801 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Panel重支持力 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage杭一覧 = New System.Windows.Forms.TabPage()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Panel負の周面摩擦 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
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
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel式0_3 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel式1_3 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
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
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.PanelRa = New System.Windows.Forms.Panel()
        Me.LblRa = New System.Windows.Forms.Label()
        Me.PanelR5 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.PanelR4 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.PanelR3 = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.PanelR2 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.PanelR1 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.PanelR0 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.Lbl作用力 = New System.Windows.Forms.Label()
        Me.Panel117 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel121 = New System.Windows.Forms.Panel()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Panel125 = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel126 = New System.Windows.Forms.Panel()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Panel127 = New System.Windows.Forms.Panel()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Panel129 = New System.Windows.Forms.Panel()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Panel131 = New System.Windows.Forms.Panel()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Panel132 = New System.Windows.Forms.Panel()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Panel133 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Panel135 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Panel136 = New System.Windows.Forms.Panel()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Panel137 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel138 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Panel139 = New System.Windows.Forms.Panel()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Panel141 = New System.Windows.Forms.Panel()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.TabPage杭詳細1 = New System.Windows.Forms.TabPage()
        Me.PanelMmax1_2 = New System.Windows.Forms.Panel()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Panel144 = New System.Windows.Forms.Panel()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Panel145 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Panel147 = New System.Windows.Forms.Panel()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Panel149 = New System.Windows.Forms.Panel()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Panel163 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.TabPage杭詳細2 = New System.Windows.Forms.TabPage()
        Me.Panel杭支持力 = New System.Windows.Forms.Panel()
        Me.Panel170 = New System.Windows.Forms.Panel()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Panel171 = New System.Windows.Forms.Panel()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Panel172 = New System.Windows.Forms.Panel()
        Me.LblSJVCal = New System.Windows.Forms.Label()
        Me.Panel173 = New System.Windows.Forms.Panel()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Panel174 = New System.Windows.Forms.Panel()
        Me.LblSJVKyo = New System.Windows.Forms.Label()
        Me.Panel175 = New System.Windows.Forms.Panel()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Panel176 = New System.Windows.Forms.Panel()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Panel杭頭部 = New System.Windows.Forms.Panel()
        Me.Panel177 = New System.Windows.Forms.Panel()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Panel178 = New System.Windows.Forms.Panel()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Panel179 = New System.Windows.Forms.Panel()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Panel180 = New System.Windows.Forms.Panel()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Panel181 = New System.Windows.Forms.Panel()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Panel182 = New System.Windows.Forms.Panel()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.TabPage共荷重図 = New System.Windows.Forms.TabPage()
        Me.Panel拡大等コマンド = New System.Windows.Forms.Panel()
        Me.Btn堤体全表示 = New System.Windows.Forms.Button()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Btn全表示 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panelケース切替 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label検討ケース名称 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panelグリッド全体 = New System.Windows.Forms.Panel()
        Me.Panel重全体共荷重図 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.LblKatu1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lblTen1 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel重支持力共荷重図 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LblPdTeigen = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布3 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布3 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布2 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布2 = New System.Windows.Forms.Label()
        Me.Pnl他外力分布1 = New System.Windows.Forms.Panel()
        Me.Lbl他外力分布1 = New System.Windows.Forms.Label()
        Me.Pnl揚圧力 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中5 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中5 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中4 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中4 = New System.Windows.Forms.Label()
        Me.Pnl受働土圧 = New System.Windows.Forms.Panel()
        Me.Lbl受働土圧 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中3 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中3 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中2 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pnl自重 = New System.Windows.Forms.Panel()
        Me.Lbl自重 = New System.Windows.Forms.Label()
        Me.Pnl浮力 = New System.Windows.Forms.Panel()
        Me.Lbl浮力 = New System.Windows.Forms.Label()
        Me.Pnl慣性力 = New System.Windows.Forms.Panel()
        Me.Lbl慣性力 = New System.Windows.Forms.Label()
        Me.Pnl波圧 = New System.Windows.Forms.Panel()
        Me.Lbl波圧 = New System.Windows.Forms.Label()
        Me.Pnl主働土圧 = New System.Windows.Forms.Panel()
        Me.Lbl主働土圧 = New System.Windows.Forms.Label()
        Me.Pnl静水圧 = New System.Windows.Forms.Panel()
        Me.Lbl静水圧 = New System.Windows.Forms.Label()
        Me.Pnl他外力集中1 = New System.Windows.Forms.Panel()
        Me.Lbl他外力集中1 = New System.Windows.Forms.Label()
        Me.Pnl動水圧 = New System.Windows.Forms.Panel()
        Me.Lbl動水圧 = New System.Windows.Forms.Label()
        Me.Pnl計 = New System.Windows.Forms.Panel()
        Me.Lbl計 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Lbl特性値 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PicKekka = New System.Windows.Forms.PictureBox()
        Me.AecGRID_Bishop = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID重全1 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID重全2 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID負の周面摩擦結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID結果一覧杭基礎 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRIDMmax1_2結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID根入れ結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID応力度結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID杭基礎支持力結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID杭頭部結果 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID3 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID1 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID4 = New WindowsApplication1.AEC_GRID()
        Me.AeC_GRID各CaseKM = New WindowsApplication1.AEC_GRID()
        Me.TabControl計算結果統一版.SuspendLayout()
        Me.TabPage重一覧.SuspendLayout()
        Me.PanelBishop.SuspendLayout()
        Me.Panel名称_S.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.PanelNo1_S.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelH_S.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Pnl_Dmy0801.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel重支持力.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.TabPage杭一覧.SuspendLayout()
        Me.Panel負の周面摩擦.SuspendLayout()
        Me.Panel31.SuspendLayout()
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
        Me.Panel33.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.PanelRa.SuspendLayout()
        Me.PanelR5.SuspendLayout()
        Me.PanelR4.SuspendLayout()
        Me.PanelR3.SuspendLayout()
        Me.PanelR2.SuspendLayout()
        Me.PanelR1.SuspendLayout()
        Me.PanelR0.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel137.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.TabPage杭詳細1.SuspendLayout()
        Me.PanelMmax1_2.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Panel145.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.TabPage杭詳細2.SuspendLayout()
        Me.Panel杭支持力.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel175.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Panel杭頭部.SuspendLayout()
        Me.Panel177.SuspendLayout()
        Me.Panel178.SuspendLayout()
        Me.Panel179.SuspendLayout()
        Me.Panel180.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.TabPage共荷重図.SuspendLayout()
        Me.Panel拡大等コマンド.SuspendLayout()
        Me.Panelケース切替.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panelグリッド全体.SuspendLayout()
        Me.Panel重全体共荷重図.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel重支持力共荷重図.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Pnl他外力分布3.SuspendLayout()
        Me.Pnl他外力分布2.SuspendLayout()
        Me.Pnl他外力分布1.SuspendLayout()
        Me.Pnl揚圧力.SuspendLayout()
        Me.Pnl他外力集中5.SuspendLayout()
        Me.Pnl他外力集中4.SuspendLayout()
        Me.Pnl受働土圧.SuspendLayout()
        Me.Pnl他外力集中3.SuspendLayout()
        Me.Pnl他外力集中2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Pnl自重.SuspendLayout()
        Me.Pnl浮力.SuspendLayout()
        Me.Pnl慣性力.SuspendLayout()
        Me.Pnl波圧.SuspendLayout()
        Me.Pnl主働土圧.SuspendLayout()
        Me.Pnl静水圧.SuspendLayout()
        Me.Pnl他外力集中1.SuspendLayout()
        Me.Pnl動水圧.SuspendLayout()
        Me.Pnl計.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PicKekka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AecGRID_Bishop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID重全1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID重全2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID負の周面摩擦結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID結果一覧杭基礎, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRIDMmax1_2結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID根入れ結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID応力度結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID杭基礎支持力結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID杭頭部結果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID各CaseKM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl計算結果統一版
        '
        Me.TabControl計算結果統一版.Controls.Add(Me.TabPage重一覧)
        Me.TabControl計算結果統一版.Controls.Add(Me.TabPage杭一覧)
        Me.TabControl計算結果統一版.Controls.Add(Me.TabPage杭詳細1)
        Me.TabControl計算結果統一版.Controls.Add(Me.TabPage杭詳細2)
        Me.TabControl計算結果統一版.Controls.Add(Me.TabPage共荷重図)
        Me.TabControl計算結果統一版.Location = New System.Drawing.Point(2, 2)
        Me.TabControl計算結果統一版.Name = "TabControl計算結果統一版"
        Me.TabControl計算結果統一版.SelectedIndex = 0
        Me.TabControl計算結果統一版.Size = New System.Drawing.Size(836, 715)
        Me.TabControl計算結果統一版.TabIndex = 2
        '
        'TabPage重一覧
        '
        Me.TabPage重一覧.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage重一覧.Controls.Add(Me.PanelBishop)
        Me.TabPage重一覧.Controls.Add(Me.Panel55)
        Me.TabPage重一覧.Controls.Add(Me.Panel重支持力)
        Me.TabPage重一覧.Controls.Add(Me.Button3)
        Me.TabPage重一覧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage重一覧.Name = "TabPage重一覧"
        Me.TabPage重一覧.Size = New System.Drawing.Size(828, 689)
        Me.TabPage重一覧.TabIndex = 2
        Me.TabPage重一覧.Text = "一覧(重力式)"
        '
        'PanelBishop
        '
        Me.PanelBishop.Controls.Add(Me.Button2)
        Me.PanelBishop.Controls.Add(Me.Panel名称_S)
        Me.PanelBishop.Controls.Add(Me.Panel72)
        Me.PanelBishop.Controls.Add(Me.Panel73)
        Me.PanelBishop.Controls.Add(Me.Panel74)
        Me.PanelBishop.Controls.Add(Me.Panel75)
        Me.PanelBishop.Controls.Add(Me.Panel76)
        Me.PanelBishop.Controls.Add(Me.Panel85)
        Me.PanelBishop.Controls.Add(Me.PanelNo1_S)
        Me.PanelBishop.Controls.Add(Me.Panel87)
        Me.PanelBishop.Controls.Add(Me.Panel88)
        Me.PanelBishop.Controls.Add(Me.Panel89)
        Me.PanelBishop.Controls.Add(Me.Panel38)
        Me.PanelBishop.Controls.Add(Me.Panel1)
        Me.PanelBishop.Controls.Add(Me.Panel3)
        Me.PanelBishop.Controls.Add(Me.PanelH_S)
        Me.PanelBishop.Controls.Add(Me.Panel2)
        Me.PanelBishop.Controls.Add(Me.AecGRID_Bishop)
        Me.PanelBishop.Location = New System.Drawing.Point(392, 256)
        Me.PanelBishop.Name = "PanelBishop"
        Me.PanelBishop.Size = New System.Drawing.Size(350, 279)
        Me.PanelBishop.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.Location = New System.Drawing.Point(194, 241)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 25)
        Me.Button2.TabIndex = 477
        Me.Button2.Text = "Bishopデータ(SDW)作成 "
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel名称_S
        '
        Me.Panel名称_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel名称_S.Controls.Add(Me.Label65)
        Me.Panel名称_S.Location = New System.Drawing.Point(21, 21)
        Me.Panel名称_S.Name = "Panel名称_S"
        Me.Panel名称_S.Size = New System.Drawing.Size(133, 20)
        Me.Panel名称_S.TabIndex = 476
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(52, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "名称"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label45)
        Me.Panel72.Location = New System.Drawing.Point(2, 154)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(20, 20)
        Me.Panel72.TabIndex = 472
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(11, 12)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "7"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label47)
        Me.Panel73.Location = New System.Drawing.Point(2, 116)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(20, 20)
        Me.Panel73.TabIndex = 471
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(8, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(11, 12)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "5"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label48)
        Me.Panel74.Location = New System.Drawing.Point(2, 192)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(20, 20)
        Me.Panel74.TabIndex = 473
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 25
        Me.Label48.Text = "9"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label49)
        Me.Panel75.Location = New System.Drawing.Point(2, 97)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(20, 20)
        Me.Panel75.TabIndex = 470
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "4"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label50)
        Me.Panel76.Location = New System.Drawing.Point(2, 173)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(20, 20)
        Me.Panel76.TabIndex = 474
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(11, 12)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "8"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label51)
        Me.Panel85.Location = New System.Drawing.Point(2, 135)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(20, 20)
        Me.Panel85.TabIndex = 467
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(11, 12)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "6"
        '
        'PanelNo1_S
        '
        Me.PanelNo1_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo1_S.Controls.Add(Me.Label52)
        Me.PanelNo1_S.Location = New System.Drawing.Point(2, 40)
        Me.PanelNo1_S.Name = "PanelNo1_S"
        Me.PanelNo1_S.Size = New System.Drawing.Size(20, 20)
        Me.PanelNo1_S.TabIndex = 466
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(8, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "1"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label53)
        Me.Panel87.Location = New System.Drawing.Point(2, 211)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(20, 19)
        Me.Panel87.TabIndex = 475
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(2, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(17, 12)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "10"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label54)
        Me.Panel88.Location = New System.Drawing.Point(2, 78)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(20, 20)
        Me.Panel88.TabIndex = 469
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 12)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "3"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label55)
        Me.Panel89.Location = New System.Drawing.Point(2, 59)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(20, 20)
        Me.Panel89.TabIndex = 468
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(11, 12)
        Me.Label55.TabIndex = 21
        Me.Label55.Text = "2"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label44)
        Me.Panel38.Location = New System.Drawing.Point(273, 21)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(60, 20)
        Me.Panel38.TabIndex = 464
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "2b' (m)"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 39)
        Me.Panel1.TabIndex = 461
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "No"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Location = New System.Drawing.Point(213, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(61, 20)
        Me.Panel3.TabIndex = 463
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "q (kN/m2)"
        '
        'PanelH_S
        '
        Me.PanelH_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH_S.Controls.Add(Me.Label46)
        Me.PanelH_S.Location = New System.Drawing.Point(153, 21)
        Me.PanelH_S.Name = "PanelH_S"
        Me.PanelH_S.Size = New System.Drawing.Size(61, 20)
        Me.PanelH_S.TabIndex = 460
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(5, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(54, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "H (kN/m)"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Location = New System.Drawing.Point(21, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(312, 20)
        Me.Panel2.TabIndex = 456
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(262, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "ビショップ法で用いる水平力H、上載荷重q、載荷幅2b'"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Panel42)
        Me.Panel55.Controls.Add(Me.Panel41)
        Me.Panel55.Controls.Add(Me.Panel62)
        Me.Panel55.Controls.Add(Me.Panel84)
        Me.Panel55.Controls.Add(Me.Panel63)
        Me.Panel55.Controls.Add(Me.Panel83)
        Me.Panel55.Controls.Add(Me.Panel60)
        Me.Panel55.Controls.Add(Me.Panel82)
        Me.Panel55.Controls.Add(Me.Panel64)
        Me.Panel55.Controls.Add(Me.Panel81)
        Me.Panel55.Controls.Add(Me.Panel59)
        Me.Panel55.Controls.Add(Me.Panel80)
        Me.Panel55.Controls.Add(Me.Panel65)
        Me.Panel55.Controls.Add(Me.Panel79)
        Me.Panel55.Controls.Add(Me.Panel39)
        Me.Panel55.Controls.Add(Me.Panel78)
        Me.Panel55.Controls.Add(Me.Panel58)
        Me.Panel55.Controls.Add(Me.Panel77)
        Me.Panel55.Controls.Add(Me.Panel66)
        Me.Panel55.Controls.Add(Me.Pnl_Dmy0801)
        Me.Panel55.Controls.Add(Me.Panel40)
        Me.Panel55.Controls.Add(Me.Panel112)
        Me.Panel55.Controls.Add(Me.Panel111)
        Me.Panel55.Controls.Add(Me.Panel106)
        Me.Panel55.Controls.Add(Me.Panel110)
        Me.Panel55.Controls.Add(Me.Panel108)
        Me.Panel55.Controls.Add(Me.Panel109)
        Me.Panel55.Controls.Add(Me.AeC_GRID重全1)
        Me.Panel55.Location = New System.Drawing.Point(-40, 8)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(756, 245)
        Me.Panel55.TabIndex = 453
        '
        'Panel42
        '
        Me.Panel42.Location = New System.Drawing.Point(11, 50)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(36, 191)
        Me.Panel42.TabIndex = 452
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label24)
        Me.Panel41.Location = New System.Drawing.Point(47, 12)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(20, 39)
        Me.Panel41.TabIndex = 451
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
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label183)
        Me.Panel62.Location = New System.Drawing.Point(47, 164)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(20, 20)
        Me.Panel62.TabIndex = 447
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(8, 3)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(11, 12)
        Me.Label183.TabIndex = 26
        Me.Label183.Text = "7"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label111)
        Me.Panel84.Location = New System.Drawing.Point(242, 31)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(61, 20)
        Me.Panel84.TabIndex = 362
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(11, 3)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(41, 12)
        Me.Label111.TabIndex = 3
        Me.Label111.Text = "計算値"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label184)
        Me.Panel63.Location = New System.Drawing.Point(47, 126)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(20, 20)
        Me.Panel63.TabIndex = 446
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(8, 3)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(11, 12)
        Me.Label184.TabIndex = 24
        Me.Label184.Text = "5"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.LblKatuAll)
        Me.Panel83.Location = New System.Drawing.Point(302, 31)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(45, 20)
        Me.Panel83.TabIndex = 363
        '
        'LblKatuAll
        '
        Me.LblKatuAll.AutoSize = True
        Me.LblKatuAll.Location = New System.Drawing.Point(3, 3)
        Me.LblKatuAll.Name = "LblKatuAll"
        Me.LblKatuAll.Size = New System.Drawing.Size(41, 12)
        Me.LblKatuAll.TabIndex = 3
        Me.LblKatuAll.Text = "安全率"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label180)
        Me.Panel60.Location = New System.Drawing.Point(47, 202)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(20, 20)
        Me.Panel60.TabIndex = 448
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(8, 3)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(11, 12)
        Me.Label180.TabIndex = 25
        Me.Label180.Text = "9"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label109)
        Me.Panel82.Location = New System.Drawing.Point(242, 12)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(138, 20)
        Me.Panel82.TabIndex = 364
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(51, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(37, 12)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "滑　動"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label185)
        Me.Panel64.Location = New System.Drawing.Point(47, 107)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(20, 20)
        Me.Panel64.TabIndex = 445
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(8, 3)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(11, 12)
        Me.Label185.TabIndex = 23
        Me.Label185.Text = "4"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label106)
        Me.Panel81.Location = New System.Drawing.Point(346, 31)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(34, 20)
        Me.Panel81.TabIndex = 367
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(3, 3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 12)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "判定"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label179)
        Me.Panel59.Location = New System.Drawing.Point(47, 183)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(20, 20)
        Me.Panel59.TabIndex = 449
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(8, 3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(11, 12)
        Me.Label179.TabIndex = 24
        Me.Label179.Text = "8"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label105)
        Me.Panel80.Location = New System.Drawing.Point(379, 31)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(61, 20)
        Me.Panel80.TabIndex = 368
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(11, 3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(41, 12)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "計算値"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label186)
        Me.Panel65.Location = New System.Drawing.Point(47, 145)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(20, 20)
        Me.Panel65.TabIndex = 442
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(8, 3)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(11, 12)
        Me.Label186.TabIndex = 25
        Me.Label186.Text = "6"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.lblTenAll)
        Me.Panel79.Location = New System.Drawing.Point(439, 31)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(45, 20)
        Me.Panel79.TabIndex = 369
        '
        'lblTenAll
        '
        Me.lblTenAll.AutoSize = True
        Me.lblTenAll.Location = New System.Drawing.Point(3, 3)
        Me.lblTenAll.Name = "lblTenAll"
        Me.lblTenAll.Size = New System.Drawing.Size(41, 12)
        Me.lblTenAll.TabIndex = 3
        Me.lblTenAll.Text = "安全率"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
